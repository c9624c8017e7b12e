' Shared state for the plugin: the host interface, the channels and colors that the scope form's
' timer draws, and the reset flag that the form's buttons raise and its timer clears. ClosePlugin
' saves the plugin form's location to user settings, then tells the host by part number that the
' plugin closed.
Imports JALLETOR.Interfaces

Module Module1
    Friend Const sPartnumber As String = "6" 'JALLETOR Part Number
    Friend Const sName As String = "CANScope"
    Friend objHost As JALLETOR.Interfaces.IHost
    Friend Const bDeveloperMode As Boolean = True
    Public ResetTheScope As Boolean

    Friend cCanMessages As New Collection
    Friend frmPlugin As Scope = Nothing
    Friend frmMain As Scope = Nothing

    Public Class CAN_Channel
        Public CatIndex As Integer
        Public Name As String
        Public TraceType As Integer
        Public Pen As Pen
        Public Color As Color
        Public Size As Integer
        Public strCANID As String
        Public BitStart As Integer
        Public BitStop As Integer
        Public Scale As Integer
        Public Offset As Integer
        Public Value As Integer
        Public Feedback As Integer
        Public PrevPos As Integer 'previous y position
        Public Configured As Boolean
    End Class

   
    Public CanChannels As New Collection()
    Public CanColors(10) As Color

    ''' <summary>
    ''' This reads frmPlugin, not the form that is closing, so frmPlugin must be assigned before
    ''' this call.
    ''' </summary>
    Public Sub ClosePlugin()
        My.Settings.LastLocation = frmPlugin.Location
        My.Settings.Save()

        objHost.PluginClosed(Module1.sPartnumber)
    End Sub


End Module

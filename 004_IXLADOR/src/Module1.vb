Imports JALLETOR.Interfaces

Module Module1

#Region "'Implemented properties'"


#Region "Required Properties"

    ''' <summary>
    ''' This value is passed to the host when the plug-in closes.
    ''' </summary>
    Friend Const sPartnumber As String = "1"
    Friend Const sName As String = "Message Transmitter"
    Friend Const bDeveloperMode As Boolean = False
    Friend OpMode As String


#Region "_PluginClosed"
    ''' <summary>
    ''' The window position is saved before the host is told the plug-in closed.
    ''' </summary>
    Public Sub ClosePlugin()
        My.Settings.LastLocation = frmPlugin.Location
        My.Settings.Save()


        Module1.objHost.PluginClosed(sPartnumber)
    End Sub
#End Region

    Friend objHost As IHost
#End Region
#End Region


#Region "'Custom Code'"
    'CAN Messages
    Friend cCanMessages As New Collection


#End Region

    Friend frmPlugin As Form1 = Nothing
    Friend frmMain As Form1 = Nothing


End Module

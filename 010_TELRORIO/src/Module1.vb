' Holds the Message Tracer's shared state (part number, name, host, window and collected rows) and
' the routine that saves the window's place and size when it closes.
Imports JALLETOR.Interfaces

Module Module1
    Friend Const sPartnumber As String = "8" 'Your plugin's part number
    Friend Const sName As String = "Message Tracer" 'Your plugin's display name
    Friend Const bDeveloperMode As Boolean = True
    Friend cCanMessages As New Collection

    Friend objHost As IHost
    Friend OpMode As String
    Friend frmPlugin As Form1 = Nothing
    Friend frmMain As Form1 = Nothing
    Friend cListViewItems As New Collection

    ''' <summary>
    ''' Needs frmPlugin and objHost set first; ShowWindow restores a saved size only when it is not
    ''' Size.Empty.
    ''' </summary>
    Public Sub ClosePlugin()
        My.Settings.LastLocation = frmPlugin.Location
        My.Settings.LastSize = frmPlugin.Size
        My.Settings.Save()

        cListViewItems.Clear()

        objHost.PluginClosed(sPartnumber)
    End Sub

End Module

Imports JALLETOR.Interfaces

Module Module1
    Friend Const sPartnumber As String = "5" 'Your plugin's part number
    Friend Const sName As String = "J1939 Reference" 'Your plugin's display name
    Friend Const bDeveloperMode As Boolean = True
    Friend cCanMessages As New Collection

    Friend objHost As IHost
    Friend OpMode As String
    Friend frmPlugin As Form1 = Nothing
    Friend frmMain As Form1 = Nothing

    ''' <summary>
    ''' Needs frmPlugin and objHost set before it is called. The position is saved before the host
    ''' is told the plugin closed.
    ''' </summary>
    Public Sub ClosePlugin()
        My.Settings.LastLocation = frmPlugin.Location
        My.Settings.Save()

        objHost.PluginClosed(sPartnumber)
    End Sub

End Module

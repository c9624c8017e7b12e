' Holds the plugin's shared constants and host-facing state, and saves the plugin form's last
' position before telling the host the plugin closed.
Imports JALLETOR.Interfaces

Module Module1
    Friend Const sPartnumber As String = "4"
    Friend Const sName As String = "J1939 Service"
    Friend Const bDeveloperMode As Boolean = True

    Friend OpMode As String
    Friend objHost As JALLETOR.Interfaces.IHost
    Friend cCanMessages As New Collection

    Friend frmPlugin As Form1 = Nothing
    Friend frmMain As Form1 = Nothing

    ''' <summary>
    ''' Needs frmPlugin and objHost already set; the location is saved before the host is notified.
    ''' </summary>
    Public Sub ClosePlugin()
        My.Settings.LastLocation = frmPlugin.Location
        My.Settings.Save()
        objHost.PluginClosed(sPartnumber)
    End Sub

End Module

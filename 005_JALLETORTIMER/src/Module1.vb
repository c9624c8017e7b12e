' Holds plugin-wide state: the host, form references and a message collection. ClosePlugin saves
' the plugin form's location, then tells the host using sPartnumber.
Imports JALLETOR.Interfaces

Module Module1
    Friend Const sPartnumber As String = "3"
    Friend objHost As IHost
    Friend Const sName As String = "CAN Timer"
    Friend OpMode As String
    Friend Const bDeveloperMode As Boolean = True
    Friend frmPlugin As Form1 = Nothing
    Friend frmMain As Form1 = Nothing
    Friend cCanMessages As New Collection
    Public Sub ClosePlugin()
        ' frmPlugin must already be set; if it is Nothing this line throws before settings are
        ' saved or the host is told.
        My.Settings.LastLocation = Module1.frmPlugin.Location
        My.Settings.Save()
        Module1.objHost.PluginClosed(sPartnumber)
    End Sub
End Module

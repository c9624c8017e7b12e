' Holds state shared across the plugin, and saves the plugin window's position before telling the
' host, by part number, that the plugin closed.
Option Explicit On
Imports JALLETOR.Interfaces

Module Module1
    Friend Const sPartnumber As String = "9"
    Friend Const sName As String = "Calibration Tool"

    Friend Const bDeveloperMode As Boolean = True
    Friend objHost As IHost

    Friend OpMode As String

    Friend cCanMessages As Collection = New Collection

    Friend frmPlugin As Form1 = Nothing
    Friend frmMain As Form1 = Nothing

    ''' <summary>
    ''' frmPlugin must be set before this is called, because its Location is read first.
    ''' </summary>
    Public Sub ClosePlugin()
        My.Settings.LastLocation = frmPlugin.Location
        My.Settings.Save()

        objHost.PluginClosed(sPartnumber)
    End Sub
End Module

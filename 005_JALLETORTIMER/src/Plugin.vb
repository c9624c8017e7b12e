Imports JALLETOR.Interfaces

''' <summary>
''' ShowWindow, UpdateCANCollection and SetScope of this tool; the root Plugin.vb holds the rest.
''' </summary>
Partial Public Class Plugin
    Public Function ShowWindow(ByVal NewWindow As IPlugin.OpenDialog, ByVal UserLocation As Point, ByVal Mode As Integer) As Boolean Implements IPlugin.ShowWindow
        frmPlugin = New Form1
        frmMain = frmPlugin
        ShowAtLastLocation(frmPlugin)
        Return True
    End Function

    ''' <summary>
    ''' The timer reads no traffic: its cCanMessages is its own list of messages to send.
    ''' </summary>
    Public Sub UpdateCANCollection(ByVal CANMessages As Collection) Implements IPlugin.UpdateCANCollection
    End Sub

    Public Sub SetScope(ByVal TheColor As Color, ByVal Item As Integer, ByVal AddOrRemove As Integer) Implements IPlugin.SetScope
    End Sub
End Class

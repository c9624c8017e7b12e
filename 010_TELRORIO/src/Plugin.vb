Imports JALLETOR.Interfaces

''' <summary>
''' ShowWindow, UpdateCANCollection and SetScope of this tool; the root Plugin.vb holds the rest.
''' </summary>
Partial Public Class Plugin
    Public Function ShowWindow(ByVal NewWindow As IPlugin.OpenDialog, ByVal UserLocation As Point, ByVal Mode As Integer) As Boolean Implements IPlugin.ShowWindow
        frmPlugin = New Form1
        frmMain = frmPlugin
        If My.Settings.LastSize <> Size.Empty Then frmPlugin.Size = My.Settings.LastSize
        ShowAtLastLocation(frmPlugin)
        Return True
    End Function

    ''' <summary>
    ''' The tracer has no timer: each message is handed to its window whenever the host passes
    ''' the collection, and a row is added only where the message's Count has moved.
    ''' </summary>
    Public Sub UpdateCANCollection(ByVal CANMessages As Collection) Implements IPlugin.UpdateCANCollection
        cCanMessages = CANMessages
        For Each Msg As IPlugin.CAN_Message In cCanMessages
            frmPlugin.UpdateDiplay(Msg)
        Next
    End Sub

    Public Sub SetScope(ByVal TheColor As Color, ByVal Item As Integer, ByVal AddOrRemove As Integer) Implements IPlugin.SetScope
    End Sub
End Class

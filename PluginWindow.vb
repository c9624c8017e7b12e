Imports JALLETOR.Interfaces

''' <summary>
''' ShowWindow, UpdateCANCollection and SetScope of RAW CAN RX, the Calibration Tool, the Message
''' Transmitter, the J1939 Service Tool and the J1939 Reference.
''' </summary>
Partial Public Class Plugin
    Public Function ShowWindow(ByVal NewWindow As IPlugin.OpenDialog, ByVal UserLocation As Point, ByVal Mode As Integer) As Boolean Implements IPlugin.ShowWindow
        frmPlugin = New Form1
        frmMain = frmPlugin
        ShowAtLastLocation(frmPlugin)
        Return True
    End Function

    Public Sub UpdateCANCollection(ByVal CANMessages As Collection) Implements IPlugin.UpdateCANCollection
        cCanMessages = CANMessages
    End Sub

    Public Sub SetScope(ByVal TheColor As Color, ByVal Item As Integer, ByVal AddOrRemove As Integer) Implements IPlugin.SetScope
    End Sub
End Class

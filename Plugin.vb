Imports JALLETOR.Interfaces

''' <summary>
''' The class the host creates: it opens this tool's window and hands it the host's traffic.
''' RAW CAN RX, the Calibration Tool, the Message Transmitter, the J1939 Service Tool and the
''' J1939 Reference compile this one file; the CAN Timer, CANScope and Message Tracer have their own.
''' </summary>
Public Class Plugin
    Implements IPlugin

    Public Sub Initialize(ByVal Host As IHost, ByVal HostClassName As String) Implements IPlugin.Initialize
        objHost = Host
    End Sub

    Public ReadOnly Property PartNumber() As String Implements IPlugin.PartNumber
        Get
            Return sPartnumber
        End Get
    End Property

    Public ReadOnly Property Name() As String Implements IPlugin.Name
        Get
            Return sName
        End Get
    End Property

    Public ReadOnly Property DeveloperMode() As Boolean Implements IPlugin.DeveloperMode
        Get
            Return bDeveloperMode
        End Get
    End Property

    Public Function ShowWindow(ByVal NewWindow As IPlugin.OpenDialog, ByVal UserLocation As Point, ByVal Mode As Integer) As Boolean Implements IPlugin.ShowWindow
        frmPlugin = New Form1
        frmMain = frmPlugin
        If My.Settings.LastLocation <> Point.Empty Then
            frmPlugin.StartPosition = FormStartPosition.Manual
            frmPlugin.Location = My.Settings.LastLocation
        End If
        frmPlugin.Show()
        Return True
    End Function

    Public Sub Close() Implements IPlugin.Close
        frmPlugin.Close()
    End Sub

    Public Sub UpdateCANCollection(ByVal CANMessages As Collection) Implements IPlugin.UpdateCANCollection
        cCanMessages = CANMessages
    End Sub

    Public Sub SendCANMessage(ByVal CANMessage As IPlugin.CAN_Message) Implements IPlugin.SendCANMessage
        objHost.SendCAN(CANMessage.ID, CANMessage.Data, True, False, CANMessage.DL)
    End Sub

    Public Sub SetScope(ByVal TheColor As Color, ByVal Item As Integer, ByVal AddOrRemove As Integer) Implements IPlugin.SetScope
    End Sub
End Class

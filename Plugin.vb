Imports JALLETOR.Interfaces

''' <summary>
''' The class the host creates: it opens this tool's window and hands it the host's traffic.
''' Every plug-in compiles this file; PluginWindow.vb, or the CAN Timer's, CANScope's and Message
''' Tracer's own Plugin.vb, holds the rest: ShowWindow, UpdateCANCollection and SetScope.
''' </summary>
Partial Public Class Plugin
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

    ''' <summary>
    ''' Shows the tool's window where it was when it last closed.
    ''' </summary>
    Private Sub ShowAtLastLocation(ByVal Window As Form)
        If My.Settings.LastLocation <> Point.Empty Then
            Window.StartPosition = FormStartPosition.Manual
            Window.Location = My.Settings.LastLocation
        End If
        Window.Show()
    End Sub

    Public Sub Close() Implements IPlugin.Close
        frmPlugin.Close()
    End Sub

    Public Sub SendCANMessage(ByVal CANMessage As IPlugin.CAN_Message) Implements IPlugin.SendCANMessage
        objHost.SendCAN(CANMessage.ID, CANMessage.Data, True, False, CANMessage.DL)
    End Sub
End Class

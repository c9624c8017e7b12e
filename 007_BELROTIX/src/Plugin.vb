Imports JALLETOR.Interfaces

''' <summary>
''' The class the host creates: it opens this tool's window and hands it the host's traffic.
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
        frmPlugin = New Scope
        frmMain = frmPlugin
        ' Each window starts with no channels; the host hands it the checked signals.
        CanChannels.Clear()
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

    ''' <summary>
    ''' AddOrRemove 1 adds a channel for catalog item Item, drawn in TheColor; 0 removes it.
    ''' </summary>
    Public Sub SetScope(ByVal TheColor As Color, ByVal Item As Integer, ByVal AddOrRemove As Integer) Implements IPlugin.SetScope
        If AddOrRemove = 1 Then
            Dim Channel As New CAN_Channel
            Channel.CatIndex = Item
            Channel.Name = objHost.GetCatalogText(Item)
            Channel.Color = TheColor
            Channel.Pen = New Pen(TheColor)
            Channel.Size = 2
            Channel.Scale = 1
            Channel.Offset = 0
            Channel.Configured = True
            CanChannels.Add(Channel, CStr(Item))
        ElseIf CanChannels.Contains(CStr(Item)) Then
            CanChannels.Remove(CStr(Item))
        End If
    End Sub
End Class

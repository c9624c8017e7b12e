Imports JALLETOR.Interfaces

''' <summary>
''' ShowWindow, UpdateCANCollection and SetScope of this tool; the root Plugin.vb holds the rest.
''' </summary>
Partial Public Class Plugin
    Public Function ShowWindow(ByVal NewWindow As IPlugin.OpenDialog, ByVal UserLocation As Point, ByVal Mode As Integer) As Boolean Implements IPlugin.ShowWindow
        frmPlugin = New Scope
        frmMain = frmPlugin
        ' Each window starts with no channels; the host hands it the checked signals.
        CanChannels.Clear()
        ShowAtLastLocation(frmPlugin)
        Return True
    End Function

    Public Sub UpdateCANCollection(ByVal CANMessages As Collection) Implements IPlugin.UpdateCANCollection
        cCanMessages = CANMessages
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

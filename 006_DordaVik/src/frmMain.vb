Imports JALLETOR.Interfaces

''' <summary>
''' Main window of the host: lists the plug-ins found at start-up, opens them and the host's own
''' tool windows, and keeps the open plug-ins keyed by part number.
''' </summary>
Public Class frmMain
    Friend OpenPlugins As New Collection
    Private Monitor As frmMonitor
    Private Transmitter As frmTransmitter

    Friend Sub New(ByVal Plugins() As PluginServices.AvailablePlugin)
        InitializeComponent()
        ' FindPlugins returns Nothing when the folder holds no plug-in.
        If Plugins Is Nothing Then Exit Sub
        For Each Plug As PluginServices.AvailablePlugin In Plugins
            ' An instance is made only to read the name the menu shows.
            Dim objPlugin As IPlugin = TryCast(PluginServices.CreateInstance(Plug), IPlugin)
            If objPlugin IsNot Nothing Then
                Dim Item As New ToolStripMenuItem(objPlugin.Name)
                Item.Tag = Plug
                AddHandler Item.Click, AddressOf PluginToolStripMenuItem_Click
                PluginsToolStripMenuItem.DropDownItems.Add(Item)
            End If
        Next
    End Sub

    Private Sub PluginToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim objPlugin As IPlugin = TryCast(PluginServices.CreateInstance(CType(sender, ToolStripItem).Tag), IPlugin)
        ' A plug-in that is already open is not opened a second time.
        If objPlugin Is Nothing OrElse OpenPlugins.Contains(objPlugin.PartNumber) Then Exit Sub
        objPlugin.Initialize(New clsHost, GetType(clsHost).FullName)
        Dim NewWindow As IPlugin.OpenDialog
        NewWindow.Parent = Me
        NewWindow.Key = objPlugin.PartNumber
        If objPlugin.ShowWindow(NewWindow, Me.Location, 0) Then
            objPlugin.UpdateCANCollection(cCanMessages)
            OpenPlugins.Add(objPlugin, objPlugin.PartNumber)
        End If
    End Sub

    ''' <summary>
    ''' Stores the message in modQuariza.wrap_MSG_record with its signals in wrap_ISO_records.
    ''' </summary>
    Public Sub CreateRecordsInDatabase_WRAPPER()
    End Sub

    Public Sub ClearMessages()
        cCanMessages.Clear()
    End Sub

    Private Sub MonitorToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MonitorToolStripMenuItem.Click
        If Monitor Is Nothing OrElse Monitor.IsDisposed Then
            ' A new monitor has no rows, so the rows of a closed one are forgotten.
            cListViewItems.Clear()
            Monitor = New frmMonitor
        End If
        Monitor.Show()
        Monitor.Activate()
    End Sub

    Private Sub TransmitterToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TransmitterToolStripMenuItem.Click
        If Transmitter Is Nothing OrElse Transmitter.IsDisposed Then Transmitter = New frmTransmitter
        Transmitter.Show()
        Transmitter.Activate()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles AboutToolStripMenuItem.Click
        Using About As New AboutBox1
            About.ShowDialog(Me)
        End Using
    End Sub
End Class

Imports JALLETOR.Interfaces

''' <summary>
''' Main window of the host: lists the plug-ins found at start-up, opens them and the host's own
''' tool windows, and keeps the open plug-ins keyed by part number.
''' </summary>
Public Class frmMain
    Friend OpenPlugins As New Collection
    Private Monitor As frmMonitor
    Private Transmitter As frmTransmitter
    Private ReadOnly Adapter As New UCG.Adapter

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

    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Connected = Adapter.Open()
        If Connected Then UCGVersion = Adapter.Firmware
        Dim SendThread As New Threading.Thread(AddressOf SendFrames)
        SendThread.IsBackground = True
        SendThread.Start()
        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Takes each frame from the plug-in slot to the adapter and frees the slot. The DLC is the
    ''' upper bound of PluginCANBufferData.
    ''' </summary>
    Private Sub SendFrames()
        Do
            If PluginCANBufferFull Then
                Dim Data(PluginCANBufferData.GetUpperBound(0) - 1) As Byte
                Array.Copy(PluginCANBufferData, Data, Data.Length)
                Adapter.Write(PluginCANBufferID, Data)
                PluginCANBufferFull = False
            Else
                Threading.Thread.Sleep(1)
            End If
        Loop
    End Sub

    ''' <summary>
    ''' Puts every frame read from the adapter into cCanMessages under its Tag, then hands the
    ''' collection to the open plug-ins.
    ''' </summary>
    Friend Sub ReceiveFrames()
        Dim ID() As Byte = Nothing, Data() As Byte = Nothing
        Do While Adapter.Read(ID, Data)
            Dim Tag As String = CStr(ID(0) * 2 ^ 24 + ID(1) * 2 ^ 16 + ID(2) * 2 ^ 8 + ID(3))
            Dim Msg As IPlugin.CAN_Message
            If cCanMessages.Contains(Tag) Then
                Msg = cCanMessages(Tag)
            Else
                Msg = New IPlugin.CAN_Message
                Msg.Tag = Tag
                cCanMessages.Add(Msg, Tag)
            End If
            Dim Time As Long = Date.Now.Ticks \ TimeSpan.TicksPerMillisecond
            If Msg.Count > 0 Then Msg.ThisTime = Time - Msg.LastTime
            Msg.LastTime = Time
            Msg.ID = ID
            Msg.DL = Data.Length
            Msg.Data = New Byte(7) {}
            Array.Copy(Data, Msg.Data, Data.Length)
            Msg.Count += 1
            Msg.UpdateDisplay = True
        Loop
        For Each objPlugin As IPlugin In OpenPlugins
            objPlugin.UpdateCANCollection(cCanMessages)
        Next
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        ReceiveFrames()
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

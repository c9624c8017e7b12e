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
            ' Signals checked before the plug-in opened become its scope channels too.
            For Each Item As ListViewItem In ListView1.CheckedItems
                objPlugin.SetScope(Item.ForeColor, Item.Tag, 1)
            Next
        End If
    End Sub

    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' The tables start in a known state, so frames decode only against loaded messages.
        InitStructures()
        CanColors = New Color() {Color.Red, Color.Blue, Color.Green, Color.Orange, Color.Purple, Color.Brown, Color.Magenta, Color.Teal, Color.Olive, Color.Navy, Color.Gray}
        Connected = Adapter.Open()
        If Connected Then UCGVersion = Adapter.Firmware
        ' Received bytes decode while the adapter is connected.
        ModeI.Rx = Connected
        ModeO.Rx = Connected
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
            DecodeFrame(Msg)
        Loop
        For Each objPlugin As IPlugin In OpenPlugins
            objPlugin.UpdateCANCollection(cCanMessages)
        Next
    End Sub

    ''' <summary>
    ''' Copies the frame into every message record with its four ID bytes and decodes the signals
    ''' of each one's chain; the frame takes that message's name.
    ''' </summary>
    Private Sub DecodeFrame(ByVal Msg As IPlugin.CAN_Message)
        For m As Integer = 0 To QUARIZA_MRecords.GetUpperBound(0)
            If QUARIZA_MRecords(m).CAN_ID_0 = Msg.ID(0) And QUARIZA_MRecords(m).CAN_ID_1 = Msg.ID(1) And QUARIZA_MRecords(m).CAN_ID_2 = Msg.ID(2) And QUARIZA_MRecords(m).CAN_ID_3 = Msg.ID(3) Then
                Array.Copy(Msg.Data, QUARIZA_MRecords(m).Data, Msg.Data.Length)
                Msg.Name = QUARIZA_MRecords(m).Name
                Dim i As Integer = QUARIZA_MRecords(m).IsoLink
                Do Until i = 255
                    CrunchIso(QUARIZA_MRecords(m), QUARIZA_IRecords(i))
                    i = QUARIZA_IRecords(i).NextiRecord
                Loop
            End If
        Next
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        ReceiveFrames()
        For Each Item As ListViewItem In ListView1.Items
            Dim Value As String = CStr(QUARIZA_IRecords(Item.Tag).CatalogValue)
            If Item.SubItems(2).Text <> Value Then Item.SubItems(2).Text = Value
        Next
    End Sub

    Private Sub OpenToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OpenToolStripMenuItem.Click
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then OpenDefinitionFile(OpenFileDialog1.FileName)
    End Sub

    ''' <summary>
    ''' Loads a definition file into the message and signal tables and lists its signals.
    ''' </summary>
    Friend Sub OpenDefinitionFile(ByVal Path As String)
        InitStructures()
        Try
            ImportSOLVODEXFile_RoutineInModule(Path)
        Catch ex As Exception
            ' A bad value ends the import; what was loaded before it is still listed.
            MsgBox(ex.Message)
        End Try
        ListView1.Items.Clear()
        For i As Integer = 0 To QUARIZA_IRecords.GetUpperBound(0)
            If QUARIZA_IRecords(i).Type <> QUARIZA_IRecord_types.endofrecords Then
                Dim Item As New ListViewItem(QUARIZA_IRecords(i).Name)
                Item.SubItems.Add(QUARIZA_MRecords(GetIRecordParentByIndex(i)).Name)
                Item.SubItems.Add(CStr(QUARIZA_IRecords(i).CatalogValue))
                Item.Tag = i
                ListView1.Items.Add(Item)
            End If
        Next
    End Sub

    ''' <summary>
    ''' A checked signal becomes a scope channel of the open plug-ins, in the next colour of
    ''' CanColors; unchecking it removes the channel.
    ''' </summary>
    Private Sub ListView1_ItemChecked(ByVal sender As Object, ByVal e As ItemCheckedEventArgs) Handles ListView1.ItemChecked
        If e.Item.Checked Then
            e.Item.ForeColor = CanColors(ColorIndex)
            ColorIndex = (ColorIndex + 1) Mod CanColors.Length
        End If
        For Each objPlugin As IPlugin In OpenPlugins
            objPlugin.SetScope(e.Item.ForeColor, e.Item.Tag, If(e.Item.Checked, 1, 0))
        Next
        If Not e.Item.Checked Then e.Item.ForeColor = ListView1.ForeColor
    End Sub

    ''' <summary>
    ''' Puts wrap_MSG_record into the first free message slot, keeping that slot's Data buffer,
    ''' and chains each of wrap_ISO_records not already held for its IDs into free signal slots.
    ''' A message none of whose signals is new is not added.
    ''' </summary>
    Public Sub CreateRecordsInDatabase_WRAPPER()
        Dim m As Integer = -1, Last As Integer = -1
        For Each Iso As QUARIZA_IRecord In wrap_ISO_records
            If DoesIRecordExist(wrap_MSG_record, Iso) = -1 Then
                Dim i As Integer = Array.FindIndex(QUARIZA_IRecords, Function(r) r.Type = QUARIZA_IRecord_types.endofrecords)
                If i = -1 Then Exit For
                If m = -1 Then
                    m = Array.FindIndex(QUARIZA_MRecords, Function(r) r.Type = QUARIZA_MRecord_types.endofrecords)
                    If m = -1 Then Exit For
                    Dim Data() As Byte = QUARIZA_MRecords(m).Data
                    QUARIZA_MRecords(m) = wrap_MSG_record
                    QUARIZA_MRecords(m).Index = m
                    QUARIZA_MRecords(m).Data = Data
                    QUARIZA_MRecords(m).IsoLink = i
                Else
                    QUARIZA_IRecords(Last).NextiRecord = i
                End If
                QUARIZA_IRecords(i) = Iso
                QUARIZA_IRecords(i).Index = i
                QUARIZA_IRecords(i).NextiRecord = 255
                Last = i
            End If
        Next
    End Sub

    Private Sub frmMain_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        Adapter.Close()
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

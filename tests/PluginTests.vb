Imports DordaVik
Imports JALLETOR.Interfaces
Imports Xunit

Public Class PluginTests
    ''' <summary>
    ''' Builds the decimal key of cCanMessages from four ID bytes, top byte first. For 18 EF 01 02
    ''' it gives 24 × 2^24 + 239 × 2^16 + 1 × 256 + 2 = 418316546, the value of &amp;H18EF0102.
    ''' </summary>
    Private Shared Function TagOf(ByVal ParamArray ID() As Byte) As String
        Return CStr(ID(0) * 2 ^ 24 + ID(1) * 2 ^ 16 + ID(2) * 2 ^ 8 + ID(3))
    End Function

    <Fact>
    Public Sub TheMenuOpensEachPluginOnceAndClosingRemovesIt()
        Dim Main As frmMain = StartHost()
        Dim Items As List(Of ToolStripItem) = Main.PluginsToolStripMenuItem.DropDownItems.Cast(Of ToolStripItem).ToList
        ' Each menu item must open one plug-in and one form, and a second click must not open
        ' another. Close must then remove the plug-in from OpenPlugins, which is indexed from 1.
        Assert.True(Items.Count >= 4)
        For Each Item As ToolStripItem In Items
            Dim Forms As Integer = Application.OpenForms.Count
            Item.PerformClick()
            Assert.Equal(1, Main.OpenPlugins.Count)
            Assert.Equal(Forms + 1, Application.OpenForms.Count)
            Item.PerformClick()
            Assert.Equal(Forms + 1, Application.OpenForms.Count)
            Dim Plugin As IPlugin = Main.OpenPlugins(1)
            Assert.Equal(Item.Text, Plugin.Name)
            Plugin.Close()
            Assert.Equal(0, Main.OpenPlugins.Count)
        Next
    End Sub

    <Fact>
    Public Sub CalibrationToolShowsTheDeviceStatusAndTogglesCalibration()
        Dim Plugin As IPlugin = OpenPlugin("Calibration Tool")
        Try
            Dim Form As SOLTATRO.Form1 = SOLTATRO.Module1.frmPlugin
            ' The device number set in the tool becomes the last ID byte of the status frame sent
            ' to it.
            Dim Device As Byte = Form.NumericUpDown1.Value
            cCanMessages.Clear()
            Call New clsHost().SendCAN(New Byte() {&H18, &HEF, &HD1, Device}, New Byte() {&HE0, &H55, &HFF, &H1, &HFF, &HFF, &HFF, &HFF}, True, False)
            ' The status frame is handled asynchronously, so the test pumps until the first check
            ' box follows it.
            Assert.True(PumpUntil(Function() Form.CheckBox1.Checked))
            Form.Button1.PerformClick()
            ' The request the tool sends swaps the last two ID bytes of the status frame, giving
            ' 18 EF Device D1.
            Dim Request As String = TagOf(&H18, &HEF, Device, &HD1)
            Assert.True(PumpUntil(Function() cCanMessages.Contains(Request)))
            Assert.Equal(&HFC, cCanMessages(Request).Data(3))

            ' Auto-step stays on the last output when its calibration ends, and the rest of that
            ' reply, the saving flag, is still read.
            Form.CheckBox6.Checked = True
            ' With auto-step on and the output number at its maximum, there is no next output to
            ' step to.
            Form.numID.Value = Form.numID.Maximum
            Dim Reply As Byte() = {&H18, &HEF, &HD1, Device}
            Call New clsHost().SendCAN(Reply, New Byte() {&HE4, &HFF, &HFF, &HFF, &HFF, &HF7, &HF4, 1}, True, False)
            ' Bytes 6 and 7 of the first reply, F4 and 01, read lowest byte first, give 1 × 256 +
            ' 244 = 500.
            Assert.True(PumpUntil(Function() Form.Label2.Text = "500"))
            ' The second reply differs only in byte 5, DF instead of F7. It must check CheckBox5
            ' while numID stays at its maximum.
            Call New clsHost().SendCAN(Reply, New Byte() {&HE4, &HFF, &HFF, &HFF, &HFF, &HDF, &HFF, &HFF}, True, False)
            Assert.True(PumpUntil(Function() Form.CheckBox5.Checked))
            Assert.Equal(Form.numID.Maximum, Form.numID.Value)
        Finally
            ' Closing in Finally leaves no plug-in open for the next test, even when an assertion
            ' fails.
            Plugin.Close()
        End Try
    End Sub

    <Fact>
    Public Sub MessageTransmitterPacksOutputBitsAndSliders()
        Dim Plugin As IPlugin = OpenPlugin("Message Transmitter")
        Try
            Dim Form As IXLADOR.Form1 = IXLADOR.Module1.frmPlugin
            Form.OutputBit5.Checked = True
            ' Checking OutputBit5 alone changes numsD1 to 4.
            Assert.Equal(4D, Form.numsD1.Value)
            Form.ChannelButton2.PerformClick()
            ' ChannelButton2 and then Button6 fill numsD2 with &H0F and numsD3 with &HFF.
            Form.Button6.PerformClick()
            Assert.Equal(CDec(&HF), Form.numsD2.Value)
            Assert.Equal(CDec(&HFF), Form.numsD3.Value)
            cCanMessages.Clear()
            Form.Button1.PerformClick()
            ' The sent frame is looked up by the ID held in the form's four ID fields.
            Dim Tag As String = TagOf(Form.numsID0.Value, Form.numsID1.Value, Form.numsID2.Value, Form.numsID3.Value)
            Assert.True(PumpUntil(Function() cCanMessages.Contains(Tag)))
            ' In the frame on the bus, only bytes 2 and 3 are expected to be set, with the same
            ' values as numsD2 and numsD3.
            Assert.Equal(New Byte() {0, 0, &HF, &HFF, 0, 0, 0, 0}, cCanMessages(Tag).Data)
        Finally
            Plugin.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ScopePlotsAChosenSignalUntilItIsChosenAgain()
        Dim Main As frmMain = StartHost()
        Dim Path As String = IO.Path.GetTempFileName
        IO.File.WriteAllLines(Path, {"msg_1.name=Status", "msg_1.type=1", "msg_1.id0=24", "msg_1.id1=255", "msg_1.id2=16", "msg_1.id3=32",
            "msg_1.iso_1.name=Speed", "msg_1.iso_1.type=4", "msg_1.iso_1.para=0", "msg_1.iso_2.name=Load", "msg_1.iso_2.type=4", "msg_1.iso_2.para=1"})
        ' The definition gives one message with two signals, Speed at para 0 and Load at para 1.
        Main.OpenDefinitionFile(Path)
        IO.File.Delete(Path)
        ' A signal checked before the scope opens is one of its channels.
        Main.ListView1.Items(0).Checked = True
        Dim Plugin As IPlugin = OpenPlugin("CANScope")
        Try
            ' CanChannels is indexed from 1. The channel takes its name and its colour from the
            ' list item checked before the scope opened.
            Assert.Equal(1, BELROTIX.Module1.CanChannels.Count)
            Dim Channel As BELROTIX.Module1.CAN_Channel = BELROTIX.Module1.CanChannels(1)
            Assert.Equal("Speed", Channel.Name)
            Assert.Equal(Main.ListView1.Items(0).ForeColor, Channel.Color)
            Call New clsHost().SendCAN(New Byte() {24, 255, 16, 32}, New Byte() {200, 0, 0, 0, 0, 0, 0, 0}, True, False)
            ' The wait here is longer, 30 s, to give the scope time to take the frame.
            Assert.True(PumpUntil(Function() Channel.Value = 200, 30000))
            Assert.Equal(4800, Channel.PrevPos)
            ' A channel unchecked while the scope is closed is gone when it reopens, and checking
            ' it again adds it once.
            Main.ListView1.Items(1).Checked = True
            Plugin.Close()
            ' Load was checked while the scope was open. Unchecking it while the scope is closed
            ' must still remove it.
            Main.ListView1.Items(1).Checked = False
            Plugin = OpenPlugin("CANScope")
            Assert.Equal({"Speed"}, BELROTIX.Module1.CanChannels.Cast(Of BELROTIX.Module1.CAN_Channel).Select(Function(c) c.Name))
            Main.ListView1.Items(1).Checked = True
            ' Checking Load again with the scope open adds it once, and unchecking both signals
            ' empties the channel list.
            Assert.Equal(2, BELROTIX.Module1.CanChannels.Count)
            Main.ListView1.Items(0).Checked = False
            Main.ListView1.Items(1).Checked = False
            Assert.Equal(0, BELROTIX.Module1.CanChannels.Count)
        Finally
            Plugin.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ServiceToolListsAnEcuAndWritesAnEditedName()
        Dim Plugin As IPlugin = OpenPlugin("J1939 Service")
        Try
            Dim Form As SYBETRA.Form1 = SYBETRA.Module1.frmPlugin
            ' NAME: arbitrary address capable, industry group 1, function 7, manufacturer 659,
            ' identity number &H10203; the claim carries it lowest byte first.
            Dim Name() As Byte = {&H92, &HA, 7, &H19, &H52, &H61, 2, 3}
            ' The NAME array is written highest byte first, so Reverse puts it on the bus lowest
            ' byte first. The frame's last ID byte, &H80, is the sender, listed as 128.
            Call New clsHost().SendCAN(New Byte() {&H18, &HEE, &HFF, &H80}, Name.Reverse.ToArray, True, False)
            Assert.True(PumpUntil(Function() Form.ListView1.Items.Count = 1))
            Assert.Equal("128", Form.ListView1.Items(0).Text)
            Assert.Equal("Contoso Ltd.", Form.ListView1.Items(0).SubItems(2).Text)
            Form.ListView1.Items(0).Selected = True
            ' Selecting the row fills the number boxes with the fields of the received NAME.
            Assert.Equal(1D, Form.NumericUpDown2.Value)
            Assert.Equal(1D, Form.NumericUpDown3.Value)
            Assert.Equal(7D, Form.NumericUpDown7.Value)
            Assert.Equal(659D, Form.NumericUpDown10.Value)
            Assert.Equal(CDec(&H10203), Form.NumericUpDown11.Value)
            Form.NumericUpDown7.Value = 9
            ' Editing one field to 9 turns that field's label red, while the other labels stay
            ' black.
            Assert.True(PumpUntil(Function() Form.lbl7.ForeColor = Color.Red))
            Assert.Equal(Color.Black, Form.lbl6.ForeColor)
            cCanMessages.Clear()
            Form.Button1.PerformClick()
            ' The write is expected on ID 18 93 80 FA, with the edited ECU's address as the third
            ' byte.
            Dim Tag As String = TagOf(&H18, &H93, &H80, 250)
            Assert.True(PumpUntil(Function() cCanMessages.Contains(Tag)))
            ' The NAME goes out in the claim's order, lowest byte first.
            Assert.Equal(New Byte() {3, 2, &H61, &H52, &H19, 9, &HA, &H92}, cCanMessages(Tag).Data)
            ' Once the write has gone out, the label turns black again.
            Assert.True(PumpUntil(Function() Form.lbl7.ForeColor = Color.Black))
        Finally
            Plugin.Close()
        End Try
    End Sub
End Class

Imports DordaVik
Imports JALLETOR.Interfaces
Imports Xunit

Public Class TimerTests
    ''' <summary>
    ''' Fills the ID, data, loops and delay fields and presses add, as a user would.
    ''' </summary>
    Private Shared Sub AddMessage(ByVal Form As JALLETOR_TIMER.Form1, ByVal ID As String, ByVal Data As String, ByVal Loops As Integer, ByVal Delay As Integer)
        Form.txtID.Text = ID
        Form.txtMessage.Text = Data
        Form.txtLoops.Text = CStr(Loops)
        Form.numDelay.Value = Delay
        Form.btnAddCanMessage.PerformClick()
    End Sub

    Private Shared Function OpenTimer() As IPlugin
        ' The plug-in keeps its own message list across close and reopen, so both that list and
        ' the shared received collection are emptied first.
        JALLETOR_TIMER.Module1.cCanMessages.Clear()
        cCanMessages.Clear()
        Return OpenPlugin("CAN Timer")
    End Function

    <Fact>
    Public Sub TransmitSendsTheListInOrderWithItsLoops()
        Dim Plugin As IPlugin = OpenTimer()
        Try
            Dim Form As JALLETOR_TIMER.Form1 = JALLETOR_TIMER.Module1.frmPlugin
            AddMessage(Form, "18EF0102", "01 02 03", 1, 20)
            AddMessage(Form, "0CFF0005", "AA", 0, 20)
            ' The list shows each entry as its ID followed by its data text.
            Assert.Equal({"18EF0102 01 02 03", "0CFF0005 AA"}, Form.lstMessages.Items.Cast(Of String))
            Form.btnTransmit.PerformClick()
            ' While a run goes on, Transmit is disabled and Stop enabled. A run that ends on its
            ' own swaps them back.
            Assert.False(Form.btnTransmit.Enabled)
            Assert.True(Form.btnStop.Enabled)
            Assert.True(PumpUntil(Function() Form.btnTransmit.Enabled))
            Assert.False(Form.btnStop.Enabled)
            Assert.True(PumpUntil(Function() cCanMessages.Count = 2))
            Dim First As IPlugin.CAN_Message = cCanMessages(CStr(&H18EF0102))
            Dim Second As IPlugin.CAN_Message = cCanMessages(CStr(&HCFF0005))
            ' Loops counts repeats after the first send: 1 gives two sends and 0 gives one.
            Assert.Equal(2, First.Count)
            Assert.Equal(1, Second.Count)
            ' The second entry is not sent before the first entry's last send.
            Assert.True(Second.LastTime >= First.LastTime)
            ' Data shorter than eight bytes is padded with zeros.
            Assert.Equal(New Byte() {1, 2, 3, 0, 0, 0, 0, 0}, First.Data)
            Assert.Equal(&HAA, Second.Data(0))
        Finally
            Plugin.Close()
        End Try
    End Sub

    <Fact>
    Public Sub TimeLimitAndStopEndARunAndTheListCanBeTrimmed()
        Dim Plugin As IPlugin = OpenTimer()
        Try
            Dim Form As JALLETOR_TIMER.Form1 = JALLETOR_TIMER.Module1.frmPlugin
            Dim Tag As String = CStr(&H18EF0102)
            ' With 1000 loops at 10 ms, only the 50 ms time limit can end this run, which allows 1
            ' to 10 sends.
            AddMessage(Form, "18EF0102", "01", 1000, 10)
            Form.txtTime.Text = "50"
            Form.btnTransmit.PerformClick()
            Assert.True(PumpUntil(Function() Form.btnTransmit.Enabled))
            Assert.InRange(CInt(cCanMessages(Tag).Count), 1, 10)

            Form.txtTime.Text = "0"
            ' This Stop comes with no run going. The run after it is ended by Stop only after its
            ' first frame has arrived.
            Form.btnStop.PerformClick()
            cCanMessages.Clear()
            Form.btnTransmit.PerformClick()
            Assert.True(PumpUntil(Function() cCanMessages.Contains(Tag)))
            Form.btnStop.PerformClick()
            ' Stop must enable Transmit again at once.
            Assert.True(Form.btnTransmit.Enabled)
            ' The count is read between two 200 ms pumps and must be equal after the second, so no
            ' frame went out after Stop.
            PumpUntil(Function() False, 200)
            Dim Sent As Integer = cCanMessages(Tag).Count
            PumpUntil(Function() False, 200)
            Assert.Equal(Sent, cCanMessages(Tag).Count)

            AddMessage(Form, "0CFF0005", "AA", 0, 10)
            AddMessage(Form, "0CFF0006", "BB", 0, 10)
            ' Removing the last entry drops only 0CFF0006, leaving 18EF0102 and 0CFF0005.
            Form.btnRemoveLastMessage.PerformClick()
            Assert.Equal(2, JALLETOR_TIMER.Module1.cCanMessages.Count)
            Assert.Equal("0CFF0005 AA", Form.lstMessages.Items(1))
            ' Clearing empties the held list and the shown list together.
            Form.btnClearMessages.PerformClick()
            Assert.Equal(0, JALLETOR_TIMER.Module1.cCanMessages.Count)
            Assert.Equal(0, Form.lstMessages.Items.Count)
        Finally
            Plugin.Close()
        End Try
    End Sub

    <Fact>
    Public Sub TheTimeLimitCoversTheWholeRunAndEmptyFieldsAndListsAreHandled()
        Dim Plugin As IPlugin = OpenTimer()
        Try
            Dim Form As JALLETOR_TIMER.Form1 = JALLETOR_TIMER.Module1.frmPlugin
            Dim First As String = CStr(&HCFF0001)
            Dim Second As String = CStr(&HCFF0002)
            AddMessage(Form, "0CFF0001", "01", 0, 10)
            AddMessage(Form, "0CFF0002", "02", 0, 10)
            ' 20 ms run out while the first message waits out its delay.
            Form.txtTime.Text = "20"
            Form.btnTransmit.PerformClick()
            Assert.True(PumpUntil(Function() Form.btnTransmit.Enabled))
            Assert.True(cCanMessages.Contains(First))
            Assert.False(cCanMessages.Contains(Second))

            ' An empty time field is no limit, and the next run starts from the first message.
            cCanMessages.Clear()
            Form.txtTime.Text = ""
            Form.btnTransmit.PerformClick()
            Assert.True(PumpUntil(Function() Form.btnTransmit.Enabled))
            ' With no limit and Loops 0, each message goes exactly once.
            Assert.Equal(1, CInt(cCanMessages(First).Count))
            Assert.Equal(1, CInt(cCanMessages(Second).Count))

            ' The ID and data fields still hold 0CFF0002 and 02, so this adds a third entry with
            ' an empty loops field.
            Form.txtLoops.Text = ""
            Form.btnAddCanMessage.PerformClick()
            ' The held list is indexed from 1, so entry 3 is the one just added, and its empty
            ' loops field was taken as 0.
            Assert.Equal(0, CType(JALLETOR_TIMER.Module1.cCanMessages(3), JALLETOR_TIMER.CanMessage).Loops)
            ' Reopened, the window lists the messages it still holds.
            Plugin.Close()
            Plugin = OpenPlugin("CAN Timer")
            Form = JALLETOR_TIMER.Module1.frmPlugin
            Assert.Equal({"0CFF0001 01", "0CFF0002 02", "0CFF0002 02"}, Form.lstMessages.Items.Cast(Of String))
            Form.btnClearMessages.PerformClick()
            ' Remove-last and Transmit on an empty list must not fail. The run ends at once,
            ' leaving Stop disabled.
            Form.btnRemoveLastMessage.PerformClick()
            Form.btnTransmit.PerformClick()
            Assert.True(PumpUntil(Function() Form.btnTransmit.Enabled))
            Assert.False(Form.btnStop.Enabled)
        Finally
            Plugin.Close()
        End Try
    End Sub
End Class

Public Class Form1

    Private Sub btnAddCanMessage_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAddCanMessage.Click
        Dim CanMsg As New CanMessage
        CanMsg.ID = txtID.Text
        CanMsg.StrMessage = txtMessage.Text
        ' Val reads an empty loops field as 0, one send.
        CanMsg.Loops = Val(txtLoops.Text)
        CanMsg.SendingDelay = numDelay.Value
        ' The Collection is one-based, and keying each entry by its position keeps keys in step
        ' with indexes while items are added or removed only at the end.
        Module1.cCanMessages.Add(CanMsg, Convert.ToString(Module1.cCanMessages.Count + 1))
        lstMessages.Items.Add(CanMsg.ID & " " & CanMsg.StrMessage)
    End Sub

    Private Sub btnClearMessages_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClearMessages.Click
        Module1.cCanMessages.Clear()
        lstMessages.Items.Clear()
    End Sub

    Private Sub btnRemoveLastMessage_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnRemoveLastMessage.Click
        ' An integer argument removes by one-based index, so Count is the last message.
        If Module1.cCanMessages.Count = 0 Then Return
        Module1.cCanMessages.Remove(Module1.cCanMessages.Count)
        lstMessages.Items.RemoveAt(lstMessages.Items.Count - 1)

    End Sub


    Private Sub btnTransmit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnTransmit.Click

        Dim Tmr As New Timer
        SendTimer = Tmr
        ' Val reads an empty time field as 0, no time limit.
        Tmr.Tag = Val(txtTime.Text)
        iTotalTime = 0
        ' A one-millisecond first interval sends the first message almost at once; later intervals
        ' come from each message's delay.
        Tmr.Interval = 1
        AddHandler Tmr.Tick, AddressOf OnSendMessageTimerTick
        Tmr.Start()
        Me.btnTransmit.Enabled = False
        Me.btnStop.Enabled = True
        Me.lstMessages.Enabled = False
    End Sub
    Dim SendTimer As Timer
    Dim iMsgSelectIndex As Integer
    Dim iLoopsCompleted As Integer
    Dim iAggregateTime As Integer
    ''' <summary>
    ''' The time of the whole run, which the time limit is measured against.
    ''' </summary>
    Dim iTotalTime As Integer

    Private Sub OnSendMessageTimerTick(ByVal sender As Object, ByVal e As EventArgs)
        Dim Tmr As Timer = CType(sender, Timer)
        ' The list is empty, or was cleared or trimmed during the run.
        If iMsgSelectIndex >= Module1.cCanMessages.Count Then
            btnStop_Click(Tmr, EventArgs.Empty)
            Return
        End If
        ' The current message's delay, also while it waits before the next message.
        Dim iSendingDelay As Integer = CType(Module1.cCanMessages.Item(iMsgSelectIndex + 1), CanMessage).SendingDelay

        ' A message is sent while iLoopsCompleted does not exceed Loops, so Loops 2 gives three
        ' sends.
        If Module1.cCanMessages.Item(iMsgSelectIndex + 1).Loops >= iLoopsCompleted Then
            Dim Msg As JALLETOR.Interfaces.IPlugin.CAN_Message = CType(Module1.cCanMessages.Item(iMsgSelectIndex + 1), CanMessage).GetMessage
            Module1.objHost.SendCAN(Msg.ID, Msg.Data, True, False, Msg.DL)

            iAggregateTime += Tmr.Interval
            iLoopsCompleted += 1


        Else
            'Delay Message
            If iAggregateTime >= iSendingDelay Then
                iMsgSelectIndex += 1
                iAggregateTime = 0
                iLoopsCompleted = 0

                If iMsgSelectIndex >= Module1.cCanMessages.Count Then
                    'Stop the Sending
                    Tmr.Stop()
                    iMsgSelectIndex = 0
                    Me.btnStop.Enabled = False
                    Me.btnTransmit.Enabled = True
                    Me.lstMessages.Enabled = True
                    Return
                End If

            Else
                iAggregateTime += Tmr.Interval
            End If

        End If



        ' A Tag of zero means no time limit. Reaching it ends the run as Stop does, so the next
        ' Transmit starts from the first message.
        iTotalTime += Tmr.Interval
        If CType(Tmr.Tag, Integer) <> 0 Then
            If (iTotalTime >= CType(Tmr.Tag, Integer)) Then
                btnStop_Click(Tmr, EventArgs.Empty)
            End If

        End If

        ' The next tick fires after the sent message's delay.
        Tmr.Interval = iSendingDelay


    End Sub

    ''' <summary>
    ''' Ends the run the way the end of the list does.
    ''' </summary>
    Private Sub btnStop_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnStop.Click
        SendTimer.Stop()
        iMsgSelectIndex = 0
        iAggregateTime = 0
        iLoopsCompleted = 0
        Me.btnStop.Enabled = False
        Me.btnTransmit.Enabled = True
        Me.lstMessages.Enabled = True
    End Sub

    ''' <summary>
    ''' The list outlives the window, so a reopened window shows the messages it will send.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        For Each CanMsg As CanMessage In Module1.cCanMessages
            lstMessages.Items.Add(CanMsg.ID & " " & CanMsg.StrMessage)
        Next
    End Sub

    Private Sub Form1_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ClosePlugin()
    End Sub


End Class

''' <summary>
''' Builds an 8-byte CAN data payload in eight numeric boxes and sends it with a 4-byte ID through
''' objHost.SendCAN. It sends once per Button1 click, or on every TransmitTimer tick while
''' CheckBox19 is checked. The payload comes from two sources. The 32 OutputBit checkboxes each set
''' one bit at an even position of PairOutputBytes. The four track bars are each gated by a channel
''' button whose red or green back color is its on/off state, and are split into high/low byte pairs
''' in OutMsgData. Both sources overwrite all eight data boxes, so whichever ran last decides the
''' payload, and the send paths read the boxes only at send time.
''' </summary>
Public Class Form1

    ''' <summary>
    ''' Keeps the checkbox state between clicks. Each byte uses only the bit values 1, 4, 16 and 64,
    ''' four checkboxes per byte, so a byte never exceeds 85.
    ''' </summary>
    Dim PairOutputBytes(7) As Byte ' the value of the 8 output lines that can be manipulated with the 2 bit checkboxes

    Dim OutMsgID(3) As Byte
    ''' <summary>
    ''' Track bar payload in pairs (0,1), (2,3), (4,5), (6,7). The even index holds the high byte
    ''' and the odd index the low byte.
    ''' </summary>
    Dim OutMsgData(7) As Byte

    Private Sub Form1_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ClosePlugin()
    End Sub

    Private Sub TransmitTimer_Tick(sender As Object, e As EventArgs) Handles TransmitTimer.Tick

        If CheckBox19.Checked Then   ' enabled (manual) transmission

            ' The boxes are reread on every tick, so edits take effect on the next send. CByte
            ' raises an overflow if a box holds a value outside 0 to 255.
            Dim sID(3) As Byte
            Dim sDATA(7) As Byte

            'Load up the ID and DATA array from the user interface
            sID(0) = CByte(numsID0.Value)
            sID(1) = CByte(numsID1.Value)
            sID(2) = CByte(numsID2.Value)
            sID(3) = CByte(numsID3.Value)

            sDATA(0) = CByte(numsD0.Value)
            sDATA(1) = CByte(numsD1.Value)
            sDATA(2) = CByte(numsD2.Value)
            sDATA(3) = CByte(numsD3.Value)
            sDATA(4) = CByte(numsD4.Value)
            sDATA(5) = CByte(numsD5.Value)
            sDATA(6) = CByte(numsD6.Value)
            sDATA(7) = CByte(numsD7.Value)

            objHost.SendCAN(sID, sDATA, True, False, 8) ' bolIntervalMode:=True -- We send at the speed / interval of the timer 

        End If

    End Sub

    Private Sub CheckBox19_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox19.CheckedChanged

        Dim objThis As CheckBox = CType(sender, CheckBox)
        ' The timer runs exactly while the checkbox is checked, so unchecking stops periodic
        ' sending at once.
        TransmitTimer.Enabled = objThis.Checked

    End Sub

    Private Sub cbBx_CheckedChanged(sender As Object, e As EventArgs) Handles OutputBit0.CheckedChanged, OutputBit1.CheckedChanged, OutputBit2.CheckedChanged, OutputBit3.CheckedChanged, OutputBit4.CheckedChanged, OutputBit5.CheckedChanged, OutputBit6.CheckedChanged, OutputBit7.CheckedChanged, OutputBit8.CheckedChanged, OutputBit9.CheckedChanged, OutputBit10.CheckedChanged, OutputBit11.CheckedChanged, OutputBit12.CheckedChanged, OutputBit13.CheckedChanged, OutputBit14.CheckedChanged, OutputBit15.CheckedChanged, OutputBit16.CheckedChanged, OutputBit17.CheckedChanged, OutputBit18.CheckedChanged, OutputBit19.CheckedChanged, OutputBit20.CheckedChanged, OutputBit21.CheckedChanged, OutputBit22.CheckedChanged, OutputBit23.CheckedChanged, OutputBit24.CheckedChanged, OutputBit25.CheckedChanged, OutputBit26.CheckedChanged, OutputBit27.CheckedChanged, OutputBit28.CheckedChanged, OutputBit29.CheckedChanged, OutputBit30.CheckedChanged, OutputBit31.CheckedChanged

        'This subroutine handles all the 2-bit checkboxes
        Dim objThis As CheckBox = CType(sender, CheckBox)
        ' Routing is by control Name, so renaming a checkbox silently detaches it from its bit in
        ' ManipPairs.
        ManipPairs(objThis.Name, objThis.Checked)

    End Sub

    ''' <summary>
    ''' OutputBitN maps to byte N \ 4 with bit value 4 ^ (N Mod 4). For example, OutputBit13 gives
    ''' byte 3 and bX = 4. An unmatched name leaves bX at 0, so neither branch changes a byte, but
    ''' the eight boxes are still rewritten below.
    ''' </summary>
    Public Sub ManipPairs(ByVal ControlName As String, ByVal OnOff As Boolean)
        Dim bX As Byte = 0
        Dim iByteIndex As Integer = 0

        Select Case ControlName
            Case "OutputBit0"
                bX = 1 : iByteIndex = 0
            Case "OutputBit1"
                bX = 4 : iByteIndex = 0
            Case "OutputBit2"
                bX = 16 : iByteIndex = 0
            Case "OutputBit3"
                bX = 64 : iByteIndex = 0

            Case "OutputBit4"
                bX = 1 : iByteIndex = 1
            Case "OutputBit5"
                bX = 4 : iByteIndex = 1
            Case "OutputBit6"
                bX = 16 : iByteIndex = 1
            Case "OutputBit7"
                bX = 64 : iByteIndex = 1

            Case "OutputBit8"
                bX = 1 : iByteIndex = 2
            Case "OutputBit9"
                bX = 4 : iByteIndex = 2
            Case "OutputBit10"
                bX = 16 : iByteIndex = 2
            Case "OutputBit11"
                bX = 64 : iByteIndex = 2

            Case "OutputBit12"
                bX = 1 : iByteIndex = 3
            Case "OutputBit13"
                bX = 4 : iByteIndex = 3
            Case "OutputBit14"
                bX = 16 : iByteIndex = 3
            Case "OutputBit15"
                bX = 64 : iByteIndex = 3

            Case "OutputBit16"
                bX = 1 : iByteIndex = 4
            Case "OutputBit17"
                bX = 4 : iByteIndex = 4
            Case "OutputBit18"
                bX = 16 : iByteIndex = 4
            Case "OutputBit19"
                bX = 64 : iByteIndex = 4

            Case "OutputBit20"
                bX = 1 : iByteIndex = 5
            Case "OutputBit21"
                bX = 4 : iByteIndex = 5
            Case "OutputBit22"
                bX = 16 : iByteIndex = 5
            Case "OutputBit23"
                bX = 64 : iByteIndex = 5

            Case "OutputBit24"
                bX = 1 : iByteIndex = 6
            Case "OutputBit25"
                bX = 4 : iByteIndex = 6
            Case "OutputBit26"
                bX = 16 : iByteIndex = 6
            Case "OutputBit27"
                bX = 64 : iByteIndex = 6

            Case "OutputBit28"
                bX = 1 : iByteIndex = 7
            Case "OutputBit29"
                bX = 4 : iByteIndex = 7
            Case "OutputBit30"
                bX = 16 : iByteIndex = 7
            Case "OutputBit31"
                bX = 64 : iByteIndex = 7

        End Select

        ' Setting and clearing touch only the chosen bit. Not bX on a Byte gives the complement
        ' within the byte, e.g. bX = 16 gives 239, which clears only bit 4.
        If OnOff Then   ' make it so by oring it with the byte specified
            PairOutputBytes(iByteIndex) = PairOutputBytes(iByteIndex) Or bX
        Else            ' make it not so by anding the specified bits with 0
            PairOutputBytes(iByteIndex) = PairOutputBytes(iByteIndex) And (Not bX)
        End If

        ' All eight boxes are replaced, including any track bar values shown there. OutMsgData is
        ' left untouched, so the next slider move puts its bytes back.
        numsD0.Value = PairOutputBytes(0)
        numsD1.Value = PairOutputBytes(1)
        numsD2.Value = PairOutputBytes(2)
        numsD3.Value = PairOutputBytes(3)
        numsD4.Value = PairOutputBytes(4)
        numsD5.Value = PairOutputBytes(5)
        numsD6.Value = PairOutputBytes(6)
        numsD7.Value = PairOutputBytes(7)

    End Sub

    ''' <summary>
    ''' One-shot send with the same ID and data reading as the timer path. It works whether or not
    ''' CheckBox19 is checked.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        'On-click transmit

        Dim sID(3) As Byte
        Dim sDATA(7) As Byte

        sID(0) = CByte(numsID0.Value)
        sID(1) = CByte(numsID1.Value)
        sID(2) = CByte(numsID2.Value)
        sID(3) = CByte(numsID3.Value)

        sDATA(0) = CByte(numsD0.Value)
        sDATA(1) = CByte(numsD1.Value)
        sDATA(2) = CByte(numsD2.Value)
        sDATA(3) = CByte(numsD3.Value)
        sDATA(4) = CByte(numsD4.Value)
        sDATA(5) = CByte(numsD5.Value)
        sDATA(6) = CByte(numsD6.Value)
        sDATA(7) = CByte(numsD7.Value)

        objHost.SendCAN(sID, sDATA, True, False, 8) ' bolIntervalMode:=True                            

    End Sub

    ''' <summary>
    ''' Each channel is encoded only if its button is green; otherwise both of its bytes are 0.
    ''' Example: TrackBar1 at 1000 gives OutMsgData(0) = 1000 \ 256 = 3 and OutMsgData(1) = 1000 Mod
    ''' 256 = 232. CByte overflows if a track bar value is negative or 65536 or more.
    ''' </summary>
    Sub UpdateDataBytes()

        If ChannelButton1.BackColor = Color.Green Then
            OutMsgData(1) = CByte(TrackBar1.Value Mod 256)
            OutMsgData(0) = CByte(TrackBar1.Value \ 256)
        Else
            OutMsgData(1) = 0 
            OutMsgData(0) = 0
        End If

        If ChannelButton2.BackColor = Color.Green Then
            OutMsgData(3) = CByte(TrackBar2.Value Mod 256)
            OutMsgData(2) = CByte(TrackBar2.Value \ 256)
        Else
            OutMsgData(3) = 0
            OutMsgData(2) = 0
        End If

        If ChannelButton3.BackColor = Color.Green Then
            OutMsgData(5) = CByte(TrackBar3.Value Mod 256)
            OutMsgData(4) = CByte(TrackBar3.Value \ 256)
        Else
            OutMsgData(5) = 0
            OutMsgData(4) = 0
        End If

        If ChannelButton4.BackColor = Color.Green Then
            OutMsgData(7) = CByte(TrackBar4.Value Mod 256)
            OutMsgData(6) = CByte(TrackBar4.Value \ 256)
        Else
            OutMsgData(7) = 0
            OutMsgData(6) = 0
        End If

        ' This replaces any checkbox bits shown in the boxes, but PairOutputBytes keeps its own
        ' state. The next checkbox click therefore writes those bytes back over all eight boxes.
        numsD0.Value = OutMsgData(0)
        numsD1.Value = OutMsgData(1)
        numsD2.Value = OutMsgData(2)
        numsD3.Value = OutMsgData(3)
        numsD4.Value = OutMsgData(4)
        numsD5.Value = OutMsgData(5)
        numsD6.Value = OutMsgData(6)
        numsD7.Value = OutMsgData(7)

        ' The labels show the raw slider value even when the channel is off and its bytes are 0.
        lblS1.Text = TrackBar1.Value.ToString
        lblS2.Text = TrackBar2.Value.ToString
        lblS3.Text = TrackBar3.Value.ToString
        lblS4.Text = TrackBar4.Value.ToString

    End Sub

    ''' <summary>
    ''' Any color other than red becomes red. Both branches call UpdateDataBytes because it reads
    ''' the new color to decide whether each channel is encoded.
    ''' </summary>
    Private Sub bX_Click(sender As Object, e As EventArgs) Handles ChannelButton1.Click, ChannelButton2.Click, ChannelButton3.Click, ChannelButton4.Click

        'This handles the 4 buttons that turn the output controls on and off

        Dim objThis As Button = CType(sender, Button)

        If objThis.BackColor = Color.Red Then
            objThis.BackColor = Color.Green
            UpdateDataBytes()
        Else
            objThis.BackColor = Color.Red
            UpdateDataBytes()
        End If

    End Sub

    ''' <summary>
    ''' Scroll is raised only by user movement of a slider, not by setting Value in code. That is
    ''' why the preset buttons below call UpdateDataBytes themselves.
    ''' </summary>
    Private Sub TrackBarX_Scroll(sender As Object, e As EventArgs) Handles TrackBar1.Scroll, TrackBar2.Scroll, TrackBar3.Scroll, TrackBar4.Scroll
        UpdateDataBytes()
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        'All Max

        TrackBar1.Value = TrackBar1.Maximum
        TrackBar2.Value = TrackBar2.Maximum
        TrackBar3.Value = TrackBar3.Maximum
        TrackBar4.Value = TrackBar4.Maximum

        UpdateDataBytes()

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        'All Half

        TrackBar1.Value = CInt(TrackBar1.Maximum / 2)
        TrackBar2.Value = CInt(TrackBar2.Maximum / 2)
        TrackBar3.Value = CInt(TrackBar3.Maximum / 2)
        TrackBar4.Value = CInt(TrackBar4.Maximum / 2)

        UpdateDataBytes()

    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        'All 1/4

        TrackBar1.Value = CInt(TrackBar1.Maximum / 4)
        TrackBar2.Value = CInt(TrackBar2.Maximum / 4)
        TrackBar3.Value = CInt(TrackBar3.Maximum / 4)
        TrackBar4.Value = CInt(TrackBar4.Maximum / 4)

        UpdateDataBytes()

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        'All off

        TrackBar1.Value = 0
        TrackBar2.Value = 0
        TrackBar3.Value = 0
        TrackBar4.Value = 0

        UpdateDataBytes()

    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        'All off

        ChannelButton1.BackColor = Color.Red
        ChannelButton2.BackColor = Color.Red
        ChannelButton3.BackColor = Color.Red
        ChannelButton4.BackColor = Color.Red

        UpdateDataBytes()

    End Sub

End Class

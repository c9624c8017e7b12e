''' <summary>
''' A calibration panel for one device on a CAN bus. Button handlers build fixed eight-byte
''' commands, and each command carries a four-byte header naming the device as destination and this
''' tool as source. A timer calls UpdateDiplay on every tick. UpdateDiplay scans cCanMessages for
''' replies from the device addressed to this tool, logs each new payload and hands it to
''' ProcessData. ProcessData only stores status flags, and UpdateDiplay copies them onto the
''' checkboxes on the next tick, so the screen shows the state the device reports rather than what
''' was clicked.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' MySourceAddress is this tool's own bus address, and DeviceSourceAddress follows
    ''' NumericUpDown1. The Boolean flags are written only by ProcessData, and SeenFeedback records
    ''' whether a nonzero load current arrived during the current calibration.
    ''' </summary>
    Dim DeviceSourceAddress As Byte, MySourceAddress As Byte = 209, IsCalibrationEnabled As Boolean = False, OutputsZeroing As Boolean = False, OutCalibrating As Boolean = False, CalibrationSaving As Boolean = False, CalOutput As Integer = 0, SeenFeedback As Boolean = False

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        UpdateDiplay()
    End Sub

    Sub PrintData(Data() As Byte, Incoming As Boolean) 'print data to the window
        Dim strData As String = ""
        For Each b As Byte In Data
            ' Each byte becomes two uppercase hex digits and a space, so 5 becomes "05 " and 171
            ' becomes "AB ".
            strData &= Hex(b).PadLeft(2, "0") & " "
        Next
        Dim strFrom As String = ""
        If Incoming = True Then
            strFrom = "FROM"
        Else
            strFrom = "TO"
        End If
        ' The "hh" format gives a 12-hour clock with no AM/PM marker.
        TextBox1.AppendText(Now.ToString("hh:mm:ss") & " - " & strFrom & " : " & vbTab & strData & vbCrLf)

    End Sub

    Public Sub UpdateDiplay()
        ' LastCAN persists across ticks and is shared by every reply type, so a payload is dropped
        ' only when it matches the one accepted just before it. Only elements 0 to 7 are compared.
        Static LastCAN(8) As Byte

        Dim Suffix As String = ""
        ' Mode 1 shows " L", mode 2 shows " H", and any other mode shows no suffix.
        Select Case numMode.Value
            Case 1
                Suffix = " L"
            Case 2
                Suffix = " H"
        End Select
        Button5.Text = "Calibrate " & CalOutput & Suffix
        If IsCalibrationEnabled = True Then
            CheckBox1.Checked = True
        Else
            CheckBox1.Checked = False
        End If

        If OutputsZeroing = True Then
            CheckBox3.Checked = True
        Else
            CheckBox3.Checked = False
        End If

        If OutCalibrating = True Then
            Label2.Font = New Font(Label2.Font, FontStyle.Bold)
        Else
            Label2.Font = New Font(Label2.Font, FontStyle.Regular)
        End If


        If CalibrationSaving = True Then
            CheckBox5.Checked = True
        Else
            CheckBox5.Checked = False
        End If

        ' Any exception is swallowed, which ends the scan for this tick; the next tick rescans the
        ' whole collection.
        Try
            For Each msg As JALLETOR.Interfaces.IPlugin.CAN_Message In cCanMessages
                ' ID(2) is matched against this tool's address and ID(3) against the device's,
                ' which mirrors the destination/source order used when sending.
                If msg.ID(1) = &HEF And msg.ID(2) = MySourceAddress And msg.ID(3) = DeviceSourceAddress Then
                    'check it's the command we're after
                    'check if the message is different to the last one
                    If Not (LastCAN(0) = msg.Data(0) And LastCAN(1) = msg.Data(1) And LastCAN(2) = msg.Data(2) And LastCAN(3) = msg.Data(3) And LastCAN(4) = msg.Data(4) And LastCAN(5) = msg.Data(5) And LastCAN(6) = msg.Data(6) And LastCAN(7) = msg.Data(7)) Then
                        'display new messages only
                        LastCAN(0) = msg.Data(0)
                        LastCAN(1) = msg.Data(1)
                        LastCAN(2) = msg.Data(2)
                        LastCAN(3) = msg.Data(3)
                        LastCAN(4) = msg.Data(4)
                        LastCAN(5) = msg.Data(5)
                        LastCAN(6) = msg.Data(6)
                        LastCAN(7) = msg.Data(7)
                        'decode...
                        ProcessData(msg.Data)
                        PrintData(msg.Data, True)
                    End If
                End If
            Next
        Catch ex As Exception

        End Try


    End Sub


    ''' <summary>
    ''' Every outgoing command is also echoed to the log marked "TO".
    ''' </summary>
    Private Sub SendCANMessage(address As Byte(), databytes() As Byte)
        objHost.SendCAN(address, databytes, True, False, 8)
        PrintData(databytes, False)
    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Timer1.Enabled = True
        ' The address is seeded from the control here because its ValueChanged handler only covers
        ' later changes.
        DeviceSourceAddress = NumericUpDown1.Value
    End Sub

    Private Sub Form1_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ClosePlugin()
    End Sub


    ''' <summary>
    ''' Byte 2 is &amp;HDF. &amp;HDF And &amp;H30 gives &amp;H10, the same bit pattern ProcessData
    ''' reads back as "EEPROM reset in progress".
    ''' </summary>
    Private Sub ResetEEPROM() 'reset the EEPROM
        Dim pgn(3) As Byte, data(7) As Byte
        pgn(0) = &H18
        pgn(1) = &HEF
        pgn(2) = DeviceSourceAddress
        pgn(3) = MySourceAddress

        data(0) = &HE0
        data(1) = &H55
        data(2) = &HDF
        data(3) = &HFF
        data(4) = &HFF
        data(5) = &HFF
        data(6) = &HFF
        data(7) = &HFF

        SendCANMessage(pgn, data)
    End Sub

    ''' <summary>
    ''' &amp;HFD And &amp;H3 is 1 and &amp;HFC And &amp;H3 is 0, matching the two-bit field
    ''' ProcessData tests in byte 3 of the &amp;HE0 reply.
    ''' </summary>
    Private Sub EnableCalibration(Enabled As Boolean) 'enable calibration mode
        Dim pgn(3) As Byte, data(7) As Byte
        pgn(0) = &H18
        pgn(1) = &HEF
        pgn(2) = DeviceSourceAddress
        pgn(3) = MySourceAddress

        data(0) = &HE0
        data(1) = &H55
        data(2) = &HFF
        If Enabled = True Then
            data(3) = &HFD
        Else
            data(3) = &HFC
        End If
        data(4) = &HFF
        data(5) = &HFF
        data(6) = &HFF
        data(7) = &HFF

        SendCANMessage(pgn, data)
    End Sub

    Sub ProcessData(Data() As Byte) 'update the GUI according to the data received
        ' Data(0) picks the reply group. Payloads starting with anything other than &HE0 or &HE4
        ' are logged but change no state.
        Select Case Data(0)
            Case &HE0
                If (Data(2) And &H30) = &H10 Then
                    CheckBox2.Checked = True ' the device is doing an eeprom reset
                Else
                    CheckBox2.Checked = False
                End If
                If (Data(3) And &H3) = &H1 Then
                    ' the device is in calibration mode
                    IsCalibrationEnabled = True
                Else
                    IsCalibrationEnabled = False
                End If
            Case &HE4
                If (Data(5) And &H3) = &H1 Then
                    OutputsZeroing = True
                Else
                    OutputsZeroing = False
                End If
                If (Data(5) And &HC) = &H4 Then
                    OutCalibrating = True
                    ' The current is little-endian. For example, Data(6)=&H2C and Data(7)=&H01
                    ' give 1*256+44 = 300.
                    Dim Loadcurrent As Integer = Data(7) * 256 + Data(6)
                    If Loadcurrent > 0 Then
                        SeenFeedback = True
                        Label2.Text = Loadcurrent
                    Else
                        Label2.Text = "NA"
                    End If
                Else
                    ' The index moves on only when calibration has just ended after a nonzero
                    ' reading, so each finished output steps it once, up to numID's maximum.
                    ' Setting numID also updates CalOutput through its ValueChanged handler.
                    If OutCalibrating = True AndAlso SeenFeedback Then
                        If CheckBox6.Checked AndAlso CalOutput < numID.Maximum Then
                            CalOutput += 1
                            numID.Value = CalOutput
                        End If
                        SeenFeedback = False
                    End If
                    ' Cleared on every &HE4 reply whose calibration field is not 01, whether or
                    ' not the index advanced.
                    OutCalibrating = False

                End If
                If (Data(5) And &H30) = &H10 Then
                    CalibrationSaving = True
                Else
                    CalibrationSaving = False
                End If


        End Select
    End Sub

    ''' <summary>
    ''' &amp;HDF And &amp;H30 gives &amp;H10, the pattern ProcessData treats as "calibration
    ''' saving". The other fields of byte 5 are left as ones.
    ''' </summary>
    Sub SaveCalibration()
        Dim pgn(3) As Byte, data(7) As Byte
        pgn(0) = &H18
        pgn(1) = &HEF

        pgn(2) = DeviceSourceAddress
        pgn(3) = MySourceAddress

        data(0) = &HE4
        data(1) = &HA1
        data(2) = 1
        data(3) = 0
        data(4) = 0
        data(5) = &HDF
        data(6) = &HFF
        data(7) = &HFF

        SendCANMessage(pgn, data)
    End Sub

    ''' <summary>
    ''' &amp;HFD And &amp;H3 gives 1, the pattern ProcessData treats as "outputs zeroing".
    ''' </summary>
    Sub ZeroOutputs()
        Dim pgn(3) As Byte, data(7) As Byte
        pgn(0) = &H18
        pgn(1) = &HEF

        pgn(2) = DeviceSourceAddress
        pgn(3) = MySourceAddress

        data(0) = &HE4
        data(1) = &HA1
        data(2) = 1
        data(3) = 0
        data(4) = 0
        data(5) = &HFD
        data(6) = &HFF
        data(7) = &HFF

        SendCANMessage(pgn, data)

    End Sub

    ''' <summary>
    ''' &amp;HF7 And &amp;HC gives 4, the "calibrating" pattern. TheOutput and Mode must fit in a
    ''' byte and LoadCurrent in 0 to 65535, or the Byte conversions throw an overflow.
    ''' </summary>
    Sub CalibrateOutput(TheOutput As Integer, Mode As Integer, LoadCurrent As Integer)
        Dim pgn(3) As Byte, data(7) As Byte
        pgn(0) = &H18
        pgn(1) = &HEF

        pgn(2) = DeviceSourceAddress
        pgn(3) = MySourceAddress

        data(0) = &HE4
        data(1) = &HA1
        data(2) = 1
        data(3) = TheOutput
        data(4) = Mode
        data(5) = &HF7
        ' LoadCurrent is split low byte first. For example, 300 gives data(6)=44 and data(7)=1.
        data(6) = LoadCurrent Mod 256
        data(7) = LoadCurrent \ 256

        SendCANMessage(pgn, data)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The toggle follows the last state the device reported. Before any reply arrives,
        ' IsCalibrationEnabled is False, so the first click sends enable.
        If IsCalibrationEnabled = True Then
            EnableCalibration(False)
        Else
            EnableCalibration(True)
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ResetEEPROM()
    End Sub


    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ZeroOutputs()
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        'asking to calibrate current output 
        Dim amps As Integer = Convert.ToInt32(numAmps.Value * 10)

        CalibrateOutput(CalOutput, Convert.ToInt32(numMode.Value), amps)
    End Sub

    Private Sub numID_ValueChanged(sender As Object, e As EventArgs) Handles numID.ValueChanged
        ' Because CalOutput follows numID, both manual edits and the automatic advance in
        ' ProcessData go through here.
        CalOutput = numID.Value
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        SaveCalibration()
    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        ' Low preset: mode 1 with the low current. Setting numID to 0 also resets CalOutput
        ' through its ValueChanged handler.
        numMode.Value = 1
        numAmps.Value = numAmpsLo.Value
        numID.Value = 0
    End Sub

    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        ' High preset, the counterpart of Button8, using mode 2 and the high current.
        numMode.Value = 2
        numAmps.Value = numAmpsHi.Value
        numID.Value = 0
    End Sub

    Private Sub NumericUpDown1_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown1.ValueChanged
        ' The new address applies to the next command sent and to the reply filter on the next
        ' tick.
        DeviceSourceAddress = NumericUpDown1.Value
    End Sub
End Class

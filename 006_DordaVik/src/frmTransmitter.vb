''' <summary>
''' Builds one outgoing message from four ID values, a length (numDLC) and up to eight data values,
''' and passes it on through the shared PluginCANBuffer globals. SendMessage is the only send path;
''' the Send button calls it, and Timer1_Tick calls it when repeat is checked. It waits until
''' PluginCANBufferFull is False, fills the ID and data buffers, then sets the flag again for
''' whatever consumes them. The form's settings can be saved to and loaded from a text file of
''' KEY=value lines, and FlipDataBytes keeps only the first numDLC data inputs enabled. FileName is
''' shared state: loading sets it, the timer shows it in the title, saving writes it as NAME and
''' offers it in the dialog.
''' </summary>
Public Class frmTransmitter
    ''' <summary>
    ''' Holds the full path chosen in the last load, and stays empty until a file is loaded.
    ''' </summary>
    Private FileName As String

    ''' <summary>
    ''' Nothing in this method clears PluginCANBufferFull, so it returns only after another part of
    ''' the program has done so.
    ''' </summary>
    Public Sub SendMessage()
        ' Send Packet
        While PluginCANBufferFull
            ' Wait for existing packet to be processed
        End While
        ' The ID is copied into positions 0 to 3 in the same order as the four ID inputs.
        PluginCANBufferID(0) = numsID0.Value
        PluginCANBufferID(1) = numsID1.Value
        PluginCANBufferID(2) = numsID2.Value
        PluginCANBufferID(3) = numsID3.Value

        ' All eight data positions are filled, including those whose inputs FlipDataBytes has
        ' disabled; the next ReDim trims the array.
        ReDim PluginCANBufferData(7)
        PluginCANBufferData(0) = numsD0.Value
        PluginCANBufferData(1) = numsD1.Value
        PluginCANBufferData(2) = numsD2.Value
        PluginCANBufferData(3) = numsD3.Value
        PluginCANBufferData(4) = numsD4.Value
        PluginCANBufferData(5) = numsD5.Value
        PluginCANBufferData(6) = numsD6.Value
        PluginCANBufferData(7) = numsD7.Value
        ' Keeps indices 0 through numDLC.Value. With DLC 3, elements 0 to 3 survive and 4 to 7 are
        ' dropped.
        ReDim Preserve PluginCANBufferData(numDLC.Value)

        ' The flag is set only after both buffers are complete, so a reader that waits for it
        ' never sees a half-filled message.
        PluginCANBufferFull = True
    End Sub

    Private Sub bSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bSend.Click
        SendMessage()
    End Sub

    ''' <summary>
    ''' Runs on every tick once the form has loaded, so the title follows FileName after each load.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Me.Text = "CAN Transmitter " & FileName
        ' Static keeps the count between ticks. Unchecking repeat does not reset it, so when
        ' repeat is rechecked the count resumes where it stopped.
        Static RepeatTicks As Integer

        If cbRepeat.Checked Then
            RepeatTicks += 1
            ' numTime counts timer ticks. With numTime 5 a message goes out on every fifth tick,
            ' and with 0 or 1 on every tick, because the test is >=.
            If RepeatTicks >= numTime.Value Then
                RepeatTicks = 0
                SendMessage()
            End If
        End If

    End Sub

    Private Sub frmTransmitter_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The title refresh and the repeat sending both depend on this timer, so neither runs
        ' before the form has loaded.
        Timer1.Enabled = True
    End Sub

    Private Sub bSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Writes one KEY=value line per setting, using the same keys that ImportXmitFileByPrompt
    ''' reads. A file already at that path is overwritten.
    ''' </summary>
    Sub SaveXmitFileByPrompt(path As String)

        Dim file As System.IO.StreamWriter
        file = New System.IO.StreamWriter(path)
        ' FileName is the full path of the last load, or empty if nothing has been loaded.
        file.WriteLine("NAME=" & FileName)
        file.WriteLine("ID0=" & numsID0.Value)
        file.WriteLine("ID1=" & numsID1.Value)
        file.WriteLine("ID2=" & numsID2.Value)
        file.WriteLine("ID3=" & numsID3.Value)
        file.WriteLine("DLC=" & numDLC.Value)
        file.WriteLine("D0=" & numsD0.Value)
        file.WriteLine("D1=" & numsD1.Value)
        file.WriteLine("D2=" & numsD2.Value)
        file.WriteLine("D3=" & numsD3.Value)
        file.WriteLine("D4=" & numsD4.Value)
        file.WriteLine("D5=" & numsD5.Value)
        file.WriteLine("D6=" & numsD6.Value)
        file.WriteLine("D7=" & numsD7.Value)
        ' Repeat is stored as the number 1 or 0.
        If cbRepeat.Checked Then
            file.WriteLine("REPEAT=1")
        Else
            file.WriteLine("REPEAT=0")
        End If
        file.WriteLine("TIME=" & numTime.Value)
        file.Close()

    End Sub

    Sub ImportXmitFileByPrompt(path As String)
        Dim strLine As String = ""

        Console.WriteLine("path: " & path)
        ' If the file is missing, the path is shown in a message box and no control changes.
        If Not System.IO.File.Exists(path) Then
            MsgBox(path)
            Exit Sub
        End If
        Dim sr As System.IO.StreamReader = System.IO.File.OpenText(path)
        Do While sr.Peek() <> -1
            strLine = Trim(sr.ReadLine())
            ' Skips lines that begin with // and lines shorter than three characters, so "D0" is
            ' skipped and "D0=5" is read.
            If Not strLine.StartsWith("//") And strLine.Length >= 3 Then
                Dim s() As String = Split(strLine, "=")
                ' Verify that value contains two items (name = value)
                If (s.GetUpperBound(0) = 1) Then
                    ' Upper-casing both sides makes the key match case-insensitive, so "dlc=4" is
                    ' read.
                    Select Case UCase(s(0))
                        Case UCase("DLC")
                            ' Non-numeric values are skipped. A numeric value outside the
                            ' control's Minimum to Maximum range makes the NumericUpDown Value
                            ' setter throw ArgumentOutOfRangeException.
                            If (IsNumeric(s(1))) Then
                                numDLC.Value = s(1)
                                ' Called here as well as from ValueChanged, which does not fire
                                ' when the loaded DLC equals the current value, so the data inputs
                                ' always match the loaded length.
                                FlipDataBytes(numDLC.Value)
                            End If
                        Case UCase("TIME")
                            If (IsNumeric(s(1))) Then
                                numTime.Value = s(1)
                            End If
                        Case UCase("REPEAT")
                            cbRepeat.Checked = False
                        Case UCase("NAME")
                            Me.Text = s(1)
                        Case UCase("ID0")
                            If (IsNumeric(s(1))) Then
                                numsID0.Value = s(1)
                            End If
                        Case UCase("ID1")
                            If (IsNumeric(s(1))) Then
                                numsID1.Value = s(1)
                            End If
                        Case UCase("ID2")
                            If (IsNumeric(s(1))) Then
                                numsID2.Value = s(1)
                            End If
                        Case UCase("ID3")
                            If (IsNumeric(s(1))) Then
                                numsID3.Value = s(1)
                            End If
                        Case UCase("D0")
                            If (IsNumeric(s(1))) Then
                                numsD0.Value = s(1)
                            End If
                        Case UCase("D1")
                            If (IsNumeric(s(1))) Then
                                numsD1.Value = s(1)
                            End If
                        Case UCase("D2")
                            If (IsNumeric(s(1))) Then
                                numsD2.Value = s(1)
                            End If
                        Case UCase("D3")
                            If (IsNumeric(s(1))) Then
                                numsD3.Value = s(1)
                            End If
                        Case UCase("D4")
                            If (IsNumeric(s(1))) Then
                                numsD4.Value = s(1)
                            End If
                        Case UCase("D5")
                            If (IsNumeric(s(1))) Then
                                numsD5.Value = s(1)
                            End If
                        Case UCase("D6")
                            If (IsNumeric(s(1))) Then
                                numsD6.Value = s(1)
                            End If
                        Case UCase("D7")
                            If (IsNumeric(s(1))) Then
                                numsD7.Value = s(1)
                            End If
                    End Select
                Else
                    ' Lines that pass the length and comment test but are not a single name=value
                    ' pair are only written to the console.
                    Console.WriteLine("Invalid: " & strLine)
                End If
            End If
        Loop
        sr.Close()
    End Sub

    Private Sub numDLC_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numDLC.ValueChanged
        FlipDataBytes(numDLC.Value)
    End Sub

    ''' <summary>
    ''' Enables inputs D0 up to D(value-1) and disables the rest. For value 3, D0 to D2 are enabled
    ''' and D3 to D7 disabled. A value outside 0 to 8 matches no case and leaves every input as it
    ''' was.
    ''' </summary>
    Sub FlipDataBytes(value As Integer)
        Select Case value
            Case 0
                numsD0.Enabled = False
                numsD1.Enabled = False
                numsD2.Enabled = False
                numsD3.Enabled = False
                numsD4.Enabled = False
                numsD5.Enabled = False
                numsD6.Enabled = False
                numsD7.Enabled = False
            Case 1
                numsD0.Enabled = True
                numsD1.Enabled = False
                numsD2.Enabled = False
                numsD3.Enabled = False
                numsD4.Enabled = False
                numsD5.Enabled = False
                numsD6.Enabled = False
                numsD7.Enabled = False
            Case 2
                numsD0.Enabled = True
                numsD1.Enabled = True
                numsD2.Enabled = False
                numsD3.Enabled = False
                numsD4.Enabled = False
                numsD5.Enabled = False
                numsD6.Enabled = False
                numsD7.Enabled = False
            Case 3
                numsD0.Enabled = True
                numsD1.Enabled = True
                numsD2.Enabled = True
                numsD3.Enabled = False
                numsD4.Enabled = False
                numsD5.Enabled = False
                numsD6.Enabled = False
                numsD7.Enabled = False
            Case 4
                numsD0.Enabled = True
                numsD1.Enabled = True
                numsD2.Enabled = True
                numsD3.Enabled = True
                numsD4.Enabled = False
                numsD5.Enabled = False
                numsD6.Enabled = False
                numsD7.Enabled = False
            Case 5
                numsD0.Enabled = True
                numsD1.Enabled = True
                numsD2.Enabled = True
                numsD3.Enabled = True
                numsD4.Enabled = True
                numsD5.Enabled = False
                numsD6.Enabled = False
                numsD7.Enabled = False
            Case 6
                numsD0.Enabled = True
                numsD1.Enabled = True
                numsD2.Enabled = True
                numsD3.Enabled = True
                numsD4.Enabled = True
                numsD5.Enabled = True
                numsD6.Enabled = False
                numsD7.Enabled = False
            Case 7
                numsD0.Enabled = True
                numsD1.Enabled = True
                numsD2.Enabled = True
                numsD3.Enabled = True
                numsD4.Enabled = True
                numsD5.Enabled = True
                numsD6.Enabled = True
                numsD7.Enabled = False
            Case 8
                numsD0.Enabled = True
                numsD1.Enabled = True
                numsD2.Enabled = True
                numsD3.Enabled = True
                numsD4.Enabled = True
                numsD5.Enabled = True
                numsD6.Enabled = True
                numsD7.Enabled = True
        End Select

    End Sub

    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click
        SaveFileDialog1.FileName = ""
        SaveFileDialog1.DefaultExt = "*.txt"
        SaveFileDialog1.Filter = "Text (*.txt)|*.txt"
        SaveFileDialog1.FilterIndex = 1
        SaveFileDialog1.RestoreDirectory = True
        ' Replaces the empty name set above with the last loaded path, so saving suggests
        ' overwriting the file that was loaded.
        SaveFileDialog1.FileName = FileName
        ' The file is written only when the user confirms with OK.
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            SaveXmitFileByPrompt(SaveFileDialog1.FileName)
        End If
    End Sub

    Private Sub LoadToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadToolStripMenuItem.Click
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.DefaultExt = "*.txt"
        OpenFileDialog1.Filter = "Text (*.txt)|*.txt"
        OpenFileDialog1.FilterIndex = 1
        OpenFileDialog1.RestoreDirectory = True
        OpenFileDialog1.Multiselect = False
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' FileName is updated before the import runs, so it changes even when the file's lines
            ' set nothing.
            FileName = OpenFileDialog1.FileName
            ' Repeat is cleared before the import, so a loaded message does not go on being sent
            ' until the user checks repeat again.
            cbRepeat.Checked = False
            ImportXmitFileByPrompt(OpenFileDialog1.FileName)
        End If

    End Sub


End Class

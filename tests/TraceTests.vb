Imports DordaVik
Imports JALLETOR.Interfaces
Imports Xunit

Public Class TraceTests
    Private Shared Sub Send(ByVal ID() As Byte, ByVal ParamArray Data() As Byte)
        ' Pads the data to eight bytes with zeros, so every frame sent here has length 8.
        ReDim Preserve Data(7)
        Call New clsHost().SendCAN(ID, Data, True, False)
    End Sub

    <Fact>
    Public Sub RawCanRxListsEachIdentifierInHexOrDecimalAndCopiesTheId()
        Dim Plugin As IPlugin = OpenPlugin("RAW CAN RX")
        Try
            Dim Form As JALLETOR_RAW_CAN_RX.Form1 = JALLETOR_RAW_CAN_RX.Module1.frmPlugin
            ' The Time column fits a frame that came a minute after the one before.
            Using g As Graphics = Form.ListView1.CreateGraphics
                Assert.True(Form.ListView1.Columns(11).Width >= g.MeasureString("65535", Form.ListView1.Font).Width)
            End Using
            cCanMessages.Clear()
            ' The first two frames share one ID, so they fill one row. That row's count becomes 2
            ' and its bytes show the later frame, with 11 as 0B.
            Send(New Byte() {&H18, &HEF, 1, 2}, 10, 255)
            Send(New Byte() {&H18, &HEF, 1, 2}, 11, 255)
            Send(New Byte() {0, 0, 0, 5}, 1)
            Assert.True(PumpUntil(Function() Form.ListView1.Items.Count = 2 AndAlso Form.ListView1.Items(0).SubItems(12).Text = "2"))
            Dim Row As ListViewItem = Form.ListView1.Items(0)
            Assert.Equal("18EF0102", Row.Text)
            Assert.Equal("0B", Row.SubItems(3).Text)
            Assert.Equal("FF", Row.SubItems(4).Text)
            ' IDs are padded to eight hex digits, so ID 5 shows as 00000005.
            Assert.Equal("00000005", Form.ListView1.Items(1).Text)

            ' ToolStripButton2 empties the list, and rows added after it show the ID and bytes in
            ' decimal: &H18EF0102 as its decimal text and 12 as "12".
            Form.ToolStripButton2.PerformClick()
            Assert.Equal(0, Form.ListView1.Items.Count)
            Send(New Byte() {&H18, &HEF, 1, 2}, 12, 255)
            Assert.True(PumpUntil(Function() Form.ListView1.Items.Count = 1))
            Assert.Equal(CStr(&H18EF0102), Form.ListView1.Items(0).Text)
            Assert.Equal("12", Form.ListView1.Items(0).SubItems(3).Text)

            ' Pressing it a second time empties the list again before the frame that is copied.
            Form.ToolStripButton2.PerformClick()
            Send(New Byte() {&H18, &HEF, 1, 2}, 12)
            Assert.True(PumpUntil(Function() Form.ListView1.Items.Count = 1))
            Form.ListView1.Items(0).Selected = True
            Form.CopyForFilterToolStripMenuItem.PerformClick()
            ' The copied text is the selected row's ID in eight hex digits.
            Assert.Equal("18EF0102", Clipboard.GetText)
        Finally
            Plugin.Close()
        End Try
    End Sub

    <Fact>
    Public Sub TracerAddsRowsForFilteredFramesAndExportsThem()
        Dim Plugin As IPlugin = OpenPlugin("Message Tracer")
        Try
            Dim Form As TELRORIO.Form1 = TELRORIO.Module1.frmPlugin
            cCanMessages.Clear()
            Form.ToolStripButton4.PerformClick()
            ' ToolStripButton4 opens the filter window, which is then found among the open forms.
            Dim Filters As TELRORIO.Form2 = Application.OpenForms.OfType(Of TELRORIO.Form2).First
            ' Filter row 0 gets hex text in VB form and so matches IDs starting 18 EF. Row 4 gets
            ' decimal 12, 240 and 4, which is 0C F0 04 in hex, plus the label and the colour.
            Filters.txtID0_0.Text = "&h18"
            Filters.txtID1_0.Text = "&hEF"
            Filters.txtID0_4.Text = "12"
            Filters.txtID1_4.Text = "240"
            Filters.txtID2_4.Text = "4"
            Filters.lblT5.Text = "Engine"
            Filters.lblT5.BackColor = Color.Khaki
            Filters.Button1.PerformClick()
            Filters.Close()
            ' Reopened after Apply, the window shows the applied rows, so applying again keeps row 5.
            Form.ToolStripButton4.PerformClick()
            Filters = Application.OpenForms.OfType(Of TELRORIO.Form2).First
            Filters.Button1.PerformClick()
            Filters.Close()
            ' ToolStripButton5 is pressed before any frame is sent.
            Form.ToolStripButton5.PerformClick()

            ' Of these four frames, the two starting 18 EF match row 0 and 0C F0 04 17 matches row
            ' 4. 0C FF 00 00 matches neither.
            Send(New Byte() {&H18, &HEF, 1, 2}, 1, 2, 3)
            Send(New Byte() {&HC, &HFF, 0, 0}, 4)
            Send(New Byte() {&H18, &HEF, 7, 9}, 5)
            Send(New Byte() {&HC, &HF0, 4, &H17}, 6)
            Assert.True(PumpUntil(Function() Form.ListView1.Items.Count = 3))
            ' One more pump confirms that no further row arrives.
            Application.DoEvents()
            Assert.Equal(3, Form.ListView1.Items.Count)
            Dim Engine As ListViewItem = Form.ListView1.Items(2)
            Assert.Equal("0CF00417", Engine.Text)
            Assert.Equal("Engine", Engine.SubItems(1).Text)
            Assert.Equal(Color.Khaki.ToArgb, Engine.BackColor.ToArgb)
            Dim Row As ListViewItem = Form.ListView1.Items(0)
            Assert.Equal("18EF0102", Row.Text)
            ' Rows matched by filter row 0 carry the text "1" and the colour RGB 230, 25, 75.
            Assert.Equal("1", Row.SubItems(1).Text)
            Assert.Equal(Color.FromArgb(230, 25, 75).ToArgb, Row.BackColor.ToArgb)
            Assert.Equal("18EF0709", Form.ListView1.Items(1).Text)

            Dim Path As String = IO.Path.Combine(IO.Path.GetTempPath, Guid.NewGuid.ToString & ".txt")
            ' AnswerFileDialog gives Path to the file dialog that Export opens.
            AnswerFileDialog(Path, Sub() Form.ExportToolStripMenuItem.PerformClick())
            Dim Lines() As String = IO.File.ReadAllLines(Path)
            IO.File.Delete(Path)
            ' The file has one line more than the three rows. Lines(1) holds the first frame as
            ' quoted fields: ID, label, length 8 and the bytes in hex.
            Assert.Equal(4, Lines.Length)
            Assert.StartsWith("""18EF0102"",""1"",""8"",""01"",""02"",""03"",""00"",", Lines(1))
        Finally
            Plugin.Close()
        End Try
    End Sub
End Class

' Shows incoming CAN messages in ListView1, keeping only those that match one of eight filter
' slots held in the per-position arrays ID0 to ID3. UpdateDiplay is the entry point. When capture
' has been started with the Start/Stop button, it tests each frame against every slot and passes
' each match to AddItemToList, which builds a row using that slot's name and color. ListView1 and
' cListViewItems are filled together, and the clear and radix buttons empty both of them along
' with the host buffer. The remaining handlers set the font and column widths, open a second form,
' and export or copy the rows.
Imports JALLETOR.Interfaces

Public Class Form1
    Private savedHoverIndex As Integer

    Private HaltUpdate As Boolean

    ''' <summary>
    ''' Builds a row only when the message's Count differs from LastCount, then records the new
    ''' count. Returns the new row's index in ListView1, or -1 when there was no new event. The
    ''' index argument selects the filter slot whose name and color are used.
    ''' </summary>
    Private Function AddItemToList(ByVal CAN_MSG As JALLETOR.Interfaces.IPlugin.CAN_Message, ByVal index As Integer) As Integer
        Dim ListIndex As Integer = -1
        Dim item As ListViewItem
        Dim itemIndex As Integer = 0

        With CAN_MSG

            ' Check for new CAN message event
            If (CAN_MSG.LastCount <> CAN_MSG.Count) Then

                ' Update Event Count
                CAN_MSG.LastCount = CAN_MSG.Count

                ' Setup new List View Item
                item = New System.Windows.Forms.ListViewItem()
                ' The row's Tag holds the local time at which the row was created.
                item.Tag = Now()

                ' Color comes from the matching slot, so a message that passes two slots appears
                ' twice in two colors.
                item.BackColor = TraceColors(index)

                ' Add the message event to the CAN MSG item subtext item
                item.SubItems.Add(FilterNames(index))

                ' Add the DLC to the CAN MSG item subtext 2 item
                item.SubItems.Add(CAN_MSG.DL.ToString())

                itemIndex = 0
                ' The button text is the mode in effect. With "Hex", the tag is shown as 8 hex
                ' digits (291 becomes 00000123) and each byte as 2 digits; otherwise values are
                ' shown in decimal.
                If (ToolStripButton2.Text = "Hex") Then
                    ' Add each CAN Data  byte to the CAN MSG item subtext 3-10 item

                    item.Text = Hex(CAN_MSG.Tag).PadLeft(8, "0")

                    ' Exactly eight byte columns are always added so that the later columns line
                    ' up. Positions at or beyond DL stay blank; for example, DL of 3 fills three
                    ' columns and leaves five empty.
                    While itemIndex < 8
                        If itemIndex < CAN_MSG.DL Then
                            item.SubItems.Add(Hex(CAN_MSG.Data(itemIndex)).PadLeft(2, "0"))
                        Else
                            item.SubItems.Add("")
                        End If
                        itemIndex += 1
                    End While
                Else
                    ' Add each CAN Data  byte to the CAN MSG item subtext 3-10 item

                    item.Text = CAN_MSG.Tag

                    While itemIndex < 8
                        If itemIndex < CAN_MSG.DL Then
                            item.SubItems.Add(CAN_MSG.Data(itemIndex))
                        Else
                            item.SubItems.Add("")
                        End If
                        itemIndex += 1
                    End While
                End If


                ' Static keeps the last tick count across calls, shared by every message and slot.
                ' The first row gets 0, and when TickCount has not moved past the stored value,
                ' delta stays 0 and state is left unchanged.
                Static state As Integer = 0
                Dim current As Integer = System.Environment.TickCount
                Dim delta As Integer = 0
                If (current > state) Then
                    If (Not state = 0) Then
                        delta = current - state
                    Else
                        delta = 0
                    End If
                    state = current
                End If
                ' VB's / operator is floating division, so 1500 ms shows as 1.5.
                item.SubItems.Add(delta / 1000)

                ' Add the Count of CAN MSGs to the CAN MSG item subtext 3 item
                item.SubItems.Add(CAN_MSG.Count.ToString())

                ' Add current time to the CAN MSG event in the CAN MSG item subtext 4 item
                item.SubItems.Add(DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss.fff"))
                item.UseItemStyleForSubItems = True

                ' Add the CAN MSG item to the ListView Window
                ListView1.Items.Add(item)
                If (ToolStripButton6.Checked = True) Then
                    item.EnsureVisible()
                End If
                ' The view is capped at 150 rows by dropping the oldest row after each add;
                ' cListViewItems is not trimmed here.
                If (ListView1.Items.Count > 150) Then
                    ListView1.Items.RemoveAt(0)
                End If
                ListView1.Update()
                cListViewItems.Add(item, CAN_MSG.Tag)

                ' set lastItem to the ListIndex variable
                ListIndex = item.Index
            End If
            ' Return the ListIndex variable
            Return ListIndex

        End With
    End Function

    ' Write out CAN frame to ListView Window
    Public Sub UpdateDiplay(ByVal can As JALLETOR.Interfaces.IPlugin.CAN_Message)
        ' Any exception ends processing of this frame without a message.
        Try
            Dim i As Integer = 0
            Dim ok0(8) As Boolean
            Dim ok1(8) As Boolean
            Dim ok2(8) As Boolean
            Dim ok3(8) As Boolean

            ' Frames are ignored while stopped.
            If Not CANEnabled Then
                Exit Sub
            End If

            ' Slot i is tested against can.ID positions 0 to 3. A slot value of 256 or more is a
            ' wildcard for that position, and any smaller value must match exactly. For example,
            ' with ID0 = 24 and the other three set to 300, only frames whose can.ID(0) is 24
            ' pass.
            Do

                ok0(i) = True
                ok1(i) = True
                ok2(i) = True
                ok3(i) = True

                If (ID0(i) < 256) Then
                    If (can.ID(0) <> ID0(i)) Then
                        ok0(i) = False
                    End If
                End If


                If (ID1(i) < 256) Then
                    If (can.ID(1) <> ID1(i)) Then
                        ok1(i) = False
                    End If
                End If

                If (ID2(i) < 256) Then
                    If (can.ID(2) <> ID2(i)) Then
                        ok2(i) = False
                    End If
                End If

                If (ID3(i) < 256) Then
                    If (can.ID(3) <> ID3(i)) Then
                        ok3(i) = False
                    End If
                End If

                ' A slot whose four values are all above 255 is treated as unused and matches
                ' nothing, instead of matching everything.
                If ((ID0(i) > 255) And (ID1(i) > 255) And (ID2(i) > 255) And (ID3(i) > 255)) Then
                    ' If all ID are all greater then 255 then we do not have a valid filter set
                    ok0(i) = False
                    ok1(i) = False
                    ok2(i) = False
                    ok3(i) = False
                End If

                If Not ok0(i) Or Not ok1(i) Or Not ok2(i) Or Not ok3(i) Then
                    GoTo SkipDisplay
                End If

                ' A frame that matches several slots is passed once for each of them.
                AddItemToList(can, i)
SkipDisplay:
                i += 1
            Loop While i < MAX_FILTERS

        Catch ex As Exception
        End Try
    End Sub

    Private Sub Form1_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        ' Close Plugin
        ClosePlugin()
    End Sub


    ''' <summary>
    ''' The host buffer, the row collection and the view are cleared together so that they stay in
    ''' step. HaltUpdate is raised only while the clearing runs.
    ''' </summary>
    Private Sub ToolStripButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click

        ' Halt Updates
        HaltUpdate = True

        ' Clear Host Buffer Data
        objHost.ClearMessages()

        ' Clear ListView Items in Memory
        cListViewItems.Clear()

        ' Clear ListView
        ListView1.Items.Clear()

        ' Enable Updates
        HaltUpdate = False

    End Sub


    ' Toggle ID between decimal and hex
    Private Sub ToolStripButton2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click

        ' Clear ListView Items
        ListView1.Items.Clear()

        ' Clear ListView Items
        cListViewItems.Clear()

        ' Clear Host Buffer
        objHost.ClearMessages()

        ' Existing rows were discarded above because each row's text is formatted once, when it is
        ' created, and would keep the old radix.
        If (ToolStripButton2.Text = "Decimal") Then
            ToolStripButton2.Text = "Hex"
        Else
            ToolStripButton2.Text = "Decimal"
        End If
    End Sub


    Private Sub ToolStripButton3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click

        ' Set Font for ListView Window
        Try
            ' The dialog starts from the list's current font and color; setFont reads the chosen
            ' values back from FontDialog1.
            With FontDialog1
                .Font = ListView1.Font
                .Color = ListView1.ForeColor

                ' Show Dialog
                If (.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                    setFont()
                End If
            End With
            Exit Sub

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub


    Private Sub setFont()
        Try

            ' Set Font Dialog
            With FontDialog1


                ' Set Font for ListView
                ListView1.Font = .Font

                ' Column widths are recomputed so the sample text still fits in the new font.
                ResizeListview(ListView1.Font)

                ' Color is applied only when the dialog's ShowColor option is on.
                If (.ShowColor) Then
                    ' Set Font Color for ListView
                    ListView1.ForeColor = .Color
                End If

                ' Clean Up
            End With

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Measures with a Graphics object created from ListView1, so results match that control; Using
    ''' disposes it after each call.
    ''' </summary>
    Private Function measure_string(ByVal in_text As String, ByVal Font As Font) As Drawing.SizeF
        Using g As Graphics = Me.ListView1.CreateGraphics
            Return g.MeasureString(in_text, Font)
        End Using
    End Function


    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Resize ListView
        ResizeListview(ListView1.Font)
    End Sub

    ''' <summary>
    ''' Sizes each of the 14 columns to the measured width of a sample string in font F, with a
    ''' trailing X for slack; the float width is converted to Integer on assignment. ListView1 must
    ''' have at least 14 columns.
    ''' </summary>
    Public Sub ResizeListview(ByVal F As Font)
        Me.ListView1.Columns(0).Width = measure_string("FFFFFFFFX", F).Width
        Me.ListView1.Columns(1).Width = measure_string("NameXXXXX", F).Width
        Me.ListView1.Columns(2).Width = measure_string("DLCX", F).Width
        Me.ListView1.Columns(3).Width = measure_string("255X", F).Width
        Me.ListView1.Columns(4).Width = measure_string("255X", F).Width
        Me.ListView1.Columns(5).Width = measure_string("255X", F).Width
        Me.ListView1.Columns(6).Width = measure_string("255X", F).Width
        Me.ListView1.Columns(7).Width = measure_string("255X", F).Width
        Me.ListView1.Columns(8).Width = measure_string("255X", F).Width
        Me.ListView1.Columns(9).Width = measure_string("255X", F).Width
        Me.ListView1.Columns(10).Width = measure_string("255X", F).Width
        Me.ListView1.Columns(11).Width = measure_string("1000000X", F).Width
        Me.ListView1.Columns(12).Width = measure_string("1000000X", F).Width
        Me.ListView1.Columns(13).Width = measure_string("yyyy-MM-dd HH:mm:ss.fff", F).Width
    End Sub

    Private Sub ToolStripTextBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub


    Private Sub ToolStripButton4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click
        ' Opens Form2 at this form's position, owned by this form. The button is then disabled, so
        ' no second copy can be opened from here.
        Dim f2 As New Form2
        f2.Location = Me.Location
        f2.Owner = Me
        f2.Show()
        ToolStripButton4.Enabled = False

    End Sub


    Private Sub ToolStripLabel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub

    Private CANEnabled As Boolean = False
    Public FilterSaved As Boolean = False

    ''' <summary>
    ''' UpdateDiplay visits slots 0 through MAX_FILTERS - 1.
    ''' </summary>
    Private Const MAX_FILTERS As Integer = 8

    ''' <summary>
    ''' Per-slot match values for can.ID positions 0 to 3. A value of 256 or more is a wildcard, and
    ''' all four above 255 disables the slot.
    ''' </summary>
    Public ID0(MAX_FILTERS) As Integer
    Public ID1(MAX_FILTERS) As Integer
    Public ID2(MAX_FILTERS) As Integer
    Public ID3(MAX_FILTERS) As Integer
    Public FilterNames(MAX_FILTERS) As String
    Public TraceColors(MAX_FILTERS) As Color

    ''' <summary>
    ''' Toggles CANEnabled, which UpdateDiplay checks before filtering. The label shows the action
    ''' the next click will take.
    ''' </summary>
    Private Sub ToolStripButton5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click

        If (CANEnabled = False) Then
            CANEnabled = True
            ToolStripButton5.Text = "Stop"
        Else
            CANEnabled = False
            ToolStripButton5.Text = "Start"
        End If
        ToolStripButton5.Checked = CANEnabled
    End Sub


    Private Sub ExportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportToolStripMenuItem.Click
        Try
            Dim writer As System.IO.StreamWriter
            Dim FileName As String = Nothing
            Dim dlgSave As New SaveFileDialog
            dlgSave.InitialDirectory = "c:\"
            dlgSave.Filter = "txt files (*.txt)|*.txt|All files (*.*)|*.*"
            ' Index 2 selects the All files entry.
            dlgSave.FilterIndex = 2
            dlgSave.RestoreDirectory = True

            ' On cancel no file is written.
            If dlgSave.ShowDialog() = Windows.Forms.DialogResult.OK Then
                FileName = dlgSave.FileName
            Else
                Return
            End If
            writer = New System.IO.StreamWriter(FileName)

            ' Write out headings
            For i As Integer = 0 To ListView1.Columns.Count - 1
                ' Each field is quoted with embedded quotes doubled and followed by a comma,
                ' including the last one; for example, 12"3 becomes "12""3",.
                writer.Write("""" & ListView1.Columns(i).Text.Replace("""", """""") & """,")
            Next
            writer.WriteLine()

            'write out rows
            For i As Integer = 0 To ListView1.Items.Count - 1
                For j As Integer = 0 To ListView1.Columns.Count - 1
                    writer.Write("""" & ListView1.Items(i).SubItems(j).Text.Replace("""", """""") & """,")
                Next
                writer.WriteLine()
            Next

            writer.Close()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub


    Private Sub ToolStripButton6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton6.Click
        ' Checked state controls whether AddItemToList scrolls each new row into view.
        ToolStripButton6.Checked = Not (ToolStripButton6.Checked)
    End Sub


    ''' <summary>
    ''' Copies the headings and all rows as space-separated text, one line per row.
    ''' </summary>
    Private Sub CopyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem.Click
        Try

            Dim I, j As Integer
            Dim s As String = ""

            ' Do Heading
            For I = 0 To ListView1.Columns.Count - 1
                s = s & ListView1.Columns(I).Text & " "
            Next I
            s = s & vbNewLine
            For I = 0 To ListView1.Items.Count - 1
                For j = 0 To ListView1.Columns.Count - 1
                    s = s & ListView1.Items(I).SubItems(j).Text & " "
                Next
                s = s & vbNewLine
            Next I

            Clipboard.SetText(s)

        Catch ex As Exception
        End Try
    End Sub

    Private Sub CopyPGNDataToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyPGNDataToolStripMenuItem.Click
        Try

            Dim I, j As Integer
            Dim s As String = ""

            ' Do Heading
            For I = 0 To ListView1.Columns.Count - 1
                s = s & ListView1.Columns(I).Text & " "
            Next I
            s = s & vbNewLine
            For I = 0 To ListView1.Items.Count - 1
                ' Rows 0 and 1 are left out; copying starts from the third row.
                If (I > 1) Then
                    For j = 0 To ListView1.Columns.Count - 1

                        s = s & ListView1.Items(I).SubItems(j).Text & " "
                    Next
                    s = s & vbNewLine
                End If
            Next I

            Clipboard.SetText(s)

        Catch ex As Exception
        End Try
    End Sub
End Class

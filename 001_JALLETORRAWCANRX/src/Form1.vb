' Shows received CAN messages in a ListView with one row per message tag, refreshed by a timer.
' Each tick, UpdateDiplay walks cCanMessages; AddItemToList creates a row for any tag not yet in
' the tag-keyed cListViewItems lookup and returns its index, which is stored on the message. Later
' ticks use that index to rewrite only the cells that changed for messages flagged UpdateDisplay.
' The caption of ToolStripButton2 selects hex or decimal display. Clearing or switching modes
' empties the ListView, the lookup and the host's messages together, so rows are rebuilt from
' scratch.
Imports JALLETOR.Interfaces

Public Class Form1


#Region "FORM Functions"

    ''' <summary>
    ''' Returns the index of the new row, or -1 when the tag already has a row. Row layout is ID as
    ''' the item text, then subitems for name (1), DL (2), data bytes (3 to 10), ThisTime (11) and
    ''' Count (12). UpdateDiplay and ResizeListview use the same positions. Eight data entries are
    ''' read whatever DL is, so Data needs at least eight elements.
    ''' </summary>
    Private Function AddItemToList(ByVal CAN_MSG As JALLETOR.Interfaces.IPlugin.CAN_Message) As Integer
        Dim RetVal As Integer = -1

        ' The lookup is keyed by Tag, so repeated frames with one tag share a single row.
        If Not cListViewItems.Contains(CAN_MSG.Tag) Then
            Dim LV As New ListViewItem
            LV.Tag = CAN_MSG
            LV.SubItems.Add(CAN_MSG.Name)
            LV.SubItems.Add(CAN_MSG.DL.ToString)
            ' The button caption names the current mode, so "Hex" means cells are shown in hex.
            ' For example, tag 419 becomes "000001A3". Data bytes here are not padded, unlike in
            ' UpdateDiplay.
            If ToolStripButton2.Text = "Hex" Then
                LV.Text = Hex(CAN_MSG.Tag).PadLeft(8, "0"c)
                LV.SubItems.Add(Hex(CAN_MSG.Data(0)))
                LV.SubItems.Add(Hex(CAN_MSG.Data(1)))
                LV.SubItems.Add(Hex(CAN_MSG.Data(2)))
                LV.SubItems.Add(Hex(CAN_MSG.Data(3)))
                LV.SubItems.Add(Hex(CAN_MSG.Data(4)))
                LV.SubItems.Add(Hex(CAN_MSG.Data(5)))
                LV.SubItems.Add(Hex(CAN_MSG.Data(6)))
                LV.SubItems.Add(Hex(CAN_MSG.Data(7)))
            Else
                ' Decimal mode assigns the tag directly and relies on implicit conversion to
                ' String.
                LV.Text = CAN_MSG.Tag
                LV.SubItems.Add(CAN_MSG.Data(0).ToString)
                LV.SubItems.Add(CAN_MSG.Data(1).ToString)
                LV.SubItems.Add(CAN_MSG.Data(2).ToString)
                LV.SubItems.Add(CAN_MSG.Data(3).ToString)
                LV.SubItems.Add(CAN_MSG.Data(4).ToString)
                LV.SubItems.Add(CAN_MSG.Data(5).ToString)
                LV.SubItems.Add(CAN_MSG.Data(6).ToString)
                LV.SubItems.Add(CAN_MSG.Data(7).ToString)
            End If
            LV.SubItems.Add(CAN_MSG.ThisTime.ToString)
            LV.SubItems.Add(CAN_MSG.Count.ToString)
            LV.UseItemStyleForSubItems = True
            ListView1.Items.Add(LV)
            ListView1.Update()
            ' The row is registered under its tag only after it is added, so LV.Index is valid on
            ' the next line.
            cListViewItems.Add(LV, CAN_MSG.Tag)
            ' Rows are only appended, and they are cleared together with the lookup, so this index
            ' stays valid until the next clear.
            RetVal = LV.Index
        End If

        Return RetVal
    End Function
    Private Sub tmrUpdate_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrUpdate.Tick
        UpdateDiplay()

    End Sub
    Dim savedHoverIndex As Integer
    ''' <summary>
    ''' Adds rows for new messages first, then rewrites the cells of any flagged message through the
    ''' index stored on it.
    ''' </summary>
    Public Sub UpdateDiplay()
        ' Any exception ends this pass silently, for example an index that no longer exists after
        ' a clear. The next timer tick starts over.
        Try

            For Each CanMsg As IPlugin.CAN_Message In cCanMessages
                ' Checked for each message, so a clear from ToolStripButton1 stops adding and
                ' rewriting rows while it runs.
                If Not HaltUpdate Then
                    Dim i As Integer = AddItemToList(CanMsg)
                    ' Only a newly created row sets the index. Existing messages keep the index
                    ' recorded when their row was made.
                    If i > -1 Then
                        CanMsg.ListviewIndex = i
                    End If

                    ' The flag is reset before drawing, so each set of the flag causes one redraw.
                    If CanMsg.UpdateDisplay Then
                        CanMsg.UpdateDisplay = False
                        Dim D As String = ""
                        Dim ES As String() = New String(7) {}
                        If ToolStripButton2.Text = "Hex" Then
                            ' Bytes are padded to two hex digits, for example 10 becomes "0A".
                            ES(0) = Hex(CanMsg.Data(0)).PadLeft(2, "0"c)
                            ES(1) = Hex(CanMsg.Data(1)).PadLeft(2, "0"c)
                            ES(2) = Hex(CanMsg.Data(2)).PadLeft(2, "0"c)
                            ES(3) = Hex(CanMsg.Data(3)).PadLeft(2, "0"c)
                            ES(4) = Hex(CanMsg.Data(4)).PadLeft(2, "0"c)
                            ES(5) = Hex(CanMsg.Data(5)).PadLeft(2, "0"c)
                            ES(6) = Hex(CanMsg.Data(6)).PadLeft(2, "0"c)
                            ES(7) = Hex(CanMsg.Data(7)).PadLeft(2, "0"c)
                        Else
                            ES(0) = CanMsg.Data(0).ToString
                            ES(1) = CanMsg.Data(1).ToString
                            ES(2) = CanMsg.Data(2).ToString
                            ES(3) = CanMsg.Data(3).ToString
                            ES(4) = CanMsg.Data(4).ToString
                            ES(5) = CanMsg.Data(5).ToString
                            ES(6) = CanMsg.Data(6).ToString
                            ES(7) = CanMsg.Data(7).ToString
                        End If
                        D = CanMsg.Name
                        ' Each cell is written only when its text differs, which avoids
                        ' reassigning and repainting unchanged cells. The subitem indices match
                        ' the row layout built in AddItemToList.
                        If ListView1.Items(CanMsg.ListviewIndex).SubItems(1).Text <> D Then
                            ListView1.Items(CanMsg.ListviewIndex).SubItems(1).Text = D
                            ListView1.Update()
                        End If
                        D = CStr(CanMsg.DL)
                        If ListView1.Items(CanMsg.ListviewIndex).SubItems(2).Text <> D Then
                            ListView1.Items(CanMsg.ListviewIndex).SubItems(2).Text = D
                            ListView1.Update()
                        End If

                        D = ES(0)
                        If ListView1.Items(CanMsg.ListviewIndex).SubItems(3).Text <> D Then
                            ListView1.Items(CanMsg.ListviewIndex).SubItems(3).Text = D
                            ListView1.Update()
                        End If
                        D = ES(1)
                        If ListView1.Items(CanMsg.ListviewIndex).SubItems(4).Text <> D Then
                            ListView1.Items(CanMsg.ListviewIndex).SubItems(4).Text = D
                            ListView1.Update()
                        End If

                        D = ES(2)
                        If ListView1.Items(CanMsg.ListviewIndex).SubItems(5).Text <> D Then
                            ListView1.Items(CanMsg.ListviewIndex).SubItems(5).Text = D
                            ListView1.Update()
                        End If
                        D = ES(3)
                        If ListView1.Items(CanMsg.ListviewIndex).SubItems(6).Text <> D Then
                            ListView1.Items(CanMsg.ListviewIndex).SubItems(6).Text = D
                            ListView1.Update()
                        End If
                        D = ES(4)
                        If ListView1.Items(CanMsg.ListviewIndex).SubItems(7).Text <> D Then
                            ListView1.Items(CanMsg.ListviewIndex).SubItems(7).Text = D
                            ListView1.Update()
                        End If
                        D = ES(5)
                        If ListView1.Items(CanMsg.ListviewIndex).SubItems(8).Text <> D Then
                            ListView1.Items(CanMsg.ListviewIndex).SubItems(8).Text = D
                            ListView1.Update()
                        End If
                        D = ES(6)
                        If ListView1.Items(CanMsg.ListviewIndex).SubItems(9).Text <> D Then
                            ListView1.Items(CanMsg.ListviewIndex).SubItems(9).Text = D
                            ListView1.Update()
                        End If
                        D = ES(7)
                        If ListView1.Items(CanMsg.ListviewIndex).SubItems(10).Text <> D Then
                            ListView1.Items(CanMsg.ListviewIndex).SubItems(10).Text = D
                            ListView1.Update()
                        End If

                        D = CStr(CanMsg.ThisTime)
                        If ListView1.Items(CanMsg.ListviewIndex).SubItems(11).Text <> D Then
                            ListView1.Items(CanMsg.ListviewIndex).SubItems(11).Text = D
                            ListView1.Update()
                        End If
                        D = CStr(CanMsg.Count)
                        If ListView1.Items(CanMsg.ListviewIndex).SubItems(12).Text <> D Then
                            ListView1.Items(CanMsg.ListviewIndex).SubItems(12).Text = D
                            ListView1.Update()
                        End If


                    End If
                End If
            Next
        Catch ee As Exception

        End Try
    End Sub

    Private Sub Form1_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The plugin is closed when the form closes.
        ClosePlugin()

    End Sub

    Dim HaltUpdate As Boolean
    ''' <summary>
    ''' Sets HaltUpdate around the clear. The host messages, the tag lookup and the rows are emptied
    ''' together, so stored indices and keys cannot point at rows that are gone.
    ''' </summary>
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        HaltUpdate = True
        objHost.ClearMessages()
        cListViewItems.Clear()
        ListView1.Items.Clear()
        HaltUpdate = False
    End Sub

    ''' <summary>
    ''' Switching the format clears everything so every row is rebuilt in the new format. Otherwise
    ''' the ID text, which is set only when a row is created, would keep the old format.
    ''' </summary>
    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        ListView1.Items.Clear()
        cListViewItems.Clear()
        objHost.ClearMessages()
        ' Flips the caption, which is the mode flag read by AddItemToList and UpdateDiplay.
        If ToolStripButton2.Text = "Decimal" Then
            ToolStripButton2.Text = "Hex"
        Else
            ToolStripButton2.Text = "Decimal"
        End If


    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        Try
            ' The dialog opens preloaded with the ListView's current font and colour.
            With Me.FontDialog1
                .Font = ListView1.Font
                .Color = ListView1.ForeColor
                If .ShowDialog = DialogResult.OK Then
                    setFont()

                End If
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the chosen font and then resizes the columns to it. The colour is applied only when
    ''' the dialog's ShowColor is set.
    ''' </summary>
    Private Sub setFont()
        Try
            With Me.FontDialog1
                ListView1.Font = .Font
                ResizeListview(ListView1.Font)
                If .ShowColor Then
                    ListView1.ForeColor = .Color
                End If
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Measures with the ListView's own Graphics so the widths suit the device it draws on. Using
    ''' disposes the Graphics after the measurement.
    ''' </summary>
    Private Function measure_string(ByVal in_text As String, ByVal Font As Font) As SizeF
        Using g As Graphics = ListView1.CreateGraphics
            Return g.MeasureString(in_text, Font)
        End Using
    End Function
    ''' <summary>
    ''' Sizes the columns to the designer font before any rows appear.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        ResizeListview(ListView1.Font)
    End Sub

    ''' <summary>
    ''' Each width is the measured width of a sample string, with a trailing X as margin.
    ''' "FFFFFFFFX" fits an eight-digit hex ID, "255X" fits the widest decimal byte, and "1000000X"
    ''' fits seven-digit time and count values.
    ''' </summary>
    Public Sub ResizeListview(ByVal F As Font)
        '"ID
        ListView1.Columns(0).Width = CInt(measure_string("FFFFFFFFX", F).Width)

        '"Name
        ListView1.Columns(1).Width = CInt(measure_string("NameXXXXX", F).Width)

        '"DLC
        ListView1.Columns(2).Width = CInt(measure_string("DLCX", F).Width)

        '"D1
        ListView1.Columns(3).Width = CInt(measure_string("255X", F).Width)

        '"D2
        ListView1.Columns(4).Width = CInt(measure_string("255X", F).Width)

        '"D3
        ListView1.Columns(5).Width = CInt(measure_string("255X", F).Width)

        '"D4
        ListView1.Columns(6).Width = CInt(measure_string("255X", F).Width)

        '"D5
        ListView1.Columns(7).Width = CInt(measure_string("255X", F).Width)

        '"D6
        ListView1.Columns(8).Width = CInt(measure_string("255X", F).Width)

        '"D7
        ListView1.Columns(9).Width = CInt(measure_string("255X", F).Width)

        '"D8
        ListView1.Columns(10).Width = CInt(measure_string("255X", F).Width)

        '"Time
        ListView1.Columns(11).Width = CInt(measure_string("1000000X", F).Width)

        '"Count
        ListView1.Columns(12).Width = CInt(measure_string("1000000X", F).Width)
    End Sub


#End Region

    ''' <summary>
    ''' Copies the ID text of the first selected row in its current display format, either
    ''' zero-padded hex or decimal.
    ''' </summary>
    Private Sub CopyForFilterToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles CopyForFilterToolStripMenuItem.Click

        ' Nothing is copied when no row is selected.
        If Me.ListView1.SelectedItems.Count > 0 Then
            Clipboard.SetText(Me.ListView1.SelectedItems(0).Text)
        End If
    End Sub
End Class

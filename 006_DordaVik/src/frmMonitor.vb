''' <summary>
''' Shows CAN messages in a list view with one row per message Tag, refreshed each time Timer1
''' ticks. UpdateDiplay walks cCanMessages and calls AddItemToList, which adds a row only for a Tag
''' not yet in cListViewItems and returns its index; that index is stored on the message as
''' ListviewIndex and used for all later cell updates. Only messages whose UpdateDisplay flag is set
''' have their cells rewritten, and the flag is cleared as they are handled. The clear button raises
''' HaltUpdate while it empties the rows, the Tag collection and the messages held by objForm.
''' Column widths come from autosizing after rows are added and after a resize, and from measured
''' sample text when the font is set.
''' </summary>
Public Class frmMonitor
    ''' <summary>
    ''' Set only while the clear button empties the list; UpdateDiplay tests it per message and
    ''' skips any message while it is True.
    ''' </summary>
    Private HaltUpdate As Boolean
    ''' <summary>
    ''' Returns the new row's index, or -1 when a row for this Tag already exists, so a caller keeps
    ''' the index it stored earlier. Row layout: column 0 is the ID, 1 Name, 2 DL, 3 to 10 the data
    ''' bytes, 11 ThisTime and 12 Count. SubItems(0) is the item Text itself, so each SubItems.Add
    ''' appends starting at index 1.
    ''' </summary>
    Private Function AddItemToList(ByVal CAN_MSG As JALLETOR.Interfaces.IPlugin.CAN_Message) As Integer
        Dim TID As Integer = -1
        ' cListViewItems is keyed by Tag, and that key decides whether a message already has a
        ' row.
        If Not cListViewItems.Contains(CAN_MSG.Tag) Then
            ListView1.BeginUpdate()
            Dim msglvi As New ListViewItem
            msglvi.Tag = CAN_MSG
            msglvi.SubItems.Add(CAN_MSG.Name)
            msglvi.SubItems.Add(CAN_MSG.DL.ToString)
            ' Standard IDs are padded to three hex digits and others to eight, so Tag &H5 shows as
            ' "005" or "00000005".
            If CAN_MSG.Standard11 Then
                msglvi.Text = Hex(CAN_MSG.Tag).PadLeft(3, "0")
            Else
                msglvi.Text = Hex(CAN_MSG.Tag).PadLeft(8, "0")
            End If
            ' Fills exactly DL data cells and blanks the rest of the eight, so Time and Count land
            ' in columns 11 and 12 for DL 0 to 8. Hex does not pad, so a byte of 10 shows as "A".
            Select Case CAN_MSG.DL
                Case 0
                    msglvi.SubItems.Add("")
                    msglvi.SubItems.Add("")
                    msglvi.SubItems.Add("")
                    msglvi.SubItems.Add("")
                    msglvi.SubItems.Add("")
                    msglvi.SubItems.Add("")
                    msglvi.SubItems.Add("")
                    msglvi.SubItems.Add("")
                Case 1
                    msglvi.SubItems.Add(Hex(CAN_MSG.Data(0)))
                    msglvi.SubItems.Add("")
                    msglvi.SubItems.Add("")
                    msglvi.SubItems.Add("")
                    msglvi.SubItems.Add("")
                    msglvi.SubItems.Add("")
                    msglvi.SubItems.Add("")
                    msglvi.SubItems.Add("")
                Case 2
                    msglvi.SubItems.Add(Hex(CAN_MSG.Data(0)))
                    msglvi.SubItems.Add(Hex(CAN_MSG.Data(1)))
                    msglvi.SubItems.Add("")
                    msglvi.SubItems.Add("")
                    msglvi.SubItems.Add("")
                    msglvi.SubItems.Add("")
                    msglvi.SubItems.Add("")
                    msglvi.SubItems.Add("")
                Case 3
                    msglvi.SubItems.Add(Hex(CAN_MSG.Data(0)))
                    msglvi.SubItems.Add(Hex(CAN_MSG.Data(1)))
                    msglvi.SubItems.Add(Hex(CAN_MSG.Data(2)))
                    msglvi.SubItems.Add("")
                    msglvi.SubItems.Add("")
                    msglvi.SubItems.Add("")
                    msglvi.SubItems.Add("")
                    msglvi.SubItems.Add("")
                Case 4
                    msglvi.SubItems.Add(Hex(CAN_MSG.Data(0)))
                    msglvi.SubItems.Add(Hex(CAN_MSG.Data(1)))
                    msglvi.SubItems.Add(Hex(CAN_MSG.Data(2)))
                    msglvi.SubItems.Add(Hex(CAN_MSG.Data(3)))
                    msglvi.SubItems.Add("")
                    msglvi.SubItems.Add("")
                    msglvi.SubItems.Add("")
                    msglvi.SubItems.Add("")
                Case 5
                    msglvi.SubItems.Add(Hex(CAN_MSG.Data(0)))
                    msglvi.SubItems.Add(Hex(CAN_MSG.Data(1)))
                    msglvi.SubItems.Add(Hex(CAN_MSG.Data(2)))
                    msglvi.SubItems.Add(Hex(CAN_MSG.Data(3)))
                    msglvi.SubItems.Add(Hex(CAN_MSG.Data(4)))
                    msglvi.SubItems.Add("")
                    msglvi.SubItems.Add("")
                    msglvi.SubItems.Add("")
                Case 6
                    msglvi.SubItems.Add(Hex(CAN_MSG.Data(0)))
                    msglvi.SubItems.Add(Hex(CAN_MSG.Data(1)))
                    msglvi.SubItems.Add(Hex(CAN_MSG.Data(2)))
                    msglvi.SubItems.Add(Hex(CAN_MSG.Data(3)))
                    msglvi.SubItems.Add(Hex(CAN_MSG.Data(4)))
                    msglvi.SubItems.Add(Hex(CAN_MSG.Data(5)))
                    msglvi.SubItems.Add("")
                    msglvi.SubItems.Add("")
                Case 7
                    msglvi.SubItems.Add(Hex(CAN_MSG.Data(0)))
                    msglvi.SubItems.Add(Hex(CAN_MSG.Data(1)))
                    msglvi.SubItems.Add(Hex(CAN_MSG.Data(2)))
                    msglvi.SubItems.Add(Hex(CAN_MSG.Data(3)))
                    msglvi.SubItems.Add(Hex(CAN_MSG.Data(4)))
                    msglvi.SubItems.Add(Hex(CAN_MSG.Data(5)))
                    msglvi.SubItems.Add(Hex(CAN_MSG.Data(6)))
                    msglvi.SubItems.Add("")
                Case 8
                    msglvi.SubItems.Add(Hex(CAN_MSG.Data(0)))
                    msglvi.SubItems.Add(Hex(CAN_MSG.Data(1)))
                    msglvi.SubItems.Add(Hex(CAN_MSG.Data(2)))
                    msglvi.SubItems.Add(Hex(CAN_MSG.Data(3)))
                    msglvi.SubItems.Add(Hex(CAN_MSG.Data(4)))
                    msglvi.SubItems.Add(Hex(CAN_MSG.Data(5)))
                    msglvi.SubItems.Add(Hex(CAN_MSG.Data(6)))
                    msglvi.SubItems.Add(Hex(CAN_MSG.Data(7)))
            End Select
            ' These two cells must follow the eight data cells, because UpdateDiplay addresses
            ' them by the fixed indexes 11 and 12.
            msglvi.SubItems.Add(CAN_MSG.ThisTime.ToString)
            msglvi.SubItems.Add(CAN_MSG.Count.ToString)
            msglvi.UseItemStyleForSubItems = True
            ListView1.Items.Add(msglvi)
            ListView1.Update()
            ' The Tag is recorded only after the row is added, and it is what prevents a second
            ' row for the same message.
            cListViewItems.Add(msglvi, CAN_MSG.Tag)
            ' A width of -2 asks the list view to autosize each column; this replaces any widths
            ' set by ResizeListview.
            For Each C As ColumnHeader In ListView1.Columns
                C.Width = -2
            Next
            ListView1.EndUpdate()
            ' Rows are removed only all at once by the clear button, which also clears
            ' cListViewItems, so an index read here stays valid for the message until then.
            TID = msglvi.Index
        Else
            TID = -1
        End If
        AddItemToList = TID
    End Function

    ''' <summary>
    ''' Adds rows for new Tags, then rewrites cells only for messages flagged with UpdateDisplay.
    ''' Any exception ends the pass for the remaining messages and is swallowed; the next timer tick
    ''' starts over.
    ''' </summary>
    Public Sub UpdateDiplay()
        Try
            ListView1.SuspendLayout()
            For Each CAN_MSG As JALLETOR.Interfaces.IPlugin.CAN_Message In cCanMessages
                ' Checked per message, so a clear that sets HaltUpdate stops the rest of this pass
                ' from adding rows.
                If Not HaltUpdate Then
                    Dim TID As Integer = AddItemToList(CAN_MSG)
                    ' A -1 result means the row already exists, so the ListviewIndex stored when
                    ' it was first added is kept.
                    If TID > -1 Then CAN_MSG.ListviewIndex = TID
                    If CAN_MSG.UpdateDisplay Then
                        ' Cleared before the cells are written, so a message is redrawn only again
                        ' after something sets the flag anew.
                        CAN_MSG.UpdateDisplay = False
                        Dim TStr As String = ""
                        ' All eight bytes are converted first, so Data must hold at least eight
                        ' entries whatever DL is; the Select below then blanks the positions past
                        ' DL.
                        Dim MSGData(7) As String
                        MSGData(0) = Hex(CAN_MSG.Data(0))
                        MSGData(1) = Hex(CAN_MSG.Data(1))
                        MSGData(2) = Hex(CAN_MSG.Data(2))
                        MSGData(3) = Hex(CAN_MSG.Data(3))
                        MSGData(4) = Hex(CAN_MSG.Data(4))
                        MSGData(5) = Hex(CAN_MSG.Data(5))
                        MSGData(6) = Hex(CAN_MSG.Data(6))
                        MSGData(7) = Hex(CAN_MSG.Data(7))

                        ' For DL 3, MSGData(0) to (2) keep their hex text and (3) to (7) become
                        ' empty, matching the blank cells AddItemToList created. DL 8 matches no
                        ' case and keeps all eight.
                        Select Case CAN_MSG.DL
                            Case 0
                                MSGData(0) = ""
                                MSGData(1) = ""
                                MSGData(2) = ""
                                MSGData(3) = ""
                                MSGData(4) = ""
                                MSGData(5) = ""
                                MSGData(6) = ""
                                MSGData(7) = ""
                            Case 1
                                MSGData(1) = ""
                                MSGData(2) = ""
                                MSGData(3) = ""
                                MSGData(4) = ""
                                MSGData(5) = ""
                                MSGData(6) = ""
                                MSGData(7) = ""
                            Case 2
                                MSGData(2) = ""
                                MSGData(3) = ""
                                MSGData(4) = ""
                                MSGData(5) = ""
                                MSGData(6) = ""
                                MSGData(7) = ""
                            Case 3
                                MSGData(3) = ""
                                MSGData(4) = ""
                                MSGData(5) = ""
                                MSGData(6) = ""
                                MSGData(7) = ""
                            Case 4
                                MSGData(4) = ""
                                MSGData(5) = ""
                                MSGData(6) = ""
                                MSGData(7) = ""
                            Case 5
                                MSGData(5) = ""
                                MSGData(6) = ""
                                MSGData(7) = ""
                            Case 6
                                MSGData(6) = ""
                                MSGData(7) = ""
                            Case 7
                                MSGData(7) = ""
                        End Select

                        TStr = CAN_MSG.Name
                        ' Each cell is written only when its text differs, so unchanged cells are
                        ' left alone. The SubItems indexes here must match the column order built
                        ' in AddItemToList.
                        If ListView1.Items(CAN_MSG.ListviewIndex).SubItems(1).Text <> TStr _
                            Then ListView1.Items(CAN_MSG.ListviewIndex).SubItems(1).Text = TStr
                        ' DL, ThisTime and Count are turned into text by assigning them to the
                        ' String, which gives the same text their ToString produced when the row
                        ' was added.
                        TStr = CAN_MSG.DL
                        If ListView1.Items(CAN_MSG.ListviewIndex).SubItems(2).Text <> TStr _
                            Then ListView1.Items(CAN_MSG.ListviewIndex).SubItems(2).Text = TStr
                        TStr = MSGData(0)
                        If ListView1.Items(CAN_MSG.ListviewIndex).SubItems(3).Text <> TStr _
                            Then ListView1.Items(CAN_MSG.ListviewIndex).SubItems(3).Text = TStr
                        TStr = MSGData(1)
                        If ListView1.Items(CAN_MSG.ListviewIndex).SubItems(4).Text <> TStr _
                            Then ListView1.Items(CAN_MSG.ListviewIndex).SubItems(4).Text = TStr
                        TStr = MSGData(2)
                        If ListView1.Items(CAN_MSG.ListviewIndex).SubItems(5).Text <> TStr _
                            Then ListView1.Items(CAN_MSG.ListviewIndex).SubItems(5).Text = TStr
                        TStr = MSGData(3)
                        If ListView1.Items(CAN_MSG.ListviewIndex).SubItems(6).Text <> TStr _
                            Then ListView1.Items(CAN_MSG.ListviewIndex).SubItems(6).Text = TStr
                        TStr = MSGData(4)
                        If ListView1.Items(CAN_MSG.ListviewIndex).SubItems(7).Text <> TStr _
                            Then ListView1.Items(CAN_MSG.ListviewIndex).SubItems(7).Text = TStr
                        TStr = MSGData(5)
                        If ListView1.Items(CAN_MSG.ListviewIndex).SubItems(8).Text <> TStr _
                            Then ListView1.Items(CAN_MSG.ListviewIndex).SubItems(8).Text = TStr
                        TStr = MSGData(6)
                        If ListView1.Items(CAN_MSG.ListviewIndex).SubItems(9).Text <> TStr _
                            Then ListView1.Items(CAN_MSG.ListviewIndex).SubItems(9).Text = TStr
                        TStr = MSGData(7)
                        If ListView1.Items(CAN_MSG.ListviewIndex).SubItems(10).Text <> TStr _
                            Then ListView1.Items(CAN_MSG.ListviewIndex).SubItems(10).Text = TStr
                        TStr = CAN_MSG.ThisTime
                        If ListView1.Items(CAN_MSG.ListviewIndex).SubItems(11).Text <> TStr _
                            Then ListView1.Items(CAN_MSG.ListviewIndex).SubItems(11).Text = TStr
                        TStr = CAN_MSG.Count
                        If ListView1.Items(CAN_MSG.ListviewIndex).SubItems(12).Text <> TStr _
                            Then ListView1.Items(CAN_MSG.ListviewIndex).SubItems(12).Text = TStr
                    End If
                End If
            Next
            ListView1.ResumeLayout()
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Each tick runs one full pass over all messages.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        UpdateDiplay()
    End Sub

    ''' <summary>
    ''' Autosizes the columns again once the user finishes resizing the form.
    ''' </summary>
    Private Sub frmMonitor_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd
        ListView1.BeginUpdate()
        For Each C As ColumnHeader In ListView1.Columns
            C.Width = -2
        Next
        ListView1.EndUpdate()
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        ' Raised first so a pass that reaches the halt check skips every message while the list,
        ' the Tag collection and the message store are emptied.
        HaltUpdate = True
        ListView1.Items.Clear()
        cListViewItems.Clear()
        ' The stored messages are cleared as well, so later passes do not add rows for them again.
        objForm.ClearMessages()
        HaltUpdate = False
    End Sub

    ''' <summary>
    ''' Creates a Graphics on the list view for one measurement; the Using block disposes it after
    ''' the size is taken. ResizeListview assigns the Single width to an Integer column width, so a
    ''' width of 57.6 becomes 58.
    ''' </summary>
    Private Function measure_string(ByVal in_text As String, ByVal Font As System.Drawing.Font) As SizeF
        Using g As Graphics = ListView1.CreateGraphics()
            Return g.MeasureString(in_text, Font)
        End Using
    End Function
    ''' <summary>
    ''' Sets each column wide enough for a sample of its longest expected text plus one spare
    ''' character. The ID sample fits an eight-digit extended ID, and the time and count samples fit
    ''' seven digits.
    ''' </summary>
    Public Sub ResizeListview(ByVal F As Font)
        ListView1.Columns(0).Width = measure_string("FFFFFFFFX", F).Width
        ListView1.Columns(1).Width = measure_string("NameXXXXX", F).Width
        ListView1.Columns(2).Width = measure_string("DLCX", F).Width
        ListView1.Columns(3).Width = measure_string("255X", F).Width
        ListView1.Columns(4).Width = measure_string("255X", F).Width
        ListView1.Columns(5).Width = measure_string("255X", F).Width
        ListView1.Columns(6).Width = measure_string("255X", F).Width
        ListView1.Columns(7).Width = measure_string("255X", F).Width
        ListView1.Columns(8).Width = measure_string("255X", F).Width
        ListView1.Columns(9).Width = measure_string("255X", F).Width
        ListView1.Columns(10).Width = measure_string("255X", F).Width
        ListView1.Columns(11).Width = measure_string("1000000X", F).Width
        ListView1.Columns(12).Width = measure_string("1000000X", F).Width
    End Sub

    ''' <summary>
    ''' Opens the dialog seeded with the list's current font and color; only OK applies them through
    ''' setFont, so Cancel leaves the list unchanged.
    ''' </summary>
    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        Try
            With FontDialog1
                .Font = ListView1.Font
                .Color = ListView1.ForeColor
                If .ShowDialog = Windows.Forms.DialogResult.OK Then
                    setFont()
                End If
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Applies the dialog font first and then remeasures the columns with it, so the widths fit the
    ''' new font. The color is taken only when the dialog shows its color choice.
    ''' </summary>
    Private Sub setFont()
        Try
            With FontDialog1
                ListView1.Font = .Font
                ResizeListview(ListView1.Font)
                If .ShowColor Then ListView1.ForeColor = .Color
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Sets starting column widths from the list's font; rows added later autosize the columns
    ''' again.
    ''' </summary>
    Private Sub frmMonitor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ResizeListview(ListView1.Font)
    End Sub
End Class

''' <summary>
''' Lets the user edit eight filter rows and hands them to frmPlugin. Each row n (0 to 7) has four
''' text boxes txtID0_n to txtID3_n and a label lblT(n+1), which holds the row's name, back colour
''' and text colour. Button1_Click copies every row into frmPlugin's shared arrays ID0 to ID3,
''' FilterNames and TraceColors, and sets FilterSaved. Form2_Load reads FilterSaved when the window
''' opens again and either restores those arrays or fills in defaults. The clipboard paste and clear
''' handlers and the text-file Save and Load change only this form; frmPlugin sees nothing until
''' Button1 is pressed.
''' </summary>
Public Class Form2

    ''' <summary>
    ''' Applies the whole grid to frmPlugin. It parses all 32 text boxes and then copies the eight
    ''' label names, back colours and the shared text colour. Nothing is checked for range, so any
    ''' numeric text is stored as it is.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' IsNumeric accepts plain decimals and the "&h" hex form that the paste handlers write.
        ' Int converts and rounds down: "&h1A" gives 26, "12.9" gives 12 and "-0.5" gives -1.
        ' Empty or non-numeric text stores 256, which no two-digit hex entry can produce, since
        ' &hFF is 255.
        If (IsNumeric(txtID0_0.Text)) Then
            frmPlugin.ID0(0) = Int(txtID0_0.Text)
        Else :  frmPlugin.ID0(0) = 256
        End If
        If (IsNumeric(txtID1_0.Text)) Then
            frmPlugin.ID1(0) = Int(txtID1_0.Text)
        Else :  frmPlugin.ID1(0) = 256
        End If
        If (IsNumeric(txtID2_0.Text)) Then
            frmPlugin.ID2(0) = Int(txtID2_0.Text)
        Else :  frmPlugin.ID2(0) = 256
        End If
        If (IsNumeric(txtID3_0.Text)) Then
            frmPlugin.ID3(0) = Int(txtID3_0.Text)
        Else :   frmPlugin.ID3(0) = 256
        End If

        ' Each later block repeats the same rule for the next row: the second digit of the box
        ' name is the array index, so txtIDk_n goes to IDk(n).
        If (IsNumeric(txtID0_1.Text)) Then
            frmPlugin.ID0(1) = Int(txtID0_1.Text)
        Else :  frmPlugin.ID0(1) = 256
        End If
        If (IsNumeric(txtID1_1.Text)) Then
            frmPlugin.ID1(1) = Int(txtID1_1.Text)
        Else :    frmPlugin.ID1(1) = 256
        End If
        If (IsNumeric(txtID2_1.Text)) Then
            frmPlugin.ID2(1) = Int(txtID2_1.Text)
        Else :    frmPlugin.ID2(1) = 256
        End If
        If (IsNumeric(txtID3_1.Text)) Then
            frmPlugin.ID3(1) = Int(txtID3_1.Text)
        Else :    frmPlugin.ID3(1) = 256
        End If

        If (IsNumeric(txtID0_2.Text)) Then
            frmPlugin.ID0(2) = Int(txtID0_2.Text)
        Else :   frmPlugin.ID0(2) = 256
        End If
        If (IsNumeric(txtID1_2.Text)) Then
            frmPlugin.ID1(2) = Int(txtID1_2.Text)
        Else :    frmPlugin.ID1(2) = 256
        End If
        If (IsNumeric(txtID2_2.Text)) Then
            frmPlugin.ID2(2) = Int(txtID2_2.Text)
        Else :   frmPlugin.ID2(2) = 256
        End If
        If (IsNumeric(txtID3_2.Text)) Then
            frmPlugin.ID3(2) = Int(txtID3_2.Text)
        Else :  frmPlugin.ID3(2) = 256
        End If

        If (IsNumeric(txtID0_3.Text)) Then
            frmPlugin.ID0(3) = Int(txtID0_3.Text)
        Else :  frmPlugin.ID0(3) = 256
        End If
        If (IsNumeric(txtID1_3.Text)) Then
            frmPlugin.ID1(3) = Int(txtID1_3.Text)
        Else :   frmPlugin.ID1(3) = 256
        End If
        If (IsNumeric(txtID2_3.Text)) Then
            frmPlugin.ID2(3) = Int(txtID2_3.Text)
        Else :   frmPlugin.ID2(3) = 256
        End If
        If (IsNumeric(txtID3_3.Text)) Then
            frmPlugin.ID3(3) = Int(txtID3_3.Text)
        Else :   frmPlugin.ID3(3) = 256
        End If

        If (IsNumeric(txtID0_4.Text)) Then
            frmPlugin.ID0(4) = Int(txtID0_4.Text)
        Else :   frmPlugin.ID0(4) = 256
        End If
        If (IsNumeric(txtID1_4.Text)) Then
            frmPlugin.ID1(4) = Int(txtID1_4.Text)
        Else :   frmPlugin.ID1(4) = 256
        End If
        If (IsNumeric(txtID2_4.Text)) Then
            frmPlugin.ID2(4) = Int(txtID2_4.Text)
        Else :   frmPlugin.ID2(4) = 256
        End If
        If (IsNumeric(txtID3_4.Text)) Then
            frmPlugin.ID3(4) = Int(txtID3_4.Text)
        Else :   frmPlugin.ID3(4) = 256
        End If

        If (IsNumeric(txtID0_5.Text)) Then
            frmPlugin.ID0(5) = Int(txtID0_5.Text)
        Else :   frmPlugin.ID0(5) = 256
        End If
        If (IsNumeric(txtID1_5.Text)) Then
            frmPlugin.ID1(5) = Int(txtID1_5.Text)
        Else :   frmPlugin.ID1(5) = 256
        End If
        If (IsNumeric(txtID2_5.Text)) Then
            frmPlugin.ID2(5) = Int(txtID2_5.Text)
        Else :  frmPlugin.ID2(5) = 256
        End If
        If (IsNumeric(txtID3_5.Text)) Then
            frmPlugin.ID3(5) = Int(txtID3_5.Text)
        Else :     frmPlugin.ID3(5) = 256
        End If

        If (IsNumeric(txtID0_6.Text)) Then
            frmPlugin.ID0(6) = Int(txtID0_6.Text)
        Else :  frmPlugin.ID0(6) = 256
        End If
        If (IsNumeric(txtID1_6.Text)) Then
            frmPlugin.ID1(6) = Int(txtID1_6.Text)
        Else :   frmPlugin.ID1(6) = 256
        End If
        If (IsNumeric(txtID2_6.Text)) Then
            frmPlugin.ID2(6) = Int(txtID2_6.Text)
        Else :  frmPlugin.ID2(6) = 256
        End If
        If (IsNumeric(txtID3_6.Text)) Then
            frmPlugin.ID3(6) = Int(txtID3_6.Text)
        Else :  frmPlugin.ID3(6) = 256
        End If

        ' The last row, index 7, belongs to lblT8. The label-to-row mapping is always off by one:
        ' lblTm goes with row m-1.
        If (IsNumeric(txtID0_7.Text)) Then
            frmPlugin.ID0(7) = Int(txtID0_7.Text)
        Else :  frmPlugin.ID0(7) = 256
        End If
        If (IsNumeric(txtID1_7.Text)) Then
            frmPlugin.ID1(7) = Int(txtID1_7.Text)
        Else :  frmPlugin.ID1(7) = 256
        End If
        If (IsNumeric(txtID2_7.Text)) Then
            frmPlugin.ID2(7) = Int(txtID2_7.Text)
        Else :  frmPlugin.ID2(7) = 256
        End If
        If (IsNumeric(txtID3_7.Text)) Then
            frmPlugin.ID3(7) = Int(txtID3_7.Text)
        Else :   frmPlugin.ID3(7) = 256
        End If

        'add Names
        frmPlugin.FilterNames(0) = lblT1.Text
        ' Names go into FilterNames by the same index as the ID arrays, so FilterNames(n) labels
        ' the row that IDk(n) describes.
        frmPlugin.FilterNames(1) = lblT2.Text
        frmPlugin.FilterNames(2) = lblT3.Text
        frmPlugin.FilterNames(3) = lblT4.Text
        frmPlugin.FilterNames(4) = lblT5.Text
        frmPlugin.FilterNames(5) = lblT6.Text
        frmPlugin.FilterNames(6) = lblT7.Text
        frmPlugin.FilterNames(7) = lblT8.Text


        ' Each label's back colour is the row's trace colour. It comes from the defaults in
        ' Form2_Load or from the Change Color menu.
        frmPlugin.TraceColors(0) = lblT1.BackColor
        frmPlugin.TraceColors(1) = lblT2.BackColor
        frmPlugin.TraceColors(2) = lblT3.BackColor
        frmPlugin.TraceColors(3) = lblT4.BackColor
        frmPlugin.TraceColors(4) = lblT5.BackColor
        frmPlugin.TraceColors(5) = lblT6.BackColor
        frmPlugin.TraceColors(6) = lblT7.BackColor
        frmPlugin.TraceColors(7) = lblT8.BackColor
        ' Only lblT1's text colour is copied. This works because
        ' ChangeForcolor9AllToolStripMenuItem_Click and Form2_Load always give all eight labels
        ' the same ForeColor. Form2_Load later copies this single value back to every label.
        frmPlugin.ListView1.ForeColor = lblT1.ForeColor
        ' Reopening this window shows the applied filters.
        frmPlugin.FilterSaved = True

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Fills row 1 from an 8-character clipboard string, two characters per field, each with the
    ''' "&amp;h" prefix so that Button1_Click reads it as hex. For example, "0A1B2C3D" becomes
    ''' "&amp;h0A", "&amp;h1B", "&amp;h2C" and "&amp;h3D". Text of any other length, including an
    ''' empty clipboard, leaves the row unchanged.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim str As String = Clipboard.GetText()
        If (str.Length = 8) Then
            ' Mid is 1-based, so Mid(str, 1, 2) is the first two characters and Mid(str, 7, 2) is
            ' the last two.
            txtID0_1.Text = "&h" & Mid(str, 1, 2)
            txtID1_1.Text = "&h" & Mid(str, 3, 2)
            txtID2_1.Text = "&h" & Mid(str, 5, 2)
            txtID3_1.Text = "&h" & Mid(str, 7, 2)
        End If
    End Sub

    ''' <summary>
    ''' Same 8-character split as Button3_Click, for row 2. Button5, Button10, Button11, Button12
    ''' and Button13 follow it for rows 3 to 7.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim str As String = Clipboard.GetText()
        If (str.Length = 8) Then
            txtID0_2.Text = "&h" & Mid(str, 1, 2)
            txtID1_2.Text = "&h" & Mid(str, 3, 2)
            txtID2_2.Text = "&h" & Mid(str, 5, 2)
            txtID3_2.Text = "&h" & Mid(str, 7, 2)
        End If
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim str As String = Clipboard.GetText()
        If (str.Length = 8) Then
            txtID0_3.Text = "&h" & Mid(str, 1, 2)
            txtID1_3.Text = "&h" & Mid(str, 3, 2)
            txtID2_3.Text = "&h" & Mid(str, 5, 2)
            txtID3_3.Text = "&h" & Mid(str, 7, 2)
        End If
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim str As String = Clipboard.GetText()
        If (str.Length = 8) Then
            txtID0_4.Text = "&h" & Mid(str, 1, 2)
            txtID1_4.Text = "&h" & Mid(str, 3, 2)
            txtID2_4.Text = "&h" & Mid(str, 5, 2)
            txtID3_4.Text = "&h" & Mid(str, 7, 2)
        End If
    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim str As String = Clipboard.GetText()
        If (str.Length = 8) Then
            txtID0_5.Text = "&h" & Mid(str, 1, 2)
            txtID1_5.Text = "&h" & Mid(str, 3, 2)
            txtID2_5.Text = "&h" & Mid(str, 5, 2)
            txtID3_5.Text = "&h" & Mid(str, 7, 2)
        End If
    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim str As String = Clipboard.GetText()
        If (str.Length = 8) Then
            txtID0_6.Text = "&h" & Mid(str, 1, 2)
            txtID1_6.Text = "&h" & Mid(str, 3, 2)
            txtID2_6.Text = "&h" & Mid(str, 5, 2)
            txtID3_6.Text = "&h" & Mid(str, 7, 2)
        End If
    End Sub

    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim str As String = Clipboard.GetText()
        If str.Length = 8 Then
            txtID0_7.Text = "&h" & Mid(str, 1, 2)
            txtID1_7.Text = "&h" & Mid(str, 3, 2)
            txtID2_7.Text = "&h" & Mid(str, 5, 2)
            txtID3_7.Text = "&h" & Mid(str, 7, 2)
        End If
    End Sub

    ''' <summary>
    ''' Empties the four ID boxes of row 0. When Button1_Click next runs, each empty box fails
    ''' IsNumeric and stores 256. Button7, Button8, Button9 and Button14 to Button17 do the same for
    ''' rows 1 to 7.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        txtID0_0.Text = ""
        txtID1_0.Text = ""
        txtID2_0.Text = ""
        txtID3_0.Text = ""
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        txtID0_1.Text = ""
        txtID1_1.Text = ""
        txtID2_1.Text = ""
        txtID3_1.Text = ""
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        txtID0_2.Text = ""
        txtID1_2.Text = ""
        txtID2_2.Text = ""
        txtID3_2.Text = ""
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        txtID0_3.Text = ""
        txtID1_3.Text = ""
        txtID2_3.Text = ""
        txtID3_3.Text = ""
    End Sub

    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        txtID0_4.Text = ""
        txtID1_4.Text = ""
        txtID2_4.Text = ""
        txtID3_4.Text = ""
    End Sub

    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        txtID0_5.Text = ""
        txtID1_5.Text = ""
        txtID2_5.Text = ""
        txtID3_5.Text = ""
    End Sub

    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        txtID0_6.Text = ""
        txtID1_6.Text = ""
        txtID2_6.Text = ""
        txtID3_6.Text = ""
    End Sub

    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        txtID0_7.Text = ""
        txtID1_7.Text = ""
        txtID2_7.Text = ""
        txtID3_7.Text = ""

    End Sub

    ''' <summary>
    ''' Turns frmPlugin's ToolStripButton4 back on whenever this window closes, however it is
    ''' closed. Closing does not apply any edits; only Button1_Click does that.
    ''' </summary>
    Private Sub Form2_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        frmPlugin.ToolStripButton4.Enabled = True
    End Sub

    ''' <summary>
    ''' Refills the grid whenever the form loads. If FilterSaved is set, the grid shows the last
    ''' applied values. If not, it gets empty boxes, names "1" to "8", eight fixed back colours and
    ''' black text.
    ''' </summary>
    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        If frmPlugin.FilterSaved = True Then
            ' The stored numbers come back as decimal text, so a pasted "&h1A" reopens as "26" and
            ' an unparsable entry reopens as "256". Applying again parses these back to the same
            ' numbers.
            txtID0_0.Text = frmPlugin.ID0(0)
            txtID1_0.Text = frmPlugin.ID1(0)
            txtID2_0.Text = frmPlugin.ID2(0)
            txtID3_0.Text = frmPlugin.ID3(0)

            txtID0_1.Text = frmPlugin.ID0(1)
            txtID1_1.Text = frmPlugin.ID1(1)
            txtID2_1.Text = frmPlugin.ID2(1)
            txtID3_1.Text = frmPlugin.ID3(1)

            txtID0_2.Text = frmPlugin.ID0(2)
            txtID1_2.Text = frmPlugin.ID1(2)
            txtID2_2.Text = frmPlugin.ID2(2)
            txtID3_2.Text = frmPlugin.ID3(2)

            txtID0_3.Text = frmPlugin.ID0(3)
            txtID1_3.Text = frmPlugin.ID1(3)
            txtID2_3.Text = frmPlugin.ID2(3)
            txtID3_3.Text = frmPlugin.ID3(3)

            txtID0_4.Text = frmPlugin.ID0(4)
            txtID1_4.Text = frmPlugin.ID1(4)
            txtID2_4.Text = frmPlugin.ID2(4)
            txtID3_4.Text = frmPlugin.ID3(4)

            txtID0_5.Text = frmPlugin.ID0(5)
            txtID1_5.Text = frmPlugin.ID1(5)
            txtID2_5.Text = frmPlugin.ID2(5)
            txtID3_5.Text = frmPlugin.ID3(5)

            txtID0_6.Text = frmPlugin.ID0(6)
            txtID1_6.Text = frmPlugin.ID1(6)
            txtID2_6.Text = frmPlugin.ID2(6)
            txtID3_6.Text = frmPlugin.ID3(6)

            txtID0_7.Text = frmPlugin.ID0(7)
            txtID1_7.Text = frmPlugin.ID1(7)
            txtID2_7.Text = frmPlugin.ID2(7)
            txtID3_7.Text = frmPlugin.ID3(7)

            lblT1.Text = frmPlugin.FilterNames(0)
            lblT2.Text = frmPlugin.FilterNames(1)
            lblT3.Text = frmPlugin.FilterNames(2)
            lblT4.Text = frmPlugin.FilterNames(3)
            lblT5.Text = frmPlugin.FilterNames(4)
            lblT6.Text = frmPlugin.FilterNames(5)
            lblT7.Text = frmPlugin.FilterNames(6)
            lblT8.Text = frmPlugin.FilterNames(7)

            lblT1.BackColor = frmPlugin.TraceColors(0)
            lblT2.BackColor = frmPlugin.TraceColors(1)
            lblT3.BackColor = frmPlugin.TraceColors(2)
            lblT4.BackColor = frmPlugin.TraceColors(3)
            lblT5.BackColor = frmPlugin.TraceColors(4)
            lblT6.BackColor = frmPlugin.TraceColors(5)
            lblT7.BackColor = frmPlugin.TraceColors(6)
            lblT8.BackColor = frmPlugin.TraceColors(7)

            ' All eight labels get the single text colour that Button1_Click stored on
            ' frmPlugin.ListView1.
            lblT1.ForeColor = frmPlugin.ListView1.ForeColor
            lblT2.ForeColor = frmPlugin.ListView1.ForeColor
            lblT3.ForeColor = frmPlugin.ListView1.ForeColor
            lblT4.ForeColor = frmPlugin.ListView1.ForeColor
            lblT5.ForeColor = frmPlugin.ListView1.ForeColor
            lblT6.ForeColor = frmPlugin.ListView1.ForeColor
            lblT7.ForeColor = frmPlugin.ListView1.ForeColor
            lblT8.ForeColor = frmPlugin.ListView1.ForeColor

        Else
            ' With no saved filters, every ID box starts empty. If applied as they are, they all
            ' store 256.
            txtID0_0.Text = ""
            txtID1_0.Text = ""
            txtID2_0.Text = ""
            txtID3_0.Text = ""

            txtID0_1.Text = ""
            txtID1_1.Text = ""
            txtID2_1.Text = ""
            txtID3_1.Text = ""

            txtID0_2.Text = ""
            txtID1_2.Text = ""
            txtID2_2.Text = ""
            txtID3_2.Text = ""

            txtID0_3.Text = ""
            txtID1_3.Text = ""
            txtID2_3.Text = ""
            txtID3_3.Text = ""


            txtID0_4.Text = ""
            txtID1_4.Text = ""
            txtID2_4.Text = ""
            txtID3_4.Text = ""

            txtID0_5.Text = ""
            txtID1_5.Text = ""
            txtID2_5.Text = ""
            txtID3_5.Text = ""
            txtID0_6.Text = ""
            txtID1_6.Text = ""
            txtID2_6.Text = ""
            txtID3_6.Text = ""
            txtID0_7.Text = ""
            txtID1_7.Text = ""
            txtID2_7.Text = ""
            txtID3_7.Text = ""

            ' Default names are the row numbers counted from 1, so lblT1 shows "1" for row 0.
            lblT1.Text = "1"
            lblT2.Text = "2"
            lblT3.Text = "3"
            lblT4.Text = "4"
            lblT5.Text = "5"
            lblT6.Text = "6"
            lblT7.Text = "7"
            lblT8.Text = "8"

            ' Default trace colours for rows 0 to 7, given as red, green and blue components with
            ' full alpha.
            lblT1.BackColor = System.Drawing.Color.FromArgb(230, 25, 75)
            lblT2.BackColor = System.Drawing.Color.FromArgb(60, 180, 75)
            lblT3.BackColor = System.Drawing.Color.FromArgb(255, 225, 25)
            lblT4.BackColor = System.Drawing.Color.FromArgb(0, 130, 200)
            lblT5.BackColor = System.Drawing.Color.FromArgb(245, 130, 48)
            lblT6.BackColor = System.Drawing.Color.FromArgb(145, 30, 180)
            lblT7.BackColor = System.Drawing.Color.FromArgb(70, 240, 240)
            lblT8.BackColor = System.Drawing.Color.FromArgb(240, 50, 230)

            ' Default text colour for every label. Button1_Click copies it to ListView1 through
            ' lblT1.
            lblT1.ForeColor = Color.Black
            lblT2.ForeColor = Color.Black
            lblT3.ForeColor = Color.Black
            lblT4.ForeColor = Color.Black
            lblT5.ForeColor = Color.Black
            lblT6.ForeColor = Color.Black
            lblT7.ForeColor = Color.Black
            lblT8.ForeColor = Color.Black
        End If

    End Sub

    Private Sub ChangeNameToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeNameToolStripMenuItem.Click
        ' The menu item's Owner is the context menu, and its SourceControl is the label that was
        ' right-clicked. The casts require that chain; any other owner or source control throws
        ' InvalidCastException here.
        Dim iLabel As Label = CType(CType(CType(sender, Windows.Forms.ToolStripMenuItem).Owner, Windows.Forms.ContextMenuStrip).SourceControl, Windows.Forms.Label)
        ' InputBox returns "" when cancelled, so an empty answer keeps the old name.
        Dim NewName As String = InputBox("enter new name", , iLabel.Text)
        If NewName <> "" Then iLabel.Text = NewName
    End Sub

    ''' <summary>
    ''' Lets the user pick a new back colour, and so a new trace colour, for the right-clicked label
    ''' only. The dialog opens on the label's current colour, and cancelling keeps it.
    ''' </summary>
    Private Sub ChangeColorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeColorToolStripMenuItem.Click
        Dim iLabel As Label = CType(CType(CType(sender, Windows.Forms.ToolStripMenuItem).Owner, Windows.Forms.ContextMenuStrip).SourceControl, Windows.Forms.Label)
        Dim dlg As New ColorDialog
        dlg.Color = iLabel.BackColor
        If (dlg.ShowDialog = Windows.Forms.DialogResult.OK) Then
            iLabel.BackColor = dlg.Color
        End If


    End Sub

    ''' <summary>
    ''' Sets one text colour on all eight labels at once, starting from the right-clicked label's
    ''' colour. This keeps the shared-ForeColor rule that Button1_Click and Form2_Load depend on.
    ''' </summary>
    Private Sub ChangeForcolor9AllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeForcolor9AllToolStripMenuItem.Click
        Dim iLabel As Label = CType(CType(CType(sender, Windows.Forms.ToolStripMenuItem).Owner, Windows.Forms.ContextMenuStrip).SourceControl, Windows.Forms.Label)
        Dim dlg As New ColorDialog
        dlg.Color = iLabel.ForeColor
        If (dlg.ShowDialog = Windows.Forms.DialogResult.OK) Then
            lblT1.ForeColor = dlg.Color
            lblT2.ForeColor = dlg.Color
            lblT3.ForeColor = dlg.Color
            lblT4.ForeColor = dlg.Color
            lblT5.ForeColor = dlg.Color
            lblT6.ForeColor = dlg.Color
            lblT7.ForeColor = dlg.Color
            lblT8.ForeColor = dlg.Color
        End If

    End Sub

    ''' <summary>
    ''' Pastes clipboard text into the row that belongs to the right-clicked label. The text is
    ''' either eight ID characters on their own or eight ID characters, a dash and a name.
    ''' </summary>
    Private Sub PasteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem.Click
        Dim iLabel As Label = CType(CType(CType(sender, Windows.Forms.ToolStripMenuItem).Owner, Windows.Forms.ContextMenuStrip).SourceControl, Windows.Forms.Label)

        Dim str As String = Clipboard.GetText()
        Dim str2 As String = ""
        ' Example: "0A1B2C3D-Brake" gives str "0A1B2C3D" and str2 "Brake". With several dashes,
        ' only the first two parts are used. A trailing dash leaves str2 empty, so the name is
        ' kept.
        If str.Contains("-") Then
            Dim Result() = Split(str, "-")
            str = Result(0)
            str2 = Result(1)
        End If

        ' The label name chooses the row: lblTm fills the text boxes ending in _(m-1). If the ID
        ' part is not exactly eight characters, nothing changes, not even the name.
        Select Case iLabel.Name
            Case "lblT1"
                If (str.Length = 8) Then
                    txtID0_0.Text = "&h" & Mid(str, 1, 2)
                    txtID1_0.Text = "&h" & Mid(str, 3, 2)
                    txtID2_0.Text = "&h" & Mid(str, 5, 2)
                    txtID3_0.Text = "&h" & Mid(str, 7, 2)
                    ' A name is only written after a valid 8-character ID part, and an empty name
                    ' never replaces the label text.
                    If (str2 <> "") Then
                        lblT1.Text = str2
                    End If

                End If
            Case "lblT2"
                If (str.Length = 8) Then
                    txtID0_1.Text = "&h" & Mid(str, 1, 2)
                    txtID1_1.Text = "&h" & Mid(str, 3, 2)
                    txtID2_1.Text = "&h" & Mid(str, 5, 2)
                    txtID3_1.Text = "&h" & Mid(str, 7, 2)
                    If (str2 <> "") Then
                        lblT2.Text = str2
                    End If

                End If
            Case "lblT3"
                If (str.Length = 8) Then
                    txtID0_2.Text = "&h" & Mid(str, 1, 2)
                    txtID1_2.Text = "&h" & Mid(str, 3, 2)
                    txtID2_2.Text = "&h" & Mid(str, 5, 2)
                    txtID3_2.Text = "&h" & Mid(str, 7, 2)
                    If (str2 <> "") Then
                        lblT3.Text = str2
                    End If

                End If
            Case "lblT4"
                If (str.Length = 8) Then
                    txtID0_3.Text = "&h" & Mid(str, 1, 2)
                    txtID1_3.Text = "&h" & Mid(str, 3, 2)
                    txtID2_3.Text = "&h" & Mid(str, 5, 2)
                    txtID3_3.Text = "&h" & Mid(str, 7, 2)
                    If (str2 <> "") Then
                        lblT4.Text = str2
                    End If

                End If
            Case "lblT5"
                If (str.Length = 8) Then
                    txtID0_4.Text = "&h" & Mid(str, 1, 2)
                    txtID1_4.Text = "&h" & Mid(str, 3, 2)
                    txtID2_4.Text = "&h" & Mid(str, 5, 2)
                    txtID3_4.Text = "&h" & Mid(str, 7, 2)
                    If (str2 <> "") Then
                        lblT5.Text = str2
                    End If
                End If
            Case "lblT6"
                If (str.Length = 8) Then
                    txtID0_5.Text = "&h" & Mid(str, 1, 2)
                    txtID1_5.Text = "&h" & Mid(str, 3, 2)
                    txtID2_5.Text = "&h" & Mid(str, 5, 2)
                    txtID3_5.Text = "&h" & Mid(str, 7, 2)
                    If (str2 <> "") Then
                        lblT6.Text = str2
                    End If
                End If
            Case "lblT7"
                If (str.Length = 8) Then
                    txtID0_6.Text = "&h" & Mid(str, 1, 2)
                    txtID1_6.Text = "&h" & Mid(str, 3, 2)
                    txtID2_6.Text = "&h" & Mid(str, 5, 2)
                    txtID3_6.Text = "&h" & Mid(str, 7, 2)
                    If (str2 <> "") Then
                        lblT7.Text = str2
                    End If
                End If
            Case "lblT8"
                If (str.Length = 8) Then
                    txtID0_7.Text = "&h" & Mid(str, 1, 2)
                    txtID1_7.Text = "&h" & Mid(str, 3, 2)
                    txtID2_7.Text = "&h" & Mid(str, 5, 2)
                    txtID3_7.Text = "&h" & Mid(str, 7, 2)
                    If (str2 <> "") Then
                        lblT8.Text = str2
                    End If
                End If
        End Select


    End Sub

    ''' <summary>
    ''' Empties the four ID boxes of the right-clicked label's row. The same lblTm to row m-1
    ''' mapping applies, and the name and colours stay as they are.
    ''' </summary>
    Private Sub ClearToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearToolStripMenuItem.Click
        Dim iLabel As Label = CType(CType(CType(sender, Windows.Forms.ToolStripMenuItem).Owner, Windows.Forms.ContextMenuStrip).SourceControl, Windows.Forms.Label)
        Select Case iLabel.Name
            Case "lblT1"
                txtID0_0.Text = ""
                txtID1_0.Text = ""
                txtID2_0.Text = ""
                txtID3_0.Text = ""
            Case "lblT2"
                txtID0_1.Text = ""
                txtID1_1.Text = ""
                txtID2_1.Text = ""
                txtID3_1.Text = ""
            Case "lblT3"
                txtID0_2.Text = ""
                txtID1_2.Text = ""
                txtID2_2.Text = ""
                txtID3_2.Text = ""
            Case "lblT4"
                txtID0_3.Text = ""
                txtID1_3.Text = ""
                txtID2_3.Text = ""
                txtID3_3.Text = ""


            Case "lblT5"
                txtID0_4.Text = ""
                txtID1_4.Text = ""
                txtID2_4.Text = ""
                txtID3_4.Text = ""
            Case "lblT6"
                txtID0_5.Text = ""
                txtID1_5.Text = ""
                txtID2_5.Text = ""
                txtID3_5.Text = ""
            Case "lblT7"
                txtID0_6.Text = ""
                txtID1_6.Text = ""
                txtID2_6.Text = ""
                txtID3_6.Text = ""
            Case "lblT8"
                txtID0_7.Text = ""
                txtID1_7.Text = ""
                txtID2_7.Text = ""
                txtID3_7.Text = ""
        End Select
    End Sub

    ''' <summary>
    ''' Writes one line per control in TableLayoutPanel1, including the header labels and the text
    ''' boxes. Any exception is shown in a message; cancelling the dialog writes nothing.
    ''' </summary>
    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click
        Try
            Dim filename As String
            filename = Nothing
            Dim saveFileDialog1 As New SaveFileDialog()

            saveFileDialog1.Filter = "txt files (*.txt)|*.txt|All files (*.*)|*.*"
            ' FilterIndex is 1-based, so 2 makes "All files" the selected filter, and the dialog
            ' adds no .txt extension by itself.
            saveFileDialog1.FilterIndex = 2
            saveFileDialog1.RestoreDirectory = True

            If saveFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                filename = saveFileDialog1.FileName
            Else
                Return
            End If

            ' A StreamWriter opened on a path replaces any file already there.
            Dim objWriter As New System.IO.StreamWriter(filename)

            ' Only the direct children of TableLayoutPanel1 are written. They are read in the
            ' panel's control order, and that order is the line order in the file.
            For Each c As Control In Me.Controls
                Console.WriteLine(c.Name)
                If (c.Name = "TableLayoutPanel1") Then
                    For Each c2 As Control In c.Controls
                        ' Each line has four colon-separated fields: name, text, back colour and
                        ' text colour as signed ARGB integers. The default first label gives
                        ' "lblT1:1:-1697461:-16777216". The format expects no Text to contain a
                        ' colon, since that would shift the colour fields.
                        objWriter.Write(c2.Name & ":" & c2.Text & ":" & c2.BackColor.ToArgb & ":" & c2.ForeColor.ToArgb)
                        objWriter.WriteLine()
                        Console.WriteLine(c2.Name & ":" & c2.Text & ":" & c2.BackColor.ToArgb & ":" & c2.ForeColor.ToArgb)
                    Next
                End If
            Next

            objWriter.Close()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Reads a file written by SaveToolStripMenuItem_Click back into the grid. Like paste and
    ''' clear, it changes only this form. Button1_Click must still be pressed for frmPlugin to see
    ''' the loaded rows.
    ''' </summary>
    Private Sub LoadToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadToolStripMenuItem.Click
        Try
            Dim filename As String
            filename = Nothing
            Dim openFileDialog1 As New OpenFileDialog()

            openFileDialog1.Filter = "txt files (*.txt)|*.txt|All files (*.*)|*.*"
            openFileDialog1.FilterIndex = 2
            openFileDialog1.RestoreDirectory = True

            If openFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                filename = openFileDialog1.FileName
            Else
                Return
            End If
            Using reader As System.IO.StreamReader = My.Computer.FileSystem.OpenTextFileReader(filename)
                ' Lines are applied in file order. A later line with the same control name
                ' overwrites an earlier one.
                While Not reader.EndOfStream
                    Dim line = reader.ReadLine
                    ' A line with fewer than four fields makes ary(2) or ary(3) throw. The outer Catch
                    ' then ends the load and shows the error, so the lines after it are not read.
                    Dim ary As String() = Split(line, ":")

                    For Each c As Control In Me.Controls
                        If (c.Name = "TableLayoutPanel1") Then
                            For Each c2 As Control In c.Controls
                                ' A control is found by its Name, so a line whose first field
                                ' matches no control in TableLayoutPanel1 changes nothing. Text
                                ' boxes get their back and text colours set as well as their text.
                                If (c2.Name = ary(0)) Then
                                    c2.Text = ary(1)
                                    ' The signed integer text is converted implicitly to Integer,
                                    ' and FromArgb restores the alpha from it. For example,
                                    ' -16777216 comes back as opaque black.
                                    c2.BackColor = Color.FromArgb(ary(2))
                                    c2.ForeColor = Color.FromArgb(ary(3))
                                End If
                            Next
                        End If
                    Next
                End While
            End Using

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the same name, text and colour lines as SaveToolStripMenuItem_Click to the console,
    ''' without opening a file or changing any control.
    ''' </summary>
    Private Sub Button2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        For Each c As Control In Me.Controls
            Console.WriteLine(c.Name)
            If (c.Name = "TableLayoutPanel1") Then
                For Each c2 As Control In c.Controls
                    Console.WriteLine(c2.Name & ":" & c2.Text & ":" & c2.BackColor.ToArgb & ":" & c2.ForeColor.ToArgb)
                Next
            End If
        Next
    End Sub
End Class

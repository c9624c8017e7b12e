' Draws a strip chart of host catalog values into one large bitmap, which the picture box shows as
' its background. On each timer tick, every channel in CanChannels is read from objHost, mapped to
' a row, and plotted one column further right, at log_time. Setting ResetTheScope makes the next
' tick, after it draws, restart at column zero and redraw the grid through ResetScope. Menus and
' controls change the tick interval, the shown size, and save the bitmap as a JPEG.
Imports System
Imports System.Drawing
Imports System.Diagnostics

Public Class Scope
    ''' <summary>
    ''' Pixel column of the latest samples; it grows by one per tick and returns to zero on reset.
    ''' </summary>
    Dim log_time As Integer
    Const Scope_H As Integer = 5000
    Const Scope_W As Integer = 5000
    Const GridSize As Integer = 50
    Dim JustNumbers As Boolean
    Dim TimeUpdate As New Stopwatch
    ''' <summary>
    ''' Holds the last tick's work time, which ResetScope adds to the interval in its time labels.
    ''' </summary>
    Dim UpdateSpeed As TimeSpan     'time for objhost actions to complete FYI
    Dim TheMs As Integer

    ''' <summary>
    ''' The bitmap is Scope_W by Scope_H, the picture box size, so trace y and grid labels line
    ''' up. At 32 bits per pixel it holds about 100 MB.
    ''' </summary>
    Dim scopeImage As New Bitmap(Scope_W, Scope_H)
    ''' <summary>
    ''' Drawing goes into scopeImage, so traces build up across ticks until ResetScope clears it.
    ''' </summary>
    Dim scope_gfx As Graphics = Graphics.FromImage(scopeImage)

    Dim tt As New ToolTip
    Dim TipString As String = ""

    Private Sub Scope_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ClosePlugin()
    End Sub

    Private Sub tmrGraph_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrGraph.Tick

        If Not (IsNothing(CanChannels)) Then

            TimeUpdate.Start() 'start the test timeupdate time
            log_time += 1 'x axis position for current values

            For Each aCanChan As CAN_Channel In CanChannels

                'pull a value
                aCanChan.Value = objHost.GetCatalogValue(aCanChan.CatIndex)

                'scale it up  
                aCanChan.Feedback = (Scope_H - aCanChan.Value) * aCanChan.Scale

                'offset the graph to the middle of the screen if desired
                Dim y As Integer = aCanChan.Feedback - aCanChan.Offset

                'print the trace a little dot and lines
                scope_gfx.DrawEllipse(aCanChan.Pen, log_time, y, aCanChan.Size, aCanChan.Size)

                ' The segment is vertical, joining the previous sample to this one in the same
                ' column, because x moves only one pixel per tick.
                scope_gfx.DrawLine(aCanChan.Pen, New Point(log_time, aCanChan.PrevPos), New Point(log_time, y))
                aCanChan.PrevPos = y 'save the y for next time


            Next

            Me.picGraph.BackgroundImage = scopeImage
            Me.picGraph.Refresh()

            ' UpdateSpeed covers only this tick's reads and drawing, and Reset lets the next Start
            ' measure from zero.
            TimeUpdate.Stop() 'actually stop the test time for this app
            UpdateSpeed = TimeUpdate.Elapsed
            TimeUpdate.Reset()  'reset

            'clear the data for new configured channels
            If (ResetTheScope = True) Then
                ' The reset runs after this tick has drawn, so its samples are cleared, and the
                ' next tick draws at column 1.
                log_time = 0 'reset the x axis, so it shows from the beginning
                ResetScope(JustNumbers)

                JustNumbers = False
                ResetTheScope = False

            End If

        End If


    End Sub

    ''' <summary>
    ''' Fills all eleven slots of CanColors, indexes 0 to 10.
    ''' </summary>
    Public Sub SetupColors()
        CanColors(0) = Color.Cyan

        CanColors(1) = Color.Yellow
        CanColors(2) = Color.Magenta
        CanColors(3) = Color.Lime
        CanColors(4) = Color.HotPink
        CanColors(5) = Color.MediumSlateBlue
        CanColors(6) = Color.Orange
        CanColors(7) = Color.BlanchedAlmond
        CanColors(8) = Color.Fuchsia
        CanColors(9) = Color.LightSkyBlue
        CanColors(10) = Color.Red
    End Sub

    Private Sub Scope_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Text = "CAN Scope 0.5 Alpha"

        SetupColors()

        picGraph.Size = New Size(Scope_W, Scope_H)


        tmrGraph.Enabled = True
        ' The bitmap starts blank, so the first tick draws the grid.
        ResetTheScope = True

        'scroll panel to the latest data as it comes in
        Panel1.AutoScrollPosition = New Point(0, picGraph.Height)

        With tt
            .AutoPopDelay = 5000 ' default
            .InitialDelay = 1000
            .ReshowDelay = 500
            .ShowAlways = True
            .ToolTipTitle = "CAN Value"
            .IsBalloon = True
        End With

    End Sub

    Private Sub SettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SettingsToolStripMenuItem.Click

        Dim settingsForm As New Settings

        ' The dialog opens with the current interval, which is written back only on OK; it is
        ' disposed by hand because a form shown with ShowDialog is not disposed when it closes.
        settingsForm.NumericUpDown1.Value = tmrGraph.Interval

        settingsForm.ShowDialog(Me)

        If (settingsForm.DialogResult = Windows.Forms.DialogResult.OK) Then
            tmrGraph.Interval = CInt(settingsForm.NumericUpDown1.Value)
        End If
        settingsForm.Dispose()

    End Sub

    ''' <summary>
    ''' Clears the bitmap to black, then draws grid lines every 50 pixels with their labels; when
    ''' NumbersOnly is True, only the labels are written.
    ''' </summary>
    Sub ResetScope(ByVal NumbersOnly As Boolean)

        scope_gfx.Clear(Color.Black)

        Dim gridPen As Pen = New Pen(Color.FromArgb(24, 24, 24), 0)

        Dim f As System.Drawing.Font = New System.Drawing.Font("Small Fonts", 7)
        Dim b As System.Drawing.SolidBrush = New System.Drawing.SolidBrush(Color.FromArgb(228, 228, 228))

        Dim TheGrid As Double = scopeImage.Width / GridSize

        For i As Double = 0 To TheGrid

            Dim x As Integer = scopeImage.Width / GridSize * i

            If (NumbersOnly = False) Then
                scope_gfx.DrawLine(gridPen, 0, x, scopeImage.Width, x) 'draw the lines
            End If

            ' This is the time label for grid step i: with a 100 ms interval and 4 ms of update
            ' time, step 10 reads 10 * 104 / 50 = 20.8. Milliseconds is only the millisecond part
            ' of the time span.
            Dim TimeLabel As Double = i * (tmrGraph.Interval + UpdateSpeed.Milliseconds) / GridSize

            scope_gfx.DrawString(TimeLabel, f, b, New Point(x, scopeImage.Height - 20)) 'write in the numbers
        Next

        For i As Double = 0 To scopeImage.Height / GridSize

            Dim x As Integer = scopeImage.Height / GridSize * i

            If (NumbersOnly = False) Then
                scope_gfx.DrawLine(gridPen, x, 0, x, scopeImage.Height) 'draw the lines
            End If

            ' The left-edge labels count down from the top: row 0 reads 5000, row 500 (i = 10)
            ' reads 4000, and row 5000 (i = 100) reads -5000.
            scope_gfx.DrawString((GridSize - i) * (scopeImage.Height / GridSize), f, b, New Point(0, x)) 'write in the numbers
        Next
        gridPen.Dispose()
        f.Dispose()
        b.Dispose()

    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' The button follows the timer: green "Stop" while it runs, red "Start" while it is
        ' paused.
        tmrGraph.Enabled = Not tmrGraph.Enabled

        If (tmrGraph.Enabled = True) Then
            Button1.Text = "Stop"
            Button1.BackColor = Color.Green
        Else
            Button1.Text = "Start"
            Button1.BackColor = Color.Red
        End If

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' This only raises the flag; the clearing is done by the next tick, so nothing resets
        ' while the timer is stopped.
        ResetTheScope = True

    End Sub

    Private Sub TrackBar1_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar1.Scroll

        ' Only the picture box shrinks; the bitmap keeps its 5000 by 5000 size.
        picGraph.Width = Scope_W - TrackBar1.Value
        picGraph.Height = Scope_H - TrackBar1.Value

    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click
        TrackBar1.Value = 0
        picGraph.Width = Scope_W - TrackBar1.Value
        picGraph.Height = Scope_H - TrackBar1.Value
    End Sub

    Private Sub SaveFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveFileToolStripMenuItem.Click

        Dim SaveDialog As New SaveFileDialog

        ' Set the filters.
        SaveDialog.Filter = "jpeg files (*.jpeg)|*.jpeg"
        SaveDialog.FilterIndex = 2
        SaveDialog.RestoreDirectory = True

        'show it
        If (SaveDialog.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            ' Saves the whole bitmap, grid and traces together, not just the part in view.
            scopeImage.Save(SaveDialog.FileName, Drawing.Imaging.ImageFormat.Jpeg)
        End If
        SaveDialog.Dispose()


    End Sub

    Private Sub picGraph_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picGraph.MouseMove
        ' Turns the cursor row into a reading the way traces map it with Scale 1 and Offset 0, so
        ' row 100 gives 4900.
        TipString = (Scope_H - e.Y)
    End Sub

    Private Sub picGraph_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles picGraph.MouseHover

    End Sub

    Private Sub picGraph_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picGraph.MouseDown
        ' The tooltip text is set on the click, so the tip shows the row from the last mouse
        ' movement.
        tt.SetToolTip(Me.picGraph, TipString)
    End Sub

    Private Sub AddCursorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddCursorToolStripMenuItem.Click

    End Sub

End Class

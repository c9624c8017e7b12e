''' <summary>
''' The scope's settings dialog: the sample interval in milliseconds.
''' </summary>
Public Class Settings
    Inherits System.Windows.Forms.Form

    Friend WithEvents NumericUpDown1 As New NumericUpDown
    Friend WithEvents OKButton As New Button
    Friend WithEvents CancelButton1 As New Button

    Public Sub New()
        Dim Label1 As New Label With {.Text = "Sample interval (ms)", .Location = New Point(12, 15), .AutoSize = True}
        ' The interval stays between 1 and 10000 ms, so a value of zero can never be chosen.
        NumericUpDown1.Minimum = 1
        NumericUpDown1.Maximum = 10000
        NumericUpDown1.Location = New Point(140, 12)
        OKButton.Text = "OK"
        ' With a DialogResult set, a click closes a dialog shown by ShowDialog and returns that
        ' result, so neither button needs a Click handler.
        OKButton.DialogResult = DialogResult.OK
        OKButton.Location = New Point(60, 50)
        CancelButton1.Text = "Cancel"
        CancelButton1.DialogResult = DialogResult.Cancel
        CancelButton1.Location = New Point(145, 50)
        Me.Controls.AddRange(New Control() {Label1, NumericUpDown1, OKButton, CancelButton1})
        ' Enter then acts as OK and Esc as Cancel.
        Me.AcceptButton = OKButton
        Me.CancelButton = CancelButton1
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.ClientSize = New Size(280, 90)
        Me.StartPosition = FormStartPosition.CenterParent
        Me.Text = "Settings"
    End Sub
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtID = New System.Windows.Forms.TextBox()
        Me.txtMessage = New System.Windows.Forms.TextBox()
        Me.txtLoops = New System.Windows.Forms.TextBox()
        Me.numDelay = New System.Windows.Forms.NumericUpDown()
        Me.btnAddCanMessage = New System.Windows.Forms.Button()
        Me.lstMessages = New System.Windows.Forms.ListBox()
        Me.btnRemoveLastMessage = New System.Windows.Forms.Button()
        Me.btnClearMessages = New System.Windows.Forms.Button()
        Me.txtTime = New System.Windows.Forms.TextBox()
        Me.btnTransmit = New System.Windows.Forms.Button()
        Me.btnStop = New System.Windows.Forms.Button()
        CType(Me.numDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "ID (8 hex digits)"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 41)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Data (hex bytes)"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 67)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Loops"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 93)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Delay (ms)"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 329)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "Time limit (ms, 0 = none)"
        '
        'txtID
        '
        Me.txtID.Location = New System.Drawing.Point(150, 9)
        Me.txtID.Name = "txtID"
        Me.txtID.TabIndex = 0
        Me.txtID.Width = 140
        Me.txtID.Text = "18EF0000"
        '
        'txtMessage
        '
        Me.txtMessage.Location = New System.Drawing.Point(150, 35)
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.TabIndex = 1
        Me.txtMessage.Width = 140
        Me.txtMessage.Text = "00 00 00 00 00 00 00 00"
        '
        'txtLoops
        '
        Me.txtLoops.Location = New System.Drawing.Point(150, 61)
        Me.txtLoops.Name = "txtLoops"
        Me.txtLoops.TabIndex = 2
        Me.txtLoops.Width = 60
        Me.txtLoops.Text = "0"
        '
        'numDelay
        '
        Me.numDelay.Location = New System.Drawing.Point(150, 87)
        Me.numDelay.Name = "numDelay"
        Me.numDelay.TabIndex = 3
        Me.numDelay.Width = 60
        Me.numDelay.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numDelay.Maximum = New Decimal(New Integer() {60000, 0, 0, 0})
        Me.numDelay.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'btnAddCanMessage
        '
        Me.btnAddCanMessage.Location = New System.Drawing.Point(220, 86)
        Me.btnAddCanMessage.Name = "btnAddCanMessage"
        Me.btnAddCanMessage.TabIndex = 4
        Me.btnAddCanMessage.Width = 70
        Me.btnAddCanMessage.Text = "Add"
        '
        'lstMessages
        '
        Me.lstMessages.Location = New System.Drawing.Point(12, 116)
        Me.lstMessages.Name = "lstMessages"
        Me.lstMessages.TabIndex = 5
        Me.lstMessages.Width = 278
        Me.lstMessages.Height = 173
        '
        'btnRemoveLastMessage
        '
        Me.btnRemoveLastMessage.Location = New System.Drawing.Point(12, 292)
        Me.btnRemoveLastMessage.Name = "btnRemoveLastMessage"
        Me.btnRemoveLastMessage.TabIndex = 6
        Me.btnRemoveLastMessage.Width = 90
        Me.btnRemoveLastMessage.Text = "Remove last"
        '
        'btnClearMessages
        '
        Me.btnClearMessages.Location = New System.Drawing.Point(108, 292)
        Me.btnClearMessages.Name = "btnClearMessages"
        Me.btnClearMessages.TabIndex = 7
        Me.btnClearMessages.Width = 60
        Me.btnClearMessages.Text = "Clear"
        '
        'txtTime
        '
        Me.txtTime.Location = New System.Drawing.Point(150, 323)
        Me.txtTime.Name = "txtTime"
        Me.txtTime.TabIndex = 8
        Me.txtTime.Width = 60
        Me.txtTime.Text = "0"
        '
        'btnTransmit
        '
        Me.btnTransmit.Location = New System.Drawing.Point(12, 352)
        Me.btnTransmit.Name = "btnTransmit"
        Me.btnTransmit.TabIndex = 9
        Me.btnTransmit.Width = 90
        Me.btnTransmit.Text = "Transmit"
        '
        'btnStop
        '
        Me.btnStop.Location = New System.Drawing.Point(108, 352)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.TabIndex = 10
        Me.btnStop.Width = 60
        Me.btnStop.Enabled = False
        Me.btnStop.Text = "Stop"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(302, 387)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1, Me.Label2, Me.Label3, Me.Label4, Me.Label5, Me.txtID, Me.txtMessage, Me.txtLoops, Me.numDelay, Me.btnAddCanMessage, Me.lstMessages, Me.btnRemoveLastMessage, Me.btnClearMessages, Me.txtTime, Me.btnTransmit, Me.btnStop})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.Text = "CAN Timer"
        CType(Me.numDelay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtID As System.Windows.Forms.TextBox
    Friend WithEvents txtMessage As System.Windows.Forms.TextBox
    Friend WithEvents txtLoops As System.Windows.Forms.TextBox
    Friend WithEvents numDelay As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnAddCanMessage As System.Windows.Forms.Button
    Friend WithEvents lstMessages As System.Windows.Forms.ListBox
    Friend WithEvents btnRemoveLastMessage As System.Windows.Forms.Button
    Friend WithEvents btnClearMessages As System.Windows.Forms.Button
    Friend WithEvents txtTime As System.Windows.Forms.TextBox
    Friend WithEvents btnTransmit As System.Windows.Forms.Button
    Friend WithEvents btnStop As System.Windows.Forms.Button

End Class

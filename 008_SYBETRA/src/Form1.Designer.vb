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

  'NOTE: The following procedure is required by the Windows Form Designer
  'It can be modified using the Windows Form Designer.  
  'Do not modify it using the code editor.
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container()
    Me.tmrUpdate = New System.Windows.Forms.Timer(Me.components)
    Me.GroupBox1 = New System.Windows.Forms.GroupBox()
    Me.ListView1 = New System.Windows.Forms.ListView()
    Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
    Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
    Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
    Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
    Me.RefreshToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.GroupBox2 = New System.Windows.Forms.GroupBox()
    Me.TextBox1 = New System.Windows.Forms.TextBox()
    Me.Button3 = New System.Windows.Forms.Button()
    Me.Button2 = New System.Windows.Forms.Button()
    Me.Button1 = New System.Windows.Forms.Button()
    Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
    Me.lbl1 = New System.Windows.Forms.Label()
    Me.lbl2 = New System.Windows.Forms.Label()
    Me.lbl3 = New System.Windows.Forms.Label()
    Me.lbl4 = New System.Windows.Forms.Label()
    Me.lbl5 = New System.Windows.Forms.Label()
    Me.lbl6 = New System.Windows.Forms.Label()
    Me.lbl7 = New System.Windows.Forms.Label()
    Me.lbl8 = New System.Windows.Forms.Label()
    Me.lbl9 = New System.Windows.Forms.Label()
    Me.lbl10 = New System.Windows.Forms.Label()
    Me.lbl11 = New System.Windows.Forms.Label()
    Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
    Me.NumericUpDown2 = New System.Windows.Forms.NumericUpDown()
    Me.NumericUpDown3 = New System.Windows.Forms.NumericUpDown()
    Me.NumericUpDown4 = New System.Windows.Forms.NumericUpDown()
    Me.NumericUpDown5 = New System.Windows.Forms.NumericUpDown()
    Me.NumericUpDown6 = New System.Windows.Forms.NumericUpDown()
    Me.NumericUpDown7 = New System.Windows.Forms.NumericUpDown()
    Me.NumericUpDown8 = New System.Windows.Forms.NumericUpDown()
    Me.NumericUpDown9 = New System.Windows.Forms.NumericUpDown()
    Me.NumericUpDown10 = New System.Windows.Forms.NumericUpDown()
    Me.NumericUpDown11 = New System.Windows.Forms.NumericUpDown()
    Me.GroupBox1.SuspendLayout()
    Me.ContextMenuStrip1.SuspendLayout()
    Me.GroupBox2.SuspendLayout()
    Me.TableLayoutPanel1.SuspendLayout()
    CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.NumericUpDown4, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.NumericUpDown5, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.NumericUpDown6, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.NumericUpDown7, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.NumericUpDown8, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.NumericUpDown9, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.NumericUpDown10, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.NumericUpDown11, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'tmrUpdate
    '
    '
    'GroupBox1
    '
    Me.GroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.GroupBox1.Controls.Add(Me.ListView1)
    Me.GroupBox1.Location = New System.Drawing.Point(0, 1)
    Me.GroupBox1.Name = "GroupBox1"
    Me.GroupBox1.Size = New System.Drawing.Size(449, 245)
    Me.GroupBox1.TabIndex = 0
    Me.GroupBox1.TabStop = False
    Me.GroupBox1.Text = "Discovered ECU's"
    '
    'ListView1
    '
    Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
    Me.ListView1.ContextMenuStrip = Me.ContextMenuStrip1
    Me.ListView1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.ListView1.FullRowSelect = True
    Me.ListView1.HideSelection = False
    Me.ListView1.Location = New System.Drawing.Point(3, 16)
    Me.ListView1.Name = "ListView1"
    Me.ListView1.Size = New System.Drawing.Size(443, 226)
    Me.ListView1.TabIndex = 0
    Me.ListView1.UseCompatibleStateImageBehavior = False
    Me.ListView1.View = System.Windows.Forms.View.Details
    '
    'ColumnHeader1
    '
    Me.ColumnHeader1.Text = "Source Address"
    Me.ColumnHeader1.Width = 110
    '
    'ColumnHeader2
    '
    Me.ColumnHeader2.Text = "NAME"
    Me.ColumnHeader2.Width = 150
    '
    'ColumnHeader3
    '
    Me.ColumnHeader3.Text = "Manufacture"
    Me.ColumnHeader3.Width = 115
    '
    'ContextMenuStrip1
    '
    Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RefreshToolStripMenuItem})
    Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
    Me.ContextMenuStrip1.Size = New System.Drawing.Size(114, 26)
    '
    'RefreshToolStripMenuItem
    '
    Me.RefreshToolStripMenuItem.Name = "RefreshToolStripMenuItem"
    Me.RefreshToolStripMenuItem.Size = New System.Drawing.Size(113, 22)
    Me.RefreshToolStripMenuItem.Text = "Refresh"
    '
    'GroupBox2
    '
    Me.GroupBox2.Controls.Add(Me.TextBox1)
    Me.GroupBox2.Controls.Add(Me.Button3)
    Me.GroupBox2.Controls.Add(Me.Button2)
    Me.GroupBox2.Controls.Add(Me.Button1)
    Me.GroupBox2.Controls.Add(Me.TableLayoutPanel1)
    Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.GroupBox2.Enabled = False
    Me.GroupBox2.Location = New System.Drawing.Point(0, 252)
    Me.GroupBox2.Name = "GroupBox2"
    Me.GroupBox2.Size = New System.Drawing.Size(449, 273)
    Me.GroupBox2.TabIndex = 1
    Me.GroupBox2.TabStop = False
    Me.GroupBox2.Text = "ECU Information"
    '
    'TextBox1
    '
    Me.TextBox1.Location = New System.Drawing.Point(289, 163)
    Me.TextBox1.Name = "TextBox1"
    Me.TextBox1.Size = New System.Drawing.Size(154, 20)
    Me.TextBox1.TabIndex = 2
    '
    'Button3
    '
    Me.Button3.Location = New System.Drawing.Point(289, 115)
    Me.Button3.Name = "Button3"
    Me.Button3.Size = New System.Drawing.Size(154, 42)
    Me.Button3.TabIndex = 1
    Me.Button3.Text = "Test Node"
    Me.Button3.UseVisualStyleBackColor = True
    '
    'Button2
    '
    Me.Button2.Enabled = False
    Me.Button2.Location = New System.Drawing.Point(289, 67)
    Me.Button2.Name = "Button2"
    Me.Button2.Size = New System.Drawing.Size(154, 42)
    Me.Button2.TabIndex = 1
    Me.Button2.Text = "Cancel Changes"
    Me.Button2.UseVisualStyleBackColor = True
    '
    'Button1
    '
    Me.Button1.Enabled = False
    Me.Button1.Location = New System.Drawing.Point(289, 19)
    Me.Button1.Name = "Button1"
    Me.Button1.Size = New System.Drawing.Size(154, 42)
    Me.Button1.TabIndex = 1
    Me.Button1.Text = "Write Changes"
    Me.Button1.UseVisualStyleBackColor = True
    '
    'TableLayoutPanel1
    '
    Me.TableLayoutPanel1.ColumnCount = 2
    Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 52.70758!))
    Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 47.29242!))
    Me.TableLayoutPanel1.Controls.Add(Me.lbl1, 0, 0)
    Me.TableLayoutPanel1.Controls.Add(Me.lbl2, 0, 1)
    Me.TableLayoutPanel1.Controls.Add(Me.lbl3, 0, 2)
    Me.TableLayoutPanel1.Controls.Add(Me.lbl4, 0, 3)
    Me.TableLayoutPanel1.Controls.Add(Me.lbl5, 0, 4)
    Me.TableLayoutPanel1.Controls.Add(Me.lbl6, 0, 5)
    Me.TableLayoutPanel1.Controls.Add(Me.lbl7, 0, 6)
    Me.TableLayoutPanel1.Controls.Add(Me.lbl8, 0, 7)
    Me.TableLayoutPanel1.Controls.Add(Me.lbl9, 0, 8)
    Me.TableLayoutPanel1.Controls.Add(Me.lbl10, 0, 9)
    Me.TableLayoutPanel1.Controls.Add(Me.lbl11, 0, 10)
    Me.TableLayoutPanel1.Controls.Add(Me.NumericUpDown1, 1, 0)
    Me.TableLayoutPanel1.Controls.Add(Me.NumericUpDown2, 1, 1)
    Me.TableLayoutPanel1.Controls.Add(Me.NumericUpDown3, 1, 2)
    Me.TableLayoutPanel1.Controls.Add(Me.NumericUpDown4, 1, 3)
    Me.TableLayoutPanel1.Controls.Add(Me.NumericUpDown5, 1, 4)
    Me.TableLayoutPanel1.Controls.Add(Me.NumericUpDown6, 1, 5)
    Me.TableLayoutPanel1.Controls.Add(Me.NumericUpDown7, 1, 6)
    Me.TableLayoutPanel1.Controls.Add(Me.NumericUpDown8, 1, 7)
    Me.TableLayoutPanel1.Controls.Add(Me.NumericUpDown9, 1, 8)
    Me.TableLayoutPanel1.Controls.Add(Me.NumericUpDown10, 1, 9)
    Me.TableLayoutPanel1.Controls.Add(Me.NumericUpDown11, 1, 10)
    Me.TableLayoutPanel1.Location = New System.Drawing.Point(6, 19)
    Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
    Me.TableLayoutPanel1.RowCount = 11
    Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
    Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
    Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
    Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
    Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
    Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
    Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
    Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
    Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
    Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
    Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
    Me.TableLayoutPanel1.Size = New System.Drawing.Size(277, 248)
    Me.TableLayoutPanel1.TabIndex = 0
    '
    'lbl1
    '
    Me.lbl1.AutoSize = True
    Me.lbl1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.lbl1.Location = New System.Drawing.Point(3, 0)
    Me.lbl1.Name = "lbl1"
    Me.lbl1.Size = New System.Drawing.Size(139, 22)
    Me.lbl1.TabIndex = 0
    Me.lbl1.Text = "Source Address:"
    Me.lbl1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'lbl2
    '
    Me.lbl2.AutoSize = True
    Me.lbl2.Dock = System.Windows.Forms.DockStyle.Fill
    Me.lbl2.Location = New System.Drawing.Point(3, 22)
    Me.lbl2.Name = "lbl2"
    Me.lbl2.Size = New System.Drawing.Size(139, 22)
    Me.lbl2.TabIndex = 0
    Me.lbl2.Text = "Arbitrary Address Capable:"
    Me.lbl2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'lbl3
    '
    Me.lbl3.AutoSize = True
    Me.lbl3.Dock = System.Windows.Forms.DockStyle.Fill
    Me.lbl3.Location = New System.Drawing.Point(3, 44)
    Me.lbl3.Name = "lbl3"
    Me.lbl3.Size = New System.Drawing.Size(139, 22)
    Me.lbl3.TabIndex = 0
    Me.lbl3.Text = "Industry Group:"
    Me.lbl3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'lbl4
    '
    Me.lbl4.AutoSize = True
    Me.lbl4.Dock = System.Windows.Forms.DockStyle.Fill
    Me.lbl4.Location = New System.Drawing.Point(3, 66)
    Me.lbl4.Name = "lbl4"
    Me.lbl4.Size = New System.Drawing.Size(139, 22)
    Me.lbl4.TabIndex = 0
    Me.lbl4.Text = "Vehicle System Instance:"
    Me.lbl4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'lbl5
    '
    Me.lbl5.AutoSize = True
    Me.lbl5.Dock = System.Windows.Forms.DockStyle.Fill
    Me.lbl5.Location = New System.Drawing.Point(3, 88)
    Me.lbl5.Name = "lbl5"
    Me.lbl5.Size = New System.Drawing.Size(139, 22)
    Me.lbl5.TabIndex = 0
    Me.lbl5.Text = "Vehicle System:"
    Me.lbl5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'lbl6
    '
    Me.lbl6.AutoSize = True
    Me.lbl6.Dock = System.Windows.Forms.DockStyle.Fill
    Me.lbl6.Location = New System.Drawing.Point(3, 110)
    Me.lbl6.Name = "lbl6"
    Me.lbl6.Size = New System.Drawing.Size(139, 22)
    Me.lbl6.TabIndex = 0
    Me.lbl6.Text = "Reserved:"
    Me.lbl6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'lbl7
    '
    Me.lbl7.AutoSize = True
    Me.lbl7.Dock = System.Windows.Forms.DockStyle.Fill
    Me.lbl7.Location = New System.Drawing.Point(3, 132)
    Me.lbl7.Name = "lbl7"
    Me.lbl7.Size = New System.Drawing.Size(139, 22)
    Me.lbl7.TabIndex = 0
    Me.lbl7.Text = "Function:"
    Me.lbl7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'lbl8
    '
    Me.lbl8.AutoSize = True
    Me.lbl8.Dock = System.Windows.Forms.DockStyle.Fill
    Me.lbl8.Location = New System.Drawing.Point(3, 154)
    Me.lbl8.Name = "lbl8"
    Me.lbl8.Size = New System.Drawing.Size(139, 22)
    Me.lbl8.TabIndex = 0
    Me.lbl8.Text = "Function Instance:"
    Me.lbl8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'lbl9
    '
    Me.lbl9.AutoSize = True
    Me.lbl9.Dock = System.Windows.Forms.DockStyle.Fill
    Me.lbl9.Location = New System.Drawing.Point(3, 176)
    Me.lbl9.Name = "lbl9"
    Me.lbl9.Size = New System.Drawing.Size(139, 22)
    Me.lbl9.TabIndex = 0
    Me.lbl9.Text = "ECU Instance:"
    Me.lbl9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'lbl10
    '
    Me.lbl10.AutoSize = True
    Me.lbl10.Dock = System.Windows.Forms.DockStyle.Fill
    Me.lbl10.Location = New System.Drawing.Point(3, 198)
    Me.lbl10.Name = "lbl10"
    Me.lbl10.Size = New System.Drawing.Size(139, 22)
    Me.lbl10.TabIndex = 0
    Me.lbl10.Text = "Manufacturer Code:"
    Me.lbl10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'lbl11
    '
    Me.lbl11.AutoSize = True
    Me.lbl11.Dock = System.Windows.Forms.DockStyle.Fill
    Me.lbl11.Location = New System.Drawing.Point(3, 220)
    Me.lbl11.Name = "lbl11"
    Me.lbl11.Size = New System.Drawing.Size(139, 28)
    Me.lbl11.TabIndex = 0
    Me.lbl11.Text = "Identity Number:"
    Me.lbl11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'NumericUpDown1
    '
    Me.NumericUpDown1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.NumericUpDown1.Location = New System.Drawing.Point(148, 3)
    Me.NumericUpDown1.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
    Me.NumericUpDown1.Name = "NumericUpDown1"
    Me.NumericUpDown1.Size = New System.Drawing.Size(126, 20)
    Me.NumericUpDown1.TabIndex = 1
    '
    'NumericUpDown2
    '
    Me.NumericUpDown2.Dock = System.Windows.Forms.DockStyle.Fill
    Me.NumericUpDown2.Location = New System.Drawing.Point(148, 25)
    Me.NumericUpDown2.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
    Me.NumericUpDown2.Name = "NumericUpDown2"
    Me.NumericUpDown2.Size = New System.Drawing.Size(126, 20)
    Me.NumericUpDown2.TabIndex = 1
    '
    'NumericUpDown3
    '
    Me.NumericUpDown3.Dock = System.Windows.Forms.DockStyle.Fill
    Me.NumericUpDown3.Location = New System.Drawing.Point(148, 47)
    Me.NumericUpDown3.Maximum = New Decimal(New Integer() {7, 0, 0, 0})
    Me.NumericUpDown3.Name = "NumericUpDown3"
    Me.NumericUpDown3.Size = New System.Drawing.Size(126, 20)
    Me.NumericUpDown3.TabIndex = 1
    '
    'NumericUpDown4
    '
    Me.NumericUpDown4.Dock = System.Windows.Forms.DockStyle.Fill
    Me.NumericUpDown4.Location = New System.Drawing.Point(148, 69)
    Me.NumericUpDown4.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
    Me.NumericUpDown4.Name = "NumericUpDown4"
    Me.NumericUpDown4.Size = New System.Drawing.Size(126, 20)
    Me.NumericUpDown4.TabIndex = 1
    '
    'NumericUpDown5
    '
    Me.NumericUpDown5.Dock = System.Windows.Forms.DockStyle.Fill
    Me.NumericUpDown5.Location = New System.Drawing.Point(148, 91)
    Me.NumericUpDown5.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
    Me.NumericUpDown5.Name = "NumericUpDown5"
    Me.NumericUpDown5.Size = New System.Drawing.Size(126, 20)
    Me.NumericUpDown5.TabIndex = 1
    '
    'NumericUpDown6
    '
    Me.NumericUpDown6.Dock = System.Windows.Forms.DockStyle.Fill
    Me.NumericUpDown6.Location = New System.Drawing.Point(148, 113)
    Me.NumericUpDown6.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
    Me.NumericUpDown6.Name = "NumericUpDown6"
    Me.NumericUpDown6.Size = New System.Drawing.Size(126, 20)
    Me.NumericUpDown6.TabIndex = 1
    '
    'NumericUpDown7
    '
    Me.NumericUpDown7.Dock = System.Windows.Forms.DockStyle.Fill
    Me.NumericUpDown7.Location = New System.Drawing.Point(148, 135)
    Me.NumericUpDown7.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
    Me.NumericUpDown7.Name = "NumericUpDown7"
    Me.NumericUpDown7.Size = New System.Drawing.Size(126, 20)
    Me.NumericUpDown7.TabIndex = 1
    '
    'NumericUpDown8
    '
    Me.NumericUpDown8.Dock = System.Windows.Forms.DockStyle.Fill
    Me.NumericUpDown8.Location = New System.Drawing.Point(148, 157)
    Me.NumericUpDown8.Maximum = New Decimal(New Integer() {31, 0, 0, 0})
    Me.NumericUpDown8.Name = "NumericUpDown8"
    Me.NumericUpDown8.Size = New System.Drawing.Size(126, 20)
    Me.NumericUpDown8.TabIndex = 1
    '
    'NumericUpDown9
    '
    Me.NumericUpDown9.Dock = System.Windows.Forms.DockStyle.Fill
    Me.NumericUpDown9.Location = New System.Drawing.Point(148, 179)
    Me.NumericUpDown9.Maximum = New Decimal(New Integer() {7, 0, 0, 0})
    Me.NumericUpDown9.Name = "NumericUpDown9"
    Me.NumericUpDown9.Size = New System.Drawing.Size(126, 20)
    Me.NumericUpDown9.TabIndex = 1
    '
    'NumericUpDown10
    '
    Me.NumericUpDown10.Dock = System.Windows.Forms.DockStyle.Fill
    Me.NumericUpDown10.Location = New System.Drawing.Point(148, 201)
    Me.NumericUpDown10.Maximum = New Decimal(New Integer() {2047, 0, 0, 0})
    Me.NumericUpDown10.Name = "NumericUpDown10"
    Me.NumericUpDown10.Size = New System.Drawing.Size(126, 20)
    Me.NumericUpDown10.TabIndex = 1
    '
    'NumericUpDown11
    '
    Me.NumericUpDown11.Dock = System.Windows.Forms.DockStyle.Fill
    Me.NumericUpDown11.Location = New System.Drawing.Point(148, 223)
    Me.NumericUpDown11.Maximum = New Decimal(New Integer() {2097151, 0, 0, 0})
    Me.NumericUpDown11.Name = "NumericUpDown11"
    Me.NumericUpDown11.Size = New System.Drawing.Size(126, 20)
    Me.NumericUpDown11.TabIndex = 1
    '
    'Form1
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(449, 525)
    Me.Controls.Add(Me.GroupBox2)
    Me.Controls.Add(Me.GroupBox1)
    Me.DoubleBuffered = True
    Me.MaximizeBox = False
    Me.Name = "Form1"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
    Me.Text = "J1939 Service Tool"
    Me.GroupBox1.ResumeLayout(False)
    Me.ContextMenuStrip1.ResumeLayout(False)
    Me.GroupBox2.ResumeLayout(False)
    Me.GroupBox2.PerformLayout()
    Me.TableLayoutPanel1.ResumeLayout(False)
    Me.TableLayoutPanel1.PerformLayout()
    CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.NumericUpDown4, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.NumericUpDown5, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.NumericUpDown6, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.NumericUpDown7, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.NumericUpDown8, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.NumericUpDown9, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.NumericUpDown10, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.NumericUpDown11, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents tmrUpdate As System.Windows.Forms.Timer
  Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
  Friend WithEvents ListView1 As System.Windows.Forms.ListView
  Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
  Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
  Friend WithEvents lbl1 As System.Windows.Forms.Label
  Friend WithEvents lbl2 As System.Windows.Forms.Label
  Friend WithEvents lbl3 As System.Windows.Forms.Label
  Friend WithEvents lbl4 As System.Windows.Forms.Label
  Friend WithEvents lbl5 As System.Windows.Forms.Label
  Friend WithEvents lbl6 As System.Windows.Forms.Label
  Friend WithEvents lbl7 As System.Windows.Forms.Label
  Friend WithEvents lbl8 As System.Windows.Forms.Label
  Friend WithEvents lbl9 As System.Windows.Forms.Label
  Friend WithEvents lbl10 As System.Windows.Forms.Label
  Friend WithEvents lbl11 As System.Windows.Forms.Label
  Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
  Friend WithEvents NumericUpDown2 As System.Windows.Forms.NumericUpDown
  Friend WithEvents NumericUpDown3 As System.Windows.Forms.NumericUpDown
  Friend WithEvents NumericUpDown4 As System.Windows.Forms.NumericUpDown
  Friend WithEvents NumericUpDown5 As System.Windows.Forms.NumericUpDown
  Friend WithEvents NumericUpDown6 As System.Windows.Forms.NumericUpDown
  Friend WithEvents NumericUpDown7 As System.Windows.Forms.NumericUpDown
  Friend WithEvents NumericUpDown8 As System.Windows.Forms.NumericUpDown
  Friend WithEvents NumericUpDown9 As System.Windows.Forms.NumericUpDown
  Friend WithEvents NumericUpDown10 As System.Windows.Forms.NumericUpDown
  Friend WithEvents NumericUpDown11 As System.Windows.Forms.NumericUpDown
  Friend WithEvents Button1 As System.Windows.Forms.Button
  Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
  Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
  Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
  Friend WithEvents RefreshToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents Button2 As System.Windows.Forms.Button
  Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
  Friend WithEvents Button3 As System.Windows.Forms.Button
  Friend WithEvents TextBox1 As System.Windows.Forms.TextBox

End Class

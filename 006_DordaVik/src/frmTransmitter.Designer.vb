<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTransmitter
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
        Me.cbRepeat = New System.Windows.Forms.CheckBox()
        Me.bSend = New System.Windows.Forms.Button()
        Me.numsD3 = New System.Windows.Forms.NumericUpDown()
        Me.numsID3 = New System.Windows.Forms.NumericUpDown()
        Me.numsD6 = New System.Windows.Forms.NumericUpDown()
        Me.numsD2 = New System.Windows.Forms.NumericUpDown()
        Me.numsID2 = New System.Windows.Forms.NumericUpDown()
        Me.numsD5 = New System.Windows.Forms.NumericUpDown()
        Me.numsD1 = New System.Windows.Forms.NumericUpDown()
        Me.numsID1 = New System.Windows.Forms.NumericUpDown()
        Me.numsD4 = New System.Windows.Forms.NumericUpDown()
        Me.numsD0 = New System.Windows.Forms.NumericUpDown()
        Me.numsID0 = New System.Windows.Forms.NumericUpDown()
        Me.numTime = New System.Windows.Forms.NumericUpDown()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.numDLC = New System.Windows.Forms.NumericUpDown()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FIleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.numsD7 = New System.Windows.Forms.NumericUpDown()
        CType(Me.numsD3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numsID3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numsD6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numsD2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numsID2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numsD5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numsD1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numsID1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numsD4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numsD0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numsID0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numDLC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.numsD7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cbRepeat
        '
        Me.cbRepeat.AutoSize = True
        Me.cbRepeat.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cbRepeat.Location = New System.Drawing.Point(315, 3)
        Me.cbRepeat.Name = "cbRepeat"
        Me.cbRepeat.Size = New System.Drawing.Size(46, 20)
        Me.cbRepeat.TabIndex = 22
        Me.cbRepeat.Text = "rpt"
        Me.cbRepeat.UseVisualStyleBackColor = True
        '
        'bSend
        '
        Me.bSend.Dock = System.Windows.Forms.DockStyle.Fill
        Me.bSend.Location = New System.Drawing.Point(263, 3)
        Me.bSend.Name = "bSend"
        Me.bSend.Size = New System.Drawing.Size(46, 20)
        Me.bSend.TabIndex = 21
        Me.bSend.Text = "Send"
        Me.bSend.UseVisualStyleBackColor = True
        '
        'numsD3
        '
        Me.numsD3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.numsD3.Enabled = False
        Me.numsD3.Hexadecimal = True
        Me.numsD3.Location = New System.Drawing.Point(159, 42)
        Me.numsD3.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.numsD3.Name = "numsD3"
        Me.numsD3.Size = New System.Drawing.Size(46, 20)
        Me.numsD3.TabIndex = 16
        Me.numsD3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'numsID3
        '
        Me.numsID3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.numsID3.Hexadecimal = True
        Me.numsID3.Location = New System.Drawing.Point(159, 3)
        Me.numsID3.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.numsID3.Name = "numsID3"
        Me.numsID3.Size = New System.Drawing.Size(46, 20)
        Me.numsID3.TabIndex = 15
        Me.numsID3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'numsD6
        '
        Me.numsD6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.numsD6.Enabled = False
        Me.numsD6.Hexadecimal = True
        Me.numsD6.Location = New System.Drawing.Point(315, 42)
        Me.numsD6.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.numsD6.Name = "numsD6"
        Me.numsD6.Size = New System.Drawing.Size(46, 20)
        Me.numsD6.TabIndex = 18
        Me.numsD6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'numsD2
        '
        Me.numsD2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.numsD2.Enabled = False
        Me.numsD2.Hexadecimal = True
        Me.numsD2.Location = New System.Drawing.Point(107, 42)
        Me.numsD2.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.numsD2.Name = "numsD2"
        Me.numsD2.Size = New System.Drawing.Size(46, 20)
        Me.numsD2.TabIndex = 19
        Me.numsD2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'numsID2
        '
        Me.numsID2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.numsID2.Hexadecimal = True
        Me.numsID2.Location = New System.Drawing.Point(107, 3)
        Me.numsID2.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.numsID2.Name = "numsID2"
        Me.numsID2.Size = New System.Drawing.Size(46, 20)
        Me.numsID2.TabIndex = 20
        Me.numsID2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'numsD5
        '
        Me.numsD5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.numsD5.Enabled = False
        Me.numsD5.Hexadecimal = True
        Me.numsD5.Location = New System.Drawing.Point(263, 42)
        Me.numsD5.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.numsD5.Name = "numsD5"
        Me.numsD5.Size = New System.Drawing.Size(46, 20)
        Me.numsD5.TabIndex = 11
        Me.numsD5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'numsD1
        '
        Me.numsD1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.numsD1.Enabled = False
        Me.numsD1.Hexadecimal = True
        Me.numsD1.Location = New System.Drawing.Point(55, 42)
        Me.numsD1.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.numsD1.Name = "numsD1"
        Me.numsD1.Size = New System.Drawing.Size(46, 20)
        Me.numsD1.TabIndex = 10
        Me.numsD1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'numsID1
        '
        Me.numsID1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.numsID1.Hexadecimal = True
        Me.numsID1.Location = New System.Drawing.Point(55, 3)
        Me.numsID1.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.numsID1.Name = "numsID1"
        Me.numsID1.Size = New System.Drawing.Size(46, 20)
        Me.numsID1.TabIndex = 9
        Me.numsID1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'numsD4
        '
        Me.numsD4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.numsD4.Enabled = False
        Me.numsD4.Hexadecimal = True
        Me.numsD4.Location = New System.Drawing.Point(211, 42)
        Me.numsD4.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.numsD4.Name = "numsD4"
        Me.numsD4.Size = New System.Drawing.Size(46, 20)
        Me.numsD4.TabIndex = 12
        Me.numsD4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'numsD0
        '
        Me.numsD0.Dock = System.Windows.Forms.DockStyle.Fill
        Me.numsD0.Enabled = False
        Me.numsD0.Hexadecimal = True
        Me.numsD0.Location = New System.Drawing.Point(3, 42)
        Me.numsD0.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.numsD0.Name = "numsD0"
        Me.numsD0.Size = New System.Drawing.Size(46, 20)
        Me.numsD0.TabIndex = 14
        Me.numsD0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'numsID0
        '
        Me.numsID0.Dock = System.Windows.Forms.DockStyle.Fill
        Me.numsID0.Hexadecimal = True
        Me.numsID0.Location = New System.Drawing.Point(3, 3)
        Me.numsID0.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.numsID0.Name = "numsID0"
        Me.numsID0.Size = New System.Drawing.Size(46, 20)
        Me.numsID0.TabIndex = 13
        Me.numsID0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'numTime
        '
        Me.numTime.Dock = System.Windows.Forms.DockStyle.Fill
        Me.numTime.Location = New System.Drawing.Point(367, 3)
        Me.numTime.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.numTime.Name = "numTime"
        Me.numTime.Size = New System.Drawing.Size(47, 20)
        Me.numTime.TabIndex = 17
        Me.numTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numTime.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'Timer1
        '
        Me.Timer1.Interval = 10
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'numDLC
        '
        Me.numDLC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.numDLC.Hexadecimal = True
        Me.numDLC.Location = New System.Drawing.Point(211, 3)
        Me.numDLC.Maximum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.numDLC.Name = "numDLC"
        Me.numDLC.Size = New System.Drawing.Size(46, 20)
        Me.numDLC.TabIndex = 24
        Me.numDLC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FIleToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(436, 24)
        Me.MenuStrip1.TabIndex = 25
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FIleToolStripMenuItem
        '
        Me.FIleToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LoadToolStripMenuItem, Me.SaveToolStripMenuItem})
        Me.FIleToolStripMenuItem.Name = "FIleToolStripMenuItem"
        Me.FIleToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FIleToolStripMenuItem.Text = "File"
        '
        'LoadToolStripMenuItem
        '
        Me.LoadToolStripMenuItem.Name = "LoadToolStripMenuItem"
        Me.LoadToolStripMenuItem.Size = New System.Drawing.Size(123, 22)
        Me.LoadToolStripMenuItem.Text = "Open"
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(123, 22)
        Me.SaveToolStripMenuItem.Text = "Save As..."
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Location = New System.Drawing.Point(211, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(46, 13)
        Me.Label1.TabIndex = 26
        Me.Label1.Text = "DLC"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Location = New System.Drawing.Point(3, 65)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(46, 15)
        Me.Label2.TabIndex = 26
        Me.Label2.Text = "D0"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Location = New System.Drawing.Point(55, 65)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(46, 15)
        Me.Label3.TabIndex = 26
        Me.Label3.Text = "D1"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.Location = New System.Drawing.Point(107, 65)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(46, 15)
        Me.Label4.TabIndex = 26
        Me.Label4.Text = "D2"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label5.Location = New System.Drawing.Point(159, 65)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(46, 15)
        Me.Label5.TabIndex = 26
        Me.Label5.Text = "D3"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label6.Location = New System.Drawing.Point(211, 65)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(46, 15)
        Me.Label6.TabIndex = 26
        Me.Label6.Text = "D4"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label7.Location = New System.Drawing.Point(263, 65)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(46, 15)
        Me.Label7.TabIndex = 26
        Me.Label7.Text = "D5"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label8.Location = New System.Drawing.Point(315, 65)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(46, 15)
        Me.Label8.TabIndex = 26
        Me.Label8.Text = "D6"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label10.Location = New System.Drawing.Point(3, 26)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(46, 13)
        Me.Label10.TabIndex = 26
        Me.Label10.Text = "ID0"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label11.Location = New System.Drawing.Point(55, 26)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(46, 13)
        Me.Label11.TabIndex = 26
        Me.Label11.Text = "ID2"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label12.Location = New System.Drawing.Point(107, 26)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(46, 13)
        Me.Label12.TabIndex = 26
        Me.Label12.Text = "ID3"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label13.Location = New System.Drawing.Point(159, 26)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(46, 13)
        Me.Label13.TabIndex = 26
        Me.Label13.Text = "ID4"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 12
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.Controls.Add(Me.numsID0, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.numTime, 11, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.cbRepeat, 10, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label9, 11, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.numsID1, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label8, 10, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.numsID2, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label7, 9, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.numsID3, 7, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label6, 8, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label10, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label5, 7, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label11, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label13, 7, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label12, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.numDLC, 8, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 8, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.numsD0, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.numsD1, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.numsD7, 11, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.numsD2, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.numsD6, 10, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.numsD3, 7, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.numsD5, 9, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.numsD4, 8, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.bSend, 9, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(12, 27)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(417, 80)
        Me.TableLayoutPanel1.TabIndex = 27
        '
        'Label9
        '
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label9.Location = New System.Drawing.Point(367, 65)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(47, 15)
        Me.Label9.TabIndex = 26
        Me.Label9.Text = "D7"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'numsD7
        '
        Me.numsD7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.numsD7.Enabled = False
        Me.numsD7.Hexadecimal = True
        Me.numsD7.Location = New System.Drawing.Point(367, 42)
        Me.numsD7.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.numsD7.Name = "numsD7"
        Me.numsD7.Size = New System.Drawing.Size(47, 20)
        Me.numsD7.TabIndex = 17
        Me.numsD7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'frmTransmitter
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(436, 120)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmTransmitter"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "CAN Transmitter"
        CType(Me.numsD3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numsID3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numsD6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numsD2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numsID2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numsD5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numsD1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numsID1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numsD4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numsD0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numsID0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numDLC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.numsD7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cbRepeat As System.Windows.Forms.CheckBox
    Friend WithEvents bSend As System.Windows.Forms.Button
    Friend WithEvents numsD3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numsID3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numsD6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numsD2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numsID2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numsD5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numsD1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numsID1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numsD4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numsD0 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numsID0 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numTime As System.Windows.Forms.NumericUpDown
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents numDLC As System.Windows.Forms.NumericUpDown
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FIleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LoadToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents numsD7 As System.Windows.Forms.NumericUpDown
End Class

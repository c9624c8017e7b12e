<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblT4 = New System.Windows.Forms.Label()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ChangeNameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChangeColorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChangeForcolor9AllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PasteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.lblT3 = New System.Windows.Forms.Label()
        Me.lblT2 = New System.Windows.Forms.Label()
        Me.lblT1 = New System.Windows.Forms.Label()
        Me.txtID0_3 = New System.Windows.Forms.TextBox()
        Me.txtID0_2 = New System.Windows.Forms.TextBox()
        Me.txtID0_1 = New System.Windows.Forms.TextBox()
        Me.txtID0_0 = New System.Windows.Forms.TextBox()
        Me.txtID1_3 = New System.Windows.Forms.TextBox()
        Me.txtID1_2 = New System.Windows.Forms.TextBox()
        Me.txtID1_1 = New System.Windows.Forms.TextBox()
        Me.txtID1_0 = New System.Windows.Forms.TextBox()
        Me.txtID2_3 = New System.Windows.Forms.TextBox()
        Me.txtID2_2 = New System.Windows.Forms.TextBox()
        Me.txtID2_1 = New System.Windows.Forms.TextBox()
        Me.txtID2_0 = New System.Windows.Forms.TextBox()
        Me.txtID3_3 = New System.Windows.Forms.TextBox()
        Me.txtID3_2 = New System.Windows.Forms.TextBox()
        Me.txtID3_1 = New System.Windows.Forms.TextBox()
        Me.txtID3_0 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lblT5 = New System.Windows.Forms.Label()
        Me.lblT6 = New System.Windows.Forms.Label()
        Me.lblT7 = New System.Windows.Forms.Label()
        Me.lblT8 = New System.Windows.Forms.Label()
        Me.txtID0_4 = New System.Windows.Forms.TextBox()
        Me.txtID1_4 = New System.Windows.Forms.TextBox()
        Me.txtID2_4 = New System.Windows.Forms.TextBox()
        Me.txtID3_4 = New System.Windows.Forms.TextBox()
        Me.txtID0_5 = New System.Windows.Forms.TextBox()
        Me.txtID1_5 = New System.Windows.Forms.TextBox()
        Me.txtID2_5 = New System.Windows.Forms.TextBox()
        Me.txtID3_5 = New System.Windows.Forms.TextBox()
        Me.txtID0_6 = New System.Windows.Forms.TextBox()
        Me.txtID1_6 = New System.Windows.Forms.TextBox()
        Me.txtID2_6 = New System.Windows.Forms.TextBox()
        Me.txtID3_6 = New System.Windows.Forms.TextBox()
        Me.txtID0_7 = New System.Windows.Forms.TextBox()
        Me.txtID1_7 = New System.Windows.Forms.TextBox()
        Me.txtID2_7 = New System.Windows.Forms.TextBox()
        Me.txtID3_7 = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FIleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 5
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel1.Controls.Add(Me.lblT4, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.lblT3, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.lblT2, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lblT1, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.txtID0_3, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.txtID0_2, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.txtID0_1, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.txtID0_0, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.txtID1_3, 2, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.txtID1_2, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.txtID1_1, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.txtID1_0, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.txtID2_3, 3, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.txtID2_2, 3, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.txtID2_1, 3, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.txtID2_0, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.txtID3_3, 4, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.txtID3_2, 4, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.txtID3_1, 4, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.txtID3_0, 4, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label5, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label6, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label7, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label8, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label9, 4, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblT5, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.lblT6, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.lblT7, 0, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.lblT8, 0, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.txtID0_4, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.txtID1_4, 2, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.txtID2_4, 3, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.txtID3_4, 4, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.txtID0_5, 1, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.txtID1_5, 2, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.txtID2_5, 3, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.txtID3_5, 4, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.txtID0_6, 1, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.txtID1_6, 2, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.txtID2_6, 3, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.txtID3_6, 4, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.txtID0_7, 1, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.txtID1_7, 2, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.txtID2_7, 3, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.txtID3_7, 4, 8)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(4, 27)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 9
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.37255!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.58823!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(332, 255)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'lblT4
        '
        Me.lblT4.AutoSize = True
        Me.lblT4.BackColor = System.Drawing.SystemColors.Window
        Me.lblT4.ContextMenuStrip = Me.ContextMenuStrip1
        Me.lblT4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblT4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblT4.Location = New System.Drawing.Point(3, 112)
        Me.lblT4.Name = "lblT4"
        Me.lblT4.Size = New System.Drawing.Size(60, 29)
        Me.lblT4.TabIndex = 4
        Me.lblT4.Text = "4"
        Me.lblT4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ChangeNameToolStripMenuItem, Me.ChangeColorToolStripMenuItem, Me.ChangeForcolor9AllToolStripMenuItem, Me.PasteToolStripMenuItem, Me.ClearToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(188, 114)
        '
        'ChangeNameToolStripMenuItem
        '
        Me.ChangeNameToolStripMenuItem.Name = "ChangeNameToolStripMenuItem"
        Me.ChangeNameToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.ChangeNameToolStripMenuItem.Text = "Change Name"
        '
        'ChangeColorToolStripMenuItem
        '
        Me.ChangeColorToolStripMenuItem.Name = "ChangeColorToolStripMenuItem"
        Me.ChangeColorToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.ChangeColorToolStripMenuItem.Text = "Change Backcolor"
        '
        'ChangeForcolor9AllToolStripMenuItem
        '
        Me.ChangeForcolor9AllToolStripMenuItem.Name = "ChangeForcolor9AllToolStripMenuItem"
        Me.ChangeForcolor9AllToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.ChangeForcolor9AllToolStripMenuItem.Text = "Change Forcolor (All)"
        '
        'PasteToolStripMenuItem
        '
        Me.PasteToolStripMenuItem.Name = "PasteToolStripMenuItem"
        Me.PasteToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.PasteToolStripMenuItem.Text = "Paste"
        '
        'ClearToolStripMenuItem
        '
        Me.ClearToolStripMenuItem.Name = "ClearToolStripMenuItem"
        Me.ClearToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.ClearToolStripMenuItem.Text = "Clear"
        '
        'lblT3
        '
        Me.lblT3.AutoSize = True
        Me.lblT3.BackColor = System.Drawing.SystemColors.Window
        Me.lblT3.ContextMenuStrip = Me.ContextMenuStrip1
        Me.lblT3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblT3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblT3.Location = New System.Drawing.Point(3, 84)
        Me.lblT3.Name = "lblT3"
        Me.lblT3.Size = New System.Drawing.Size(60, 28)
        Me.lblT3.TabIndex = 4
        Me.lblT3.Text = "3"
        Me.lblT3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblT2
        '
        Me.lblT2.AutoSize = True
        Me.lblT2.BackColor = System.Drawing.SystemColors.Window
        Me.lblT2.ContextMenuStrip = Me.ContextMenuStrip1
        Me.lblT2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblT2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblT2.Location = New System.Drawing.Point(3, 56)
        Me.lblT2.Name = "lblT2"
        Me.lblT2.Size = New System.Drawing.Size(60, 28)
        Me.lblT2.TabIndex = 4
        Me.lblT2.Text = "2"
        Me.lblT2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblT1
        '
        Me.lblT1.AutoSize = True
        Me.lblT1.BackColor = System.Drawing.SystemColors.Window
        Me.lblT1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.lblT1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblT1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblT1.Location = New System.Drawing.Point(3, 28)
        Me.lblT1.Name = "lblT1"
        Me.lblT1.Size = New System.Drawing.Size(60, 28)
        Me.lblT1.TabIndex = 4
        Me.lblT1.Text = "1"
        Me.lblT1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtID0_3
        '
        Me.txtID0_3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtID0_3.Location = New System.Drawing.Point(69, 115)
        Me.txtID0_3.Name = "txtID0_3"
        Me.txtID0_3.Size = New System.Drawing.Size(60, 20)
        Me.txtID0_3.TabIndex = 12
        '
        'txtID0_2
        '
        Me.txtID0_2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtID0_2.Location = New System.Drawing.Point(69, 87)
        Me.txtID0_2.Name = "txtID0_2"
        Me.txtID0_2.Size = New System.Drawing.Size(60, 20)
        Me.txtID0_2.TabIndex = 8
        '
        'txtID0_1
        '
        Me.txtID0_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtID0_1.Location = New System.Drawing.Point(69, 59)
        Me.txtID0_1.Name = "txtID0_1"
        Me.txtID0_1.Size = New System.Drawing.Size(60, 20)
        Me.txtID0_1.TabIndex = 4
        '
        'txtID0_0
        '
        Me.txtID0_0.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtID0_0.Location = New System.Drawing.Point(69, 31)
        Me.txtID0_0.Name = "txtID0_0"
        Me.txtID0_0.Size = New System.Drawing.Size(60, 20)
        Me.txtID0_0.TabIndex = 0
        '
        'txtID1_3
        '
        Me.txtID1_3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtID1_3.Location = New System.Drawing.Point(135, 115)
        Me.txtID1_3.Name = "txtID1_3"
        Me.txtID1_3.Size = New System.Drawing.Size(60, 20)
        Me.txtID1_3.TabIndex = 1
        '
        'txtID1_2
        '
        Me.txtID1_2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtID1_2.Location = New System.Drawing.Point(135, 87)
        Me.txtID1_2.Name = "txtID1_2"
        Me.txtID1_2.Size = New System.Drawing.Size(60, 20)
        Me.txtID1_2.TabIndex = 9
        '
        'txtID1_1
        '
        Me.txtID1_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtID1_1.Location = New System.Drawing.Point(135, 59)
        Me.txtID1_1.Name = "txtID1_1"
        Me.txtID1_1.Size = New System.Drawing.Size(60, 20)
        Me.txtID1_1.TabIndex = 5
        '
        'txtID1_0
        '
        Me.txtID1_0.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtID1_0.Location = New System.Drawing.Point(135, 31)
        Me.txtID1_0.Name = "txtID1_0"
        Me.txtID1_0.Size = New System.Drawing.Size(60, 20)
        Me.txtID1_0.TabIndex = 1
        '
        'txtID2_3
        '
        Me.txtID2_3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtID2_3.Location = New System.Drawing.Point(201, 115)
        Me.txtID2_3.Name = "txtID2_3"
        Me.txtID2_3.Size = New System.Drawing.Size(60, 20)
        Me.txtID2_3.TabIndex = 2
        '
        'txtID2_2
        '
        Me.txtID2_2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtID2_2.Location = New System.Drawing.Point(201, 87)
        Me.txtID2_2.Name = "txtID2_2"
        Me.txtID2_2.Size = New System.Drawing.Size(60, 20)
        Me.txtID2_2.TabIndex = 10
        '
        'txtID2_1
        '
        Me.txtID2_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtID2_1.Location = New System.Drawing.Point(201, 59)
        Me.txtID2_1.Name = "txtID2_1"
        Me.txtID2_1.Size = New System.Drawing.Size(60, 20)
        Me.txtID2_1.TabIndex = 6
        '
        'txtID2_0
        '
        Me.txtID2_0.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtID2_0.Location = New System.Drawing.Point(201, 31)
        Me.txtID2_0.Name = "txtID2_0"
        Me.txtID2_0.Size = New System.Drawing.Size(60, 20)
        Me.txtID2_0.TabIndex = 2
        '
        'txtID3_3
        '
        Me.txtID3_3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtID3_3.Location = New System.Drawing.Point(267, 115)
        Me.txtID3_3.Name = "txtID3_3"
        Me.txtID3_3.Size = New System.Drawing.Size(62, 20)
        Me.txtID3_3.TabIndex = 3
        '
        'txtID3_2
        '
        Me.txtID3_2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtID3_2.Location = New System.Drawing.Point(267, 87)
        Me.txtID3_2.Name = "txtID3_2"
        Me.txtID3_2.Size = New System.Drawing.Size(62, 20)
        Me.txtID3_2.TabIndex = 11
        '
        'txtID3_1
        '
        Me.txtID3_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtID3_1.Location = New System.Drawing.Point(267, 59)
        Me.txtID3_1.Name = "txtID3_1"
        Me.txtID3_1.Size = New System.Drawing.Size(62, 20)
        Me.txtID3_1.TabIndex = 7
        '
        'txtID3_0
        '
        Me.txtID3_0.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtID3_0.Location = New System.Drawing.Point(267, 31)
        Me.txtID3_0.Name = "txtID3_0"
        Me.txtID3_0.Size = New System.Drawing.Size(62, 20)
        Me.txtID3_0.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label5.Location = New System.Drawing.Point(3, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(60, 28)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "right click for more"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label6.Location = New System.Drawing.Point(69, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(60, 28)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "ID Byte 0"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label7.Location = New System.Drawing.Point(135, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(60, 28)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "ID Byte 1"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label8.Location = New System.Drawing.Point(201, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(60, 28)
        Me.Label8.TabIndex = 6
        Me.Label8.Text = "ID Byte 2"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label9.Location = New System.Drawing.Point(267, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(62, 28)
        Me.Label9.TabIndex = 6
        Me.Label9.Text = "ID Byte 3"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblT5
        '
        Me.lblT5.AutoSize = True
        Me.lblT5.BackColor = System.Drawing.SystemColors.Window
        Me.lblT5.ContextMenuStrip = Me.ContextMenuStrip1
        Me.lblT5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblT5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblT5.Location = New System.Drawing.Point(3, 141)
        Me.lblT5.Name = "lblT5"
        Me.lblT5.Size = New System.Drawing.Size(60, 27)
        Me.lblT5.TabIndex = 4
        Me.lblT5.Text = "5"
        Me.lblT5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblT6
        '
        Me.lblT6.AutoSize = True
        Me.lblT6.BackColor = System.Drawing.SystemColors.Window
        Me.lblT6.ContextMenuStrip = Me.ContextMenuStrip1
        Me.lblT6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblT6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblT6.Location = New System.Drawing.Point(3, 168)
        Me.lblT6.Name = "lblT6"
        Me.lblT6.Size = New System.Drawing.Size(60, 28)
        Me.lblT6.TabIndex = 4
        Me.lblT6.Text = "6"
        Me.lblT6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblT7
        '
        Me.lblT7.AutoSize = True
        Me.lblT7.BackColor = System.Drawing.SystemColors.Window
        Me.lblT7.ContextMenuStrip = Me.ContextMenuStrip1
        Me.lblT7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblT7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblT7.Location = New System.Drawing.Point(3, 196)
        Me.lblT7.Name = "lblT7"
        Me.lblT7.Size = New System.Drawing.Size(60, 28)
        Me.lblT7.TabIndex = 4
        Me.lblT7.Text = "7"
        Me.lblT7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblT8
        '
        Me.lblT8.AutoSize = True
        Me.lblT8.BackColor = System.Drawing.SystemColors.Window
        Me.lblT8.ContextMenuStrip = Me.ContextMenuStrip1
        Me.lblT8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblT8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblT8.Location = New System.Drawing.Point(3, 224)
        Me.lblT8.Name = "lblT8"
        Me.lblT8.Size = New System.Drawing.Size(60, 31)
        Me.lblT8.TabIndex = 4
        Me.lblT8.Text = "8"
        Me.lblT8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtID0_4
        '
        Me.txtID0_4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtID0_4.Location = New System.Drawing.Point(69, 144)
        Me.txtID0_4.Name = "txtID0_4"
        Me.txtID0_4.Size = New System.Drawing.Size(60, 20)
        Me.txtID0_4.TabIndex = 0
        '
        'txtID1_4
        '
        Me.txtID1_4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtID1_4.Location = New System.Drawing.Point(135, 144)
        Me.txtID1_4.Name = "txtID1_4"
        Me.txtID1_4.Size = New System.Drawing.Size(60, 20)
        Me.txtID1_4.TabIndex = 0
        '
        'txtID2_4
        '
        Me.txtID2_4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtID2_4.Location = New System.Drawing.Point(201, 144)
        Me.txtID2_4.Name = "txtID2_4"
        Me.txtID2_4.Size = New System.Drawing.Size(60, 20)
        Me.txtID2_4.TabIndex = 0
        '
        'txtID3_4
        '
        Me.txtID3_4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtID3_4.Location = New System.Drawing.Point(267, 144)
        Me.txtID3_4.Name = "txtID3_4"
        Me.txtID3_4.Size = New System.Drawing.Size(62, 20)
        Me.txtID3_4.TabIndex = 0
        '
        'txtID0_5
        '
        Me.txtID0_5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtID0_5.Location = New System.Drawing.Point(69, 171)
        Me.txtID0_5.Name = "txtID0_5"
        Me.txtID0_5.Size = New System.Drawing.Size(60, 20)
        Me.txtID0_5.TabIndex = 0
        '
        'txtID1_5
        '
        Me.txtID1_5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtID1_5.Location = New System.Drawing.Point(135, 171)
        Me.txtID1_5.Name = "txtID1_5"
        Me.txtID1_5.Size = New System.Drawing.Size(60, 20)
        Me.txtID1_5.TabIndex = 0
        '
        'txtID2_5
        '
        Me.txtID2_5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtID2_5.Location = New System.Drawing.Point(201, 171)
        Me.txtID2_5.Name = "txtID2_5"
        Me.txtID2_5.Size = New System.Drawing.Size(60, 20)
        Me.txtID2_5.TabIndex = 0
        '
        'txtID3_5
        '
        Me.txtID3_5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtID3_5.Location = New System.Drawing.Point(267, 171)
        Me.txtID3_5.Name = "txtID3_5"
        Me.txtID3_5.Size = New System.Drawing.Size(62, 20)
        Me.txtID3_5.TabIndex = 0
        '
        'txtID0_6
        '
        Me.txtID0_6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtID0_6.Location = New System.Drawing.Point(69, 199)
        Me.txtID0_6.Name = "txtID0_6"
        Me.txtID0_6.Size = New System.Drawing.Size(60, 20)
        Me.txtID0_6.TabIndex = 0
        '
        'txtID1_6
        '
        Me.txtID1_6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtID1_6.Location = New System.Drawing.Point(135, 199)
        Me.txtID1_6.Name = "txtID1_6"
        Me.txtID1_6.Size = New System.Drawing.Size(60, 20)
        Me.txtID1_6.TabIndex = 0
        '
        'txtID2_6
        '
        Me.txtID2_6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtID2_6.Location = New System.Drawing.Point(201, 199)
        Me.txtID2_6.Name = "txtID2_6"
        Me.txtID2_6.Size = New System.Drawing.Size(60, 20)
        Me.txtID2_6.TabIndex = 0
        '
        'txtID3_6
        '
        Me.txtID3_6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtID3_6.Location = New System.Drawing.Point(267, 199)
        Me.txtID3_6.Name = "txtID3_6"
        Me.txtID3_6.Size = New System.Drawing.Size(62, 20)
        Me.txtID3_6.TabIndex = 0
        '
        'txtID0_7
        '
        Me.txtID0_7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtID0_7.Location = New System.Drawing.Point(69, 227)
        Me.txtID0_7.Name = "txtID0_7"
        Me.txtID0_7.Size = New System.Drawing.Size(60, 20)
        Me.txtID0_7.TabIndex = 0
        '
        'txtID1_7
        '
        Me.txtID1_7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtID1_7.Location = New System.Drawing.Point(135, 227)
        Me.txtID1_7.Name = "txtID1_7"
        Me.txtID1_7.Size = New System.Drawing.Size(60, 20)
        Me.txtID1_7.TabIndex = 0
        '
        'txtID2_7
        '
        Me.txtID2_7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtID2_7.Location = New System.Drawing.Point(201, 227)
        Me.txtID2_7.Name = "txtID2_7"
        Me.txtID2_7.Size = New System.Drawing.Size(60, 20)
        Me.txtID2_7.TabIndex = 0
        '
        'txtID3_7
        '
        Me.txtID3_7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtID3_7.Location = New System.Drawing.Point(267, 227)
        Me.txtID3_7.Name = "txtID3_7"
        Me.txtID3_7.Size = New System.Drawing.Size(62, 20)
        Me.txtID3_7.TabIndex = 0
        '
        'Button1
        '
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Button1.Location = New System.Drawing.Point(4, 288)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(330, 28)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "Apply"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FIleToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(341, 24)
        Me.MenuStrip1.TabIndex = 2
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FIleToolStripMenuItem
        '
        Me.FIleToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaveToolStripMenuItem, Me.LoadToolStripMenuItem})
        Me.FIleToolStripMenuItem.Name = "FIleToolStripMenuItem"
        Me.FIleToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FIleToolStripMenuItem.Text = "FIle"
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(100, 22)
        Me.SaveToolStripMenuItem.Text = "Save"
        '
        'LoadToolStripMenuItem
        '
        Me.LoadToolStripMenuItem.Name = "LoadToolStripMenuItem"
        Me.LoadToolStripMenuItem.Size = New System.Drawing.Size(100, 22)
        Me.LoadToolStripMenuItem.Text = "Load"
        '
        'Form2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(341, 325)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Form2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Filters"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents txtID3_0 As System.Windows.Forms.TextBox
    Friend WithEvents txtID2_0 As System.Windows.Forms.TextBox
    Friend WithEvents txtID1_0 As System.Windows.Forms.TextBox
    Friend WithEvents txtID0_0 As System.Windows.Forms.TextBox
    Friend WithEvents txtID0_1 As System.Windows.Forms.TextBox
    Friend WithEvents txtID1_1 As System.Windows.Forms.TextBox
    Friend WithEvents txtID2_1 As System.Windows.Forms.TextBox
    Friend WithEvents txtID3_1 As System.Windows.Forms.TextBox
    Friend WithEvents txtID0_2 As System.Windows.Forms.TextBox
    Friend WithEvents txtID1_2 As System.Windows.Forms.TextBox
    Friend WithEvents txtID2_2 As System.Windows.Forms.TextBox
    Friend WithEvents txtID3_2 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents lblT1 As System.Windows.Forms.Label
    Friend WithEvents lblT2 As System.Windows.Forms.Label
    Friend WithEvents lblT3 As System.Windows.Forms.Label
    Friend WithEvents lblT4 As System.Windows.Forms.Label
    Friend WithEvents txtID0_3 As System.Windows.Forms.TextBox
    Friend WithEvents txtID1_3 As System.Windows.Forms.TextBox
    Friend WithEvents txtID2_3 As System.Windows.Forms.TextBox
    Friend WithEvents txtID3_3 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lblT5 As System.Windows.Forms.Label
    Friend WithEvents lblT6 As System.Windows.Forms.Label
    Friend WithEvents lblT7 As System.Windows.Forms.Label
    Friend WithEvents lblT8 As System.Windows.Forms.Label
    Friend WithEvents txtID0_4 As System.Windows.Forms.TextBox
    Friend WithEvents txtID1_4 As System.Windows.Forms.TextBox
    Friend WithEvents txtID2_4 As System.Windows.Forms.TextBox
    Friend WithEvents txtID3_4 As System.Windows.Forms.TextBox
    Friend WithEvents txtID0_5 As System.Windows.Forms.TextBox
    Friend WithEvents txtID1_5 As System.Windows.Forms.TextBox
    Friend WithEvents txtID2_5 As System.Windows.Forms.TextBox
    Friend WithEvents txtID3_5 As System.Windows.Forms.TextBox
    Friend WithEvents txtID0_6 As System.Windows.Forms.TextBox
    Friend WithEvents txtID1_6 As System.Windows.Forms.TextBox
    Friend WithEvents txtID2_6 As System.Windows.Forms.TextBox
    Friend WithEvents txtID3_6 As System.Windows.Forms.TextBox
    Friend WithEvents txtID0_7 As System.Windows.Forms.TextBox
    Friend WithEvents txtID1_7 As System.Windows.Forms.TextBox
    Friend WithEvents txtID2_7 As System.Windows.Forms.TextBox
    Friend WithEvents txtID3_7 As System.Windows.Forms.TextBox
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ChangeNameToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChangeColorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChangeForcolor9AllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PasteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FIleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LoadToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class

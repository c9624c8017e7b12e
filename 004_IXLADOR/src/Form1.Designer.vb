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
        Me.TransmitTimer = New System.Windows.Forms.Timer(Me.components)
        Me.OutputBit16 = New System.Windows.Forms.CheckBox()
        Me.OutputBit0 = New System.Windows.Forms.CheckBox()
        Me.OutputBit28 = New System.Windows.Forms.CheckBox()
        Me.OutputBit21 = New System.Windows.Forms.CheckBox()
        Me.OutputBit12 = New System.Windows.Forms.CheckBox()
        Me.OutputBit24 = New System.Windows.Forms.CheckBox()
        Me.OutputBit5 = New System.Windows.Forms.CheckBox()
        Me.OutputBit20 = New System.Windows.Forms.CheckBox()
        Me.OutputBit8 = New System.Windows.Forms.CheckBox()
        Me.OutputBit29 = New System.Windows.Forms.CheckBox()
        Me.OutputBit4 = New System.Windows.Forms.CheckBox()
        Me.OutputBit17 = New System.Windows.Forms.CheckBox()
        Me.OutputBit13 = New System.Windows.Forms.CheckBox()
        Me.OutputBit27 = New System.Windows.Forms.CheckBox()
        Me.OutputBit1 = New System.Windows.Forms.CheckBox()
        Me.OutputBit22 = New System.Windows.Forms.CheckBox()
        Me.OutputBit11 = New System.Windows.Forms.CheckBox()
        Me.OutputBit25 = New System.Windows.Forms.CheckBox()
        Me.OutputBit6 = New System.Windows.Forms.CheckBox()
        Me.OutputBit19 = New System.Windows.Forms.CheckBox()
        Me.OutputBit9 = New System.Windows.Forms.CheckBox()
        Me.OutputBit31 = New System.Windows.Forms.CheckBox()
        Me.OutputBit3 = New System.Windows.Forms.CheckBox()
        Me.OutputBit30 = New System.Windows.Forms.CheckBox()
        Me.OutputBit15 = New System.Windows.Forms.CheckBox()
        Me.OutputBit18 = New System.Windows.Forms.CheckBox()
        Me.OutputBit14 = New System.Windows.Forms.CheckBox()
        Me.OutputBit26 = New System.Windows.Forms.CheckBox()
        Me.OutputBit2 = New System.Windows.Forms.CheckBox()
        Me.OutputBit23 = New System.Windows.Forms.CheckBox()
        Me.OutputBit10 = New System.Windows.Forms.CheckBox()
        Me.OutputBit7 = New System.Windows.Forms.CheckBox()
        Me.CheckBox19 = New System.Windows.Forms.CheckBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.numsD7 = New System.Windows.Forms.NumericUpDown()
        Me.numsD3 = New System.Windows.Forms.NumericUpDown()
        Me.numsD6 = New System.Windows.Forms.NumericUpDown()
        Me.numsD2 = New System.Windows.Forms.NumericUpDown()
        Me.numsD5 = New System.Windows.Forms.NumericUpDown()
        Me.numsD1 = New System.Windows.Forms.NumericUpDown()
        Me.numsD4 = New System.Windows.Forms.NumericUpDown()
        Me.numsD0 = New System.Windows.Forms.NumericUpDown()
        Me.ChannelButton4 = New System.Windows.Forms.Button()
        Me.ChannelButton3 = New System.Windows.Forms.Button()
        Me.ChannelButton2 = New System.Windows.Forms.Button()
        Me.ChannelButton1 = New System.Windows.Forms.Button()
        Me.TrackBar4 = New System.Windows.Forms.TrackBar()
        Me.TrackBar3 = New System.Windows.Forms.TrackBar()
        Me.TrackBar2 = New System.Windows.Forms.TrackBar()
        Me.TrackBar1 = New System.Windows.Forms.TrackBar()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblS1 = New System.Windows.Forms.Label()
        Me.lblS2 = New System.Windows.Forms.Label()
        Me.lblS3 = New System.Windows.Forms.Label()
        Me.lblS4 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.numsID0 = New System.Windows.Forms.NumericUpDown()
        Me.numsID1 = New System.Windows.Forms.NumericUpDown()
        Me.numsID2 = New System.Windows.Forms.NumericUpDown()
        Me.numsID3 = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.numsLen = New System.Windows.Forms.NumericUpDown()
        Me.numsTime = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        CType(Me.numsD7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numsD3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numsD6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numsD2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numsD5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numsD1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numsD4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numsD0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        CType(Me.numsID0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numsID1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numsID2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numsID3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numsLen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numsTime, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TransmitTimer
        '
        Me.TransmitTimer.Interval = 10
        '
        'OutputBit16
        '
        Me.OutputBit16.AutoSize = True
        Me.OutputBit16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.OutputBit16.Location = New System.Drawing.Point(3, 53)
        Me.OutputBit16.Name = "OutputBit16"
        Me.OutputBit16.Size = New System.Drawing.Size(58, 19)
        Me.OutputBit16.TabIndex = 9
        Me.OutputBit16.Text = "Out 17"
        Me.OutputBit16.UseVisualStyleBackColor = True
        '
        'OutputBit0
        '
        Me.OutputBit0.AutoSize = True
        Me.OutputBit0.Dock = System.Windows.Forms.DockStyle.Fill
        Me.OutputBit0.Location = New System.Drawing.Point(3, 3)
        Me.OutputBit0.Name = "OutputBit0"
        Me.OutputBit0.Size = New System.Drawing.Size(58, 19)
        Me.OutputBit0.TabIndex = 38
        Me.OutputBit0.Text = "Out 1"
        Me.OutputBit0.UseVisualStyleBackColor = True
        '
        'OutputBit28
        '
        Me.OutputBit28.AutoSize = True
        Me.OutputBit28.Dock = System.Windows.Forms.DockStyle.Fill
        Me.OutputBit28.Location = New System.Drawing.Point(259, 78)
        Me.OutputBit28.Name = "OutputBit28"
        Me.OutputBit28.Size = New System.Drawing.Size(58, 19)
        Me.OutputBit28.TabIndex = 37
        Me.OutputBit28.Text = "Out 29"
        Me.OutputBit28.UseVisualStyleBackColor = True
        '
        'OutputBit21
        '
        Me.OutputBit21.AutoSize = True
        Me.OutputBit21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.OutputBit21.Location = New System.Drawing.Point(323, 53)
        Me.OutputBit21.Name = "OutputBit21"
        Me.OutputBit21.Size = New System.Drawing.Size(58, 19)
        Me.OutputBit21.TabIndex = 36
        Me.OutputBit21.Text = "Out 22"
        Me.OutputBit21.UseVisualStyleBackColor = True
        '
        'OutputBit12
        '
        Me.OutputBit12.AutoSize = True
        Me.OutputBit12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.OutputBit12.Location = New System.Drawing.Point(259, 28)
        Me.OutputBit12.Name = "OutputBit12"
        Me.OutputBit12.Size = New System.Drawing.Size(58, 19)
        Me.OutputBit12.TabIndex = 35
        Me.OutputBit12.Text = "Out 13"
        Me.OutputBit12.UseVisualStyleBackColor = True
        '
        'OutputBit24
        '
        Me.OutputBit24.AutoSize = True
        Me.OutputBit24.Dock = System.Windows.Forms.DockStyle.Fill
        Me.OutputBit24.Location = New System.Drawing.Point(3, 78)
        Me.OutputBit24.Name = "OutputBit24"
        Me.OutputBit24.Size = New System.Drawing.Size(58, 19)
        Me.OutputBit24.TabIndex = 34
        Me.OutputBit24.Text = "Out 25"
        Me.OutputBit24.UseVisualStyleBackColor = True
        '
        'OutputBit5
        '
        Me.OutputBit5.AutoSize = True
        Me.OutputBit5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.OutputBit5.Location = New System.Drawing.Point(323, 3)
        Me.OutputBit5.Name = "OutputBit5"
        Me.OutputBit5.Size = New System.Drawing.Size(58, 19)
        Me.OutputBit5.TabIndex = 33
        Me.OutputBit5.Text = "Out 6"
        Me.OutputBit5.UseVisualStyleBackColor = True
        '
        'OutputBit20
        '
        Me.OutputBit20.AutoSize = True
        Me.OutputBit20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.OutputBit20.Location = New System.Drawing.Point(259, 53)
        Me.OutputBit20.Name = "OutputBit20"
        Me.OutputBit20.Size = New System.Drawing.Size(58, 19)
        Me.OutputBit20.TabIndex = 32
        Me.OutputBit20.Text = "Out 21"
        Me.OutputBit20.UseVisualStyleBackColor = True
        '
        'OutputBit8
        '
        Me.OutputBit8.AutoSize = True
        Me.OutputBit8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.OutputBit8.Location = New System.Drawing.Point(3, 28)
        Me.OutputBit8.Name = "OutputBit8"
        Me.OutputBit8.Size = New System.Drawing.Size(58, 19)
        Me.OutputBit8.TabIndex = 31
        Me.OutputBit8.Text = "Out 9"
        Me.OutputBit8.UseVisualStyleBackColor = True
        '
        'OutputBit29
        '
        Me.OutputBit29.AutoSize = True
        Me.OutputBit29.Dock = System.Windows.Forms.DockStyle.Fill
        Me.OutputBit29.Location = New System.Drawing.Point(323, 78)
        Me.OutputBit29.Name = "OutputBit29"
        Me.OutputBit29.Size = New System.Drawing.Size(58, 19)
        Me.OutputBit29.TabIndex = 30
        Me.OutputBit29.Text = "Out 30"
        Me.OutputBit29.UseVisualStyleBackColor = True
        '
        'OutputBit4
        '
        Me.OutputBit4.AutoSize = True
        Me.OutputBit4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.OutputBit4.Location = New System.Drawing.Point(259, 3)
        Me.OutputBit4.Name = "OutputBit4"
        Me.OutputBit4.Size = New System.Drawing.Size(58, 19)
        Me.OutputBit4.TabIndex = 29
        Me.OutputBit4.Text = "Out 5"
        Me.OutputBit4.UseVisualStyleBackColor = True
        '
        'OutputBit17
        '
        Me.OutputBit17.AutoSize = True
        Me.OutputBit17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.OutputBit17.Location = New System.Drawing.Point(67, 53)
        Me.OutputBit17.Name = "OutputBit17"
        Me.OutputBit17.Size = New System.Drawing.Size(58, 19)
        Me.OutputBit17.TabIndex = 28
        Me.OutputBit17.Text = "Out 18"
        Me.OutputBit17.UseVisualStyleBackColor = True
        '
        'OutputBit13
        '
        Me.OutputBit13.AutoSize = True
        Me.OutputBit13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.OutputBit13.Location = New System.Drawing.Point(323, 28)
        Me.OutputBit13.Name = "OutputBit13"
        Me.OutputBit13.Size = New System.Drawing.Size(58, 19)
        Me.OutputBit13.TabIndex = 27
        Me.OutputBit13.Text = "Out 14"
        Me.OutputBit13.UseVisualStyleBackColor = True
        '
        'OutputBit27
        '
        Me.OutputBit27.AutoSize = True
        Me.OutputBit27.Dock = System.Windows.Forms.DockStyle.Fill
        Me.OutputBit27.Location = New System.Drawing.Point(195, 78)
        Me.OutputBit27.Name = "OutputBit27"
        Me.OutputBit27.Size = New System.Drawing.Size(58, 19)
        Me.OutputBit27.TabIndex = 26
        Me.OutputBit27.Text = "Out 28"
        Me.OutputBit27.UseVisualStyleBackColor = True
        '
        'OutputBit1
        '
        Me.OutputBit1.AutoSize = True
        Me.OutputBit1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.OutputBit1.Location = New System.Drawing.Point(67, 3)
        Me.OutputBit1.Name = "OutputBit1"
        Me.OutputBit1.Size = New System.Drawing.Size(58, 19)
        Me.OutputBit1.TabIndex = 25
        Me.OutputBit1.Text = "Out 2"
        Me.OutputBit1.UseVisualStyleBackColor = True
        '
        'OutputBit22
        '
        Me.OutputBit22.AutoSize = True
        Me.OutputBit22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.OutputBit22.Location = New System.Drawing.Point(387, 53)
        Me.OutputBit22.Name = "OutputBit22"
        Me.OutputBit22.Size = New System.Drawing.Size(58, 19)
        Me.OutputBit22.TabIndex = 24
        Me.OutputBit22.Text = "Out 23"
        Me.OutputBit22.UseVisualStyleBackColor = True
        '
        'OutputBit11
        '
        Me.OutputBit11.AutoSize = True
        Me.OutputBit11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.OutputBit11.Location = New System.Drawing.Point(195, 28)
        Me.OutputBit11.Name = "OutputBit11"
        Me.OutputBit11.Size = New System.Drawing.Size(58, 19)
        Me.OutputBit11.TabIndex = 23
        Me.OutputBit11.Text = "Out 12"
        Me.OutputBit11.UseVisualStyleBackColor = True
        '
        'OutputBit25
        '
        Me.OutputBit25.AutoSize = True
        Me.OutputBit25.Dock = System.Windows.Forms.DockStyle.Fill
        Me.OutputBit25.Location = New System.Drawing.Point(67, 78)
        Me.OutputBit25.Name = "OutputBit25"
        Me.OutputBit25.Size = New System.Drawing.Size(58, 19)
        Me.OutputBit25.TabIndex = 22
        Me.OutputBit25.Text = "Out 26"
        Me.OutputBit25.UseVisualStyleBackColor = True
        '
        'OutputBit6
        '
        Me.OutputBit6.AutoSize = True
        Me.OutputBit6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.OutputBit6.Location = New System.Drawing.Point(387, 3)
        Me.OutputBit6.Name = "OutputBit6"
        Me.OutputBit6.Size = New System.Drawing.Size(58, 19)
        Me.OutputBit6.TabIndex = 21
        Me.OutputBit6.Text = "Out 7"
        Me.OutputBit6.UseVisualStyleBackColor = True
        '
        'OutputBit19
        '
        Me.OutputBit19.AutoSize = True
        Me.OutputBit19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.OutputBit19.Location = New System.Drawing.Point(195, 53)
        Me.OutputBit19.Name = "OutputBit19"
        Me.OutputBit19.Size = New System.Drawing.Size(58, 19)
        Me.OutputBit19.TabIndex = 20
        Me.OutputBit19.Text = "Out 20"
        Me.OutputBit19.UseVisualStyleBackColor = True
        '
        'OutputBit9
        '
        Me.OutputBit9.AutoSize = True
        Me.OutputBit9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.OutputBit9.Location = New System.Drawing.Point(67, 28)
        Me.OutputBit9.Name = "OutputBit9"
        Me.OutputBit9.Size = New System.Drawing.Size(58, 19)
        Me.OutputBit9.TabIndex = 19
        Me.OutputBit9.Text = "Out 10"
        Me.OutputBit9.UseVisualStyleBackColor = True
        '
        'OutputBit31
        '
        Me.OutputBit31.AutoSize = True
        Me.OutputBit31.Dock = System.Windows.Forms.DockStyle.Fill
        Me.OutputBit31.Location = New System.Drawing.Point(451, 78)
        Me.OutputBit31.Name = "OutputBit31"
        Me.OutputBit31.Size = New System.Drawing.Size(60, 19)
        Me.OutputBit31.TabIndex = 18
        Me.OutputBit31.Text = "Out 32"
        Me.OutputBit31.UseVisualStyleBackColor = True
        '
        'OutputBit3
        '
        Me.OutputBit3.AutoSize = True
        Me.OutputBit3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.OutputBit3.Location = New System.Drawing.Point(195, 3)
        Me.OutputBit3.Name = "OutputBit3"
        Me.OutputBit3.Size = New System.Drawing.Size(58, 19)
        Me.OutputBit3.TabIndex = 17
        Me.OutputBit3.Text = "Out 4"
        Me.OutputBit3.UseVisualStyleBackColor = True
        '
        'OutputBit30
        '
        Me.OutputBit30.AutoSize = True
        Me.OutputBit30.Dock = System.Windows.Forms.DockStyle.Fill
        Me.OutputBit30.Location = New System.Drawing.Point(387, 78)
        Me.OutputBit30.Name = "OutputBit30"
        Me.OutputBit30.Size = New System.Drawing.Size(58, 19)
        Me.OutputBit30.TabIndex = 16
        Me.OutputBit30.Text = "Out 31"
        Me.OutputBit30.UseVisualStyleBackColor = True
        '
        'OutputBit15
        '
        Me.OutputBit15.AutoSize = True
        Me.OutputBit15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.OutputBit15.Location = New System.Drawing.Point(451, 28)
        Me.OutputBit15.Name = "OutputBit15"
        Me.OutputBit15.Size = New System.Drawing.Size(60, 19)
        Me.OutputBit15.TabIndex = 15
        Me.OutputBit15.Text = "Out 16"
        Me.OutputBit15.UseVisualStyleBackColor = True
        '
        'OutputBit18
        '
        Me.OutputBit18.AutoSize = True
        Me.OutputBit18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.OutputBit18.Location = New System.Drawing.Point(131, 53)
        Me.OutputBit18.Name = "OutputBit18"
        Me.OutputBit18.Size = New System.Drawing.Size(58, 19)
        Me.OutputBit18.TabIndex = 14
        Me.OutputBit18.Text = "Out 19"
        Me.OutputBit18.UseVisualStyleBackColor = True
        '
        'OutputBit14
        '
        Me.OutputBit14.AutoSize = True
        Me.OutputBit14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.OutputBit14.Location = New System.Drawing.Point(387, 28)
        Me.OutputBit14.Name = "OutputBit14"
        Me.OutputBit14.Size = New System.Drawing.Size(58, 19)
        Me.OutputBit14.TabIndex = 13
        Me.OutputBit14.Text = "Out 15"
        Me.OutputBit14.UseVisualStyleBackColor = True
        '
        'OutputBit26
        '
        Me.OutputBit26.AutoSize = True
        Me.OutputBit26.Dock = System.Windows.Forms.DockStyle.Fill
        Me.OutputBit26.Location = New System.Drawing.Point(131, 78)
        Me.OutputBit26.Name = "OutputBit26"
        Me.OutputBit26.Size = New System.Drawing.Size(58, 19)
        Me.OutputBit26.TabIndex = 12
        Me.OutputBit26.Text = "Out 27"
        Me.OutputBit26.UseVisualStyleBackColor = True
        '
        'OutputBit2
        '
        Me.OutputBit2.AutoSize = True
        Me.OutputBit2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.OutputBit2.Location = New System.Drawing.Point(131, 3)
        Me.OutputBit2.Name = "OutputBit2"
        Me.OutputBit2.Size = New System.Drawing.Size(58, 19)
        Me.OutputBit2.TabIndex = 11
        Me.OutputBit2.Text = "Out 3"
        Me.OutputBit2.UseVisualStyleBackColor = True
        '
        'OutputBit23
        '
        Me.OutputBit23.AutoSize = True
        Me.OutputBit23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.OutputBit23.Location = New System.Drawing.Point(451, 53)
        Me.OutputBit23.Name = "OutputBit23"
        Me.OutputBit23.Size = New System.Drawing.Size(60, 19)
        Me.OutputBit23.TabIndex = 10
        Me.OutputBit23.Text = "Out 24"
        Me.OutputBit23.UseVisualStyleBackColor = True
        '
        'OutputBit10
        '
        Me.OutputBit10.AutoSize = True
        Me.OutputBit10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.OutputBit10.Location = New System.Drawing.Point(131, 28)
        Me.OutputBit10.Name = "OutputBit10"
        Me.OutputBit10.Size = New System.Drawing.Size(58, 19)
        Me.OutputBit10.TabIndex = 39
        Me.OutputBit10.Text = "Out 11"
        Me.OutputBit10.UseVisualStyleBackColor = True
        '
        'OutputBit7
        '
        Me.OutputBit7.AutoSize = True
        Me.OutputBit7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.OutputBit7.Location = New System.Drawing.Point(451, 3)
        Me.OutputBit7.Name = "OutputBit7"
        Me.OutputBit7.Size = New System.Drawing.Size(60, 19)
        Me.OutputBit7.TabIndex = 40
        Me.OutputBit7.Text = "Out 8"
        Me.OutputBit7.UseVisualStyleBackColor = True
        '
        'CheckBox19
        '
        Me.CheckBox19.AutoSize = True
        Me.CheckBox19.Location = New System.Drawing.Point(386, 48)
        Me.CheckBox19.Name = "CheckBox19"
        Me.CheckBox19.Size = New System.Drawing.Size(123, 17)
        Me.CheckBox19.TabIndex = 8
        Me.CheckBox19.Text = "Enable Transmission"
        Me.CheckBox19.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(386, 19)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(120, 23)
        Me.Button1.TabIndex = 7
        Me.Button1.Text = "Send"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'numsD7
        '
        Me.numsD7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.numsD7.Hexadecimal = True
        Me.numsD7.Location = New System.Drawing.Point(451, 3)
        Me.numsD7.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.numsD7.Name = "numsD7"
        Me.numsD7.Size = New System.Drawing.Size(60, 20)
        Me.numsD7.TabIndex = 5
        '
        'numsD3
        '
        Me.numsD3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.numsD3.Hexadecimal = True
        Me.numsD3.Location = New System.Drawing.Point(195, 3)
        Me.numsD3.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.numsD3.Name = "numsD3"
        Me.numsD3.Size = New System.Drawing.Size(58, 20)
        Me.numsD3.TabIndex = 5
        '
        'numsD6
        '
        Me.numsD6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.numsD6.Hexadecimal = True
        Me.numsD6.Location = New System.Drawing.Point(387, 3)
        Me.numsD6.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.numsD6.Name = "numsD6"
        Me.numsD6.Size = New System.Drawing.Size(58, 20)
        Me.numsD6.TabIndex = 6
        '
        'numsD2
        '
        Me.numsD2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.numsD2.Hexadecimal = True
        Me.numsD2.Location = New System.Drawing.Point(131, 3)
        Me.numsD2.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.numsD2.Name = "numsD2"
        Me.numsD2.Size = New System.Drawing.Size(58, 20)
        Me.numsD2.TabIndex = 6
        '
        'numsD5
        '
        Me.numsD5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.numsD5.Hexadecimal = True
        Me.numsD5.Location = New System.Drawing.Point(323, 3)
        Me.numsD5.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.numsD5.Name = "numsD5"
        Me.numsD5.Size = New System.Drawing.Size(58, 20)
        Me.numsD5.TabIndex = 3
        '
        'numsD1
        '
        Me.numsD1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.numsD1.Hexadecimal = True
        Me.numsD1.Location = New System.Drawing.Point(67, 3)
        Me.numsD1.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.numsD1.Name = "numsD1"
        Me.numsD1.Size = New System.Drawing.Size(58, 20)
        Me.numsD1.TabIndex = 3
        '
        'numsD4
        '
        Me.numsD4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.numsD4.Hexadecimal = True
        Me.numsD4.Location = New System.Drawing.Point(259, 3)
        Me.numsD4.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.numsD4.Name = "numsD4"
        Me.numsD4.Size = New System.Drawing.Size(58, 20)
        Me.numsD4.TabIndex = 4
        '
        'numsD0
        '
        Me.numsD0.Dock = System.Windows.Forms.DockStyle.Fill
        Me.numsD0.Hexadecimal = True
        Me.numsD0.Location = New System.Drawing.Point(3, 3)
        Me.numsD0.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.numsD0.Name = "numsD0"
        Me.numsD0.Size = New System.Drawing.Size(58, 20)
        Me.numsD0.TabIndex = 4
        '
        'ChannelButton4
        '
        Me.ChannelButton4.BackColor = System.Drawing.Color.Red
        Me.ChannelButton4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ChannelButton4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChannelButton4.ForeColor = System.Drawing.Color.Black
        Me.ChannelButton4.Location = New System.Drawing.Point(3, 108)
        Me.ChannelButton4.Name = "ChannelButton4"
        Me.ChannelButton4.Size = New System.Drawing.Size(32, 30)
        Me.ChannelButton4.TabIndex = 214
        Me.ChannelButton4.Text = "4"
        Me.ChannelButton4.UseVisualStyleBackColor = False
        '
        'ChannelButton3
        '
        Me.ChannelButton3.BackColor = System.Drawing.Color.Red
        Me.ChannelButton3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ChannelButton3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChannelButton3.ForeColor = System.Drawing.Color.Black
        Me.ChannelButton3.Location = New System.Drawing.Point(3, 73)
        Me.ChannelButton3.Name = "ChannelButton3"
        Me.ChannelButton3.Size = New System.Drawing.Size(32, 29)
        Me.ChannelButton3.TabIndex = 213
        Me.ChannelButton3.Text = "3"
        Me.ChannelButton3.UseVisualStyleBackColor = False
        '
        'ChannelButton2
        '
        Me.ChannelButton2.BackColor = System.Drawing.Color.Red
        Me.ChannelButton2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ChannelButton2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChannelButton2.ForeColor = System.Drawing.Color.Black
        Me.ChannelButton2.Location = New System.Drawing.Point(3, 38)
        Me.ChannelButton2.Name = "ChannelButton2"
        Me.ChannelButton2.Size = New System.Drawing.Size(32, 29)
        Me.ChannelButton2.TabIndex = 212
        Me.ChannelButton2.Text = "2"
        Me.ChannelButton2.UseVisualStyleBackColor = False
        '
        'ChannelButton1
        '
        Me.ChannelButton1.BackColor = System.Drawing.Color.Red
        Me.ChannelButton1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ChannelButton1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChannelButton1.ForeColor = System.Drawing.Color.Black
        Me.ChannelButton1.Location = New System.Drawing.Point(3, 3)
        Me.ChannelButton1.Name = "ChannelButton1"
        Me.ChannelButton1.Size = New System.Drawing.Size(32, 29)
        Me.ChannelButton1.TabIndex = 211
        Me.ChannelButton1.Text = "1"
        Me.ChannelButton1.UseVisualStyleBackColor = False
        '
        'TrackBar4
        '
        Me.TrackBar4.AutoSize = False
        Me.TrackBar4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TrackBar4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TrackBar4.Location = New System.Drawing.Point(41, 108)
        Me.TrackBar4.Maximum = 4095
        Me.TrackBar4.Name = "TrackBar4"
        Me.TrackBar4.Size = New System.Drawing.Size(404, 30)
        Me.TrackBar4.TabIndex = 206
        Me.TrackBar4.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'TrackBar3
        '
        Me.TrackBar3.AutoSize = False
        Me.TrackBar3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TrackBar3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TrackBar3.Location = New System.Drawing.Point(41, 73)
        Me.TrackBar3.Maximum = 4095
        Me.TrackBar3.Name = "TrackBar3"
        Me.TrackBar3.Size = New System.Drawing.Size(404, 29)
        Me.TrackBar3.TabIndex = 205
        Me.TrackBar3.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'TrackBar2
        '
        Me.TrackBar2.AutoSize = False
        Me.TrackBar2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TrackBar2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TrackBar2.Location = New System.Drawing.Point(41, 38)
        Me.TrackBar2.Maximum = 4095
        Me.TrackBar2.Name = "TrackBar2"
        Me.TrackBar2.Size = New System.Drawing.Size(404, 29)
        Me.TrackBar2.TabIndex = 204
        Me.TrackBar2.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'TrackBar1
        '
        Me.TrackBar1.AutoSize = False
        Me.TrackBar1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TrackBar1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TrackBar1.Location = New System.Drawing.Point(41, 3)
        Me.TrackBar1.Maximum = 4095
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Size = New System.Drawing.Size(404, 29)
        Me.TrackBar1.TabIndex = 203
        Me.TrackBar1.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'Button7
        '
        Me.Button7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.ForeColor = System.Drawing.Color.Red
        Me.Button7.Location = New System.Drawing.Point(144, 198)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(230, 29)
        Me.Button7.TabIndex = 219
        Me.Button7.Text = "TURN ALL OFF"
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(199, 168)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(56, 24)
        Me.Button5.TabIndex = 218
        Me.Button5.Text = "All 1/4"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(144, 168)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(51, 24)
        Me.Button3.TabIndex = 217
        Me.Button3.Text = "All Off"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(261, 168)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(56, 24)
        Me.Button2.TabIndex = 216
        Me.Button2.Text = "All 1/2"
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(323, 168)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(51, 24)
        Me.Button6.TabIndex = 215
        Me.Button6.Text = "All Max"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TableLayoutPanel3)
        Me.GroupBox1.Controls.Add(Me.Button7)
        Me.GroupBox1.Controls.Add(Me.Button5)
        Me.GroupBox1.Controls.Add(Me.Button3)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.Button6)
        Me.GroupBox1.Location = New System.Drawing.Point(15, 274)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(520, 236)
        Me.GroupBox1.TabIndex = 220
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "16-bit"
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 3
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.590308!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 91.40969!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 52.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.TrackBar1, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.TrackBar2, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.TrackBar3, 1, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.TrackBar4, 1, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.ChannelButton1, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.ChannelButton2, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.ChannelButton3, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.ChannelButton4, 0, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.lblS1, 2, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.lblS2, 2, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.lblS3, 2, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.lblS4, 2, 3)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(11, 19)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 4
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(501, 141)
        Me.TableLayoutPanel3.TabIndex = 224
        '
        'lblS1
        '
        Me.lblS1.AutoSize = True
        Me.lblS1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblS1.Location = New System.Drawing.Point(451, 0)
        Me.lblS1.Name = "lblS1"
        Me.lblS1.Size = New System.Drawing.Size(47, 35)
        Me.lblS1.TabIndex = 215
        Me.lblS1.Text = "0"
        Me.lblS1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblS2
        '
        Me.lblS2.AutoSize = True
        Me.lblS2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblS2.Location = New System.Drawing.Point(451, 35)
        Me.lblS2.Name = "lblS2"
        Me.lblS2.Size = New System.Drawing.Size(47, 35)
        Me.lblS2.TabIndex = 215
        Me.lblS2.Text = "0"
        Me.lblS2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblS3
        '
        Me.lblS3.AutoSize = True
        Me.lblS3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblS3.Location = New System.Drawing.Point(451, 70)
        Me.lblS3.Name = "lblS3"
        Me.lblS3.Size = New System.Drawing.Size(47, 35)
        Me.lblS3.TabIndex = 215
        Me.lblS3.Text = "0"
        Me.lblS3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblS4
        '
        Me.lblS4.AutoSize = True
        Me.lblS4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblS4.Location = New System.Drawing.Point(451, 105)
        Me.lblS4.Name = "lblS4"
        Me.lblS4.Size = New System.Drawing.Size(47, 36)
        Me.lblS4.TabIndex = 215
        Me.lblS4.Text = "0"
        Me.lblS4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TableLayoutPanel1)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 149)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(520, 119)
        Me.GroupBox2.TabIndex = 221
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "2-bit"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 8
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel1.Controls.Add(Me.OutputBit31, 7, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.OutputBit30, 6, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.OutputBit28, 4, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.OutputBit29, 5, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.OutputBit23, 7, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.OutputBit26, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.OutputBit16, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.OutputBit24, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.OutputBit27, 3, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.OutputBit7, 7, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.OutputBit21, 5, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.OutputBit10, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.OutputBit25, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.OutputBit1, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.OutputBit0, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.OutputBit20, 4, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.OutputBit18, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.OutputBit2, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.OutputBit22, 6, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.OutputBit14, 6, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.OutputBit12, 4, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.OutputBit19, 3, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.OutputBit15, 7, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.OutputBit3, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.OutputBit17, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.OutputBit4, 4, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.OutputBit5, 5, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.OutputBit6, 6, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.OutputBit8, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.OutputBit9, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.OutputBit11, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.OutputBit13, 5, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(3, 16)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(514, 100)
        Me.TableLayoutPanel1.TabIndex = 224
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.TableLayoutPanel2)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 94)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(520, 49)
        Me.GroupBox3.TabIndex = 222
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "8-bit"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 8
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel2.Controls.Add(Me.numsD7, 7, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.numsD5, 5, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.numsD6, 6, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.numsD4, 4, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.numsD0, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.numsD1, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.numsD2, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.numsD3, 3, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 16)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(514, 30)
        Me.TableLayoutPanel2.TabIndex = 224
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.CheckBox19)
        Me.GroupBox4.Controls.Add(Me.TableLayoutPanel4)
        Me.GroupBox4.Controls.Add(Me.Button1)
        Me.GroupBox4.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(520, 76)
        Me.GroupBox4.TabIndex = 223
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "CAN ID"
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 6
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel4.Controls.Add(Me.numsID0, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.numsID1, 1, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.numsID2, 2, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.numsID3, 3, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.Label6, 5, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.Label2, 1, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.Label3, 2, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.Label4, 3, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.numsLen, 4, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.numsTime, 5, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.Label5, 4, 0)
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(14, 19)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 2
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(366, 46)
        Me.TableLayoutPanel4.TabIndex = 224
        '
        'numsID0
        '
        Me.numsID0.Dock = System.Windows.Forms.DockStyle.Fill
        Me.numsID0.Hexadecimal = True
        Me.numsID0.Location = New System.Drawing.Point(3, 21)
        Me.numsID0.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.numsID0.Name = "numsID0"
        Me.numsID0.Size = New System.Drawing.Size(54, 20)
        Me.numsID0.TabIndex = 4
        Me.numsID0.Value = New Decimal(New Integer() {24, 0, 0, 0})
        '
        'numsID1
        '
        Me.numsID1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.numsID1.Hexadecimal = True
        Me.numsID1.Location = New System.Drawing.Point(63, 21)
        Me.numsID1.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.numsID1.Name = "numsID1"
        Me.numsID1.Size = New System.Drawing.Size(54, 20)
        Me.numsID1.TabIndex = 3
        Me.numsID1.Value = New Decimal(New Integer() {239, 0, 0, 0})
        '
        'numsID2
        '
        Me.numsID2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.numsID2.Hexadecimal = True
        Me.numsID2.Location = New System.Drawing.Point(123, 21)
        Me.numsID2.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.numsID2.Name = "numsID2"
        Me.numsID2.Size = New System.Drawing.Size(54, 20)
        Me.numsID2.TabIndex = 6
        Me.numsID2.Value = New Decimal(New Integer() {64, 0, 0, 0})
        '
        'numsID3
        '
        Me.numsID3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.numsID3.Hexadecimal = True
        Me.numsID3.Location = New System.Drawing.Point(183, 21)
        Me.numsID3.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.numsID3.Name = "numsID3"
        Me.numsID3.Size = New System.Drawing.Size(54, 20)
        Me.numsID3.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Location = New System.Drawing.Point(3, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(54, 18)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "ID-0"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label6.Location = New System.Drawing.Point(303, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(60, 18)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Time"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Location = New System.Drawing.Point(63, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(54, 18)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "ID-1"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Location = New System.Drawing.Point(123, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(54, 18)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "ID-2"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.Location = New System.Drawing.Point(183, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(54, 18)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "ID-3"
        '
        'numsLen
        '
        Me.numsLen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.numsLen.Enabled = False
        Me.numsLen.Hexadecimal = True
        Me.numsLen.Location = New System.Drawing.Point(243, 21)
        Me.numsLen.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.numsLen.Name = "numsLen"
        Me.numsLen.Size = New System.Drawing.Size(54, 20)
        Me.numsLen.TabIndex = 8
        '
        'numsTime
        '
        Me.numsTime.Dock = System.Windows.Forms.DockStyle.Fill
        Me.numsTime.Hexadecimal = True
        Me.numsTime.Location = New System.Drawing.Point(303, 21)
        Me.numsTime.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.numsTime.Name = "numsTime"
        Me.numsTime.Size = New System.Drawing.Size(60, 20)
        Me.numsTime.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label5.Enabled = False
        Me.Label5.Location = New System.Drawing.Point(243, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(54, 18)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Length"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(549, 520)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "CAN Transmitter (ALPHA)"
        CType(Me.numsD7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numsD3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numsD6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numsD2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numsD5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numsD1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numsD4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numsD0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        CType(Me.numsID0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numsID1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numsID2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numsID3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numsLen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numsTime, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TransmitTimer As System.Windows.Forms.Timer
    Friend WithEvents OutputBit16 As System.Windows.Forms.CheckBox
    Friend WithEvents OutputBit0 As System.Windows.Forms.CheckBox
    Friend WithEvents OutputBit28 As System.Windows.Forms.CheckBox
    Friend WithEvents OutputBit21 As System.Windows.Forms.CheckBox
    Friend WithEvents OutputBit12 As System.Windows.Forms.CheckBox
    Friend WithEvents OutputBit24 As System.Windows.Forms.CheckBox
    Friend WithEvents OutputBit5 As System.Windows.Forms.CheckBox
    Friend WithEvents OutputBit20 As System.Windows.Forms.CheckBox
    Friend WithEvents OutputBit8 As System.Windows.Forms.CheckBox
    Friend WithEvents OutputBit29 As System.Windows.Forms.CheckBox
    Friend WithEvents OutputBit4 As System.Windows.Forms.CheckBox
    Friend WithEvents OutputBit17 As System.Windows.Forms.CheckBox
    Friend WithEvents OutputBit13 As System.Windows.Forms.CheckBox
    Friend WithEvents OutputBit27 As System.Windows.Forms.CheckBox
    Friend WithEvents OutputBit1 As System.Windows.Forms.CheckBox
    Friend WithEvents OutputBit22 As System.Windows.Forms.CheckBox
    Friend WithEvents OutputBit11 As System.Windows.Forms.CheckBox
    Friend WithEvents OutputBit25 As System.Windows.Forms.CheckBox
    Friend WithEvents OutputBit6 As System.Windows.Forms.CheckBox
    Friend WithEvents OutputBit19 As System.Windows.Forms.CheckBox
    Friend WithEvents OutputBit9 As System.Windows.Forms.CheckBox
    Friend WithEvents OutputBit31 As System.Windows.Forms.CheckBox
    Friend WithEvents OutputBit3 As System.Windows.Forms.CheckBox
    Friend WithEvents OutputBit30 As System.Windows.Forms.CheckBox
    Friend WithEvents OutputBit15 As System.Windows.Forms.CheckBox
    Friend WithEvents OutputBit18 As System.Windows.Forms.CheckBox
    Friend WithEvents OutputBit14 As System.Windows.Forms.CheckBox
    Friend WithEvents OutputBit26 As System.Windows.Forms.CheckBox
    Friend WithEvents OutputBit2 As System.Windows.Forms.CheckBox
    Friend WithEvents OutputBit23 As System.Windows.Forms.CheckBox
    Friend WithEvents OutputBit10 As System.Windows.Forms.CheckBox
    Friend WithEvents OutputBit7 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox19 As System.Windows.Forms.CheckBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents numsD7 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numsD3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numsD6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numsD2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numsD5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numsD1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numsD4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numsD0 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents ChannelButton4 As System.Windows.Forms.Button
    Friend WithEvents ChannelButton3 As System.Windows.Forms.Button
    Friend WithEvents ChannelButton2 As System.Windows.Forms.Button
    Friend WithEvents ChannelButton1 As System.Windows.Forms.Button
    Friend WithEvents TrackBar4 As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBar3 As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBar2 As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBar1 As System.Windows.Forms.TrackBar
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents numsTime As System.Windows.Forms.NumericUpDown
    Friend WithEvents numsLen As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents numsID3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numsID2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numsID1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numsID0 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblS1 As System.Windows.Forms.Label
    Friend WithEvents lblS2 As System.Windows.Forms.Label
    Friend WithEvents lblS3 As System.Windows.Forms.Label
    Friend WithEvents lblS4 As System.Windows.Forms.Label

End Class

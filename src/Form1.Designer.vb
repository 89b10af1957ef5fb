Partial Class Form1
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.ListFile = New System.Windows.Forms.ListBox
        Me.ListData = New System.Windows.Forms.ListBox
        Me.Tx_P04 = New System.Windows.Forms.TextBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.sw4 = New System.Windows.Forms.Button
        Me.sw3 = New System.Windows.Forms.Button
        Me.sw2 = New System.Windows.Forms.Button
        Me.sw1 = New System.Windows.Forms.Button
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.B_L1DN = New System.Windows.Forms.Button
        Me.B_L1UP = New System.Windows.Forms.Button
        Me.B_D1DN = New System.Windows.Forms.Button
        Me.B_D1UP = New System.Windows.Forms.Button
        Me.Lb_Data_a = New System.Windows.Forms.Label
        Me.Lb_DataCount = New System.Windows.Forms.Label
        Me.Lb_N2 = New System.Windows.Forms.Label
        Me.Lb_N1 = New System.Windows.Forms.Label
        Me.FileName = New System.Windows.Forms.Label
        Me.Data2 = New System.Windows.Forms.Label
        Me.Data1 = New System.Windows.Forms.Label
        Me.Lb_Henkan2 = New System.Windows.Forms.Label
        Me.Lb_Henkan = New System.Windows.Forms.Label
        Me.End3_1 = New System.Windows.Forms.Label
        Me.End3 = New System.Windows.Forms.Label
        Me.End2 = New System.Windows.Forms.Label
        Me.End1 = New System.Windows.Forms.Label
        Me.Hz_R = New System.Windows.Forms.Label
        Me.flag3 = New System.Windows.Forms.Label
        Me.Hz_F = New System.Windows.Forms.Label
        Me.Flag2 = New System.Windows.Forms.Label
        Me.Flag1 = New System.Windows.Forms.Label
        Me.T2C2 = New System.Windows.Forms.Label
        Me.T2C1 = New System.Windows.Forms.Label
        Me.Lb_com3 = New System.Windows.Forms.Label
        Me.Lb_com2 = New System.Windows.Forms.Label
        Me.Lb_com1 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Tx_P01 = New System.Windows.Forms.TextBox
        Me.Tx_P03 = New System.Windows.Forms.TextBox
        Me.Tx_P02 = New System.Windows.Forms.TextBox
        Me.ChBox1 = New System.Windows.Forms.CheckBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.ListData2 = New System.Windows.Forms.ListBox
        Me.ListFile2 = New System.Windows.Forms.ListBox
        Me.B_D2UP = New System.Windows.Forms.Button
        Me.B_L2DN = New System.Windows.Forms.Button
        Me.B_L2UP = New System.Windows.Forms.Button
        Me.B_D2DN = New System.Windows.Forms.Button
        Me.TabControl2 = New System.Windows.Forms.TabControl
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.op4r = New System.Windows.Forms.TextBox
        Me.op4f = New System.Windows.Forms.TextBox
        Me.op4 = New System.Windows.Forms.Button
        Me.op3 = New System.Windows.Forms.Button
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.op2 = New System.Windows.Forms.Button
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Bt_COM = New System.Windows.Forms.Button
        Me.Tx_COM = New System.Windows.Forms.TextBox
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.op1 = New System.Windows.Forms.Button
        Me.Label16 = New System.Windows.Forms.Label
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.op3r = New System.Windows.Forms.TextBox
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.op3f = New System.Windows.Forms.TextBox
        Me.op1r = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.op1f = New System.Windows.Forms.TextBox
        Me.op2f = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.op2r = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Tx_name2c = New System.Windows.Forms.TextBox
        Me.Tx_name2b = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Bt_name2C = New System.Windows.Forms.Button
        Me.Bt_name1D = New System.Windows.Forms.Button
        Me.Tx_name2a = New System.Windows.Forms.TextBox
        Me.Bt_name1 = New System.Windows.Forms.Button
        Me.Label9 = New System.Windows.Forms.Label
        Me.CSV_FileName = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Bt_name2D = New System.Windows.Forms.Button
        Me.Bt_name2 = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.password = New System.Windows.Forms.Label
        Me.Lb_DataCount2 = New System.Windows.Forms.Label
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Panel1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 500
        '
        'ListFile
        '
        Me.ListFile.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ListFile.FormattingEnabled = True
        Me.ListFile.ItemHeight = 12
        Me.ListFile.Location = New System.Drawing.Point(6, 233)
        Me.ListFile.Name = "ListFile"
        Me.ListFile.Size = New System.Drawing.Size(200, 148)
        Me.ListFile.TabIndex = 15
        '
        'ListData
        '
        Me.ListData.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ListData.FormattingEnabled = True
        Me.ListData.ItemHeight = 12
        Me.ListData.Location = New System.Drawing.Point(6, 20)
        Me.ListData.Name = "ListData"
        Me.ListData.Size = New System.Drawing.Size(235, 208)
        Me.ListData.TabIndex = 15
        '
        'Tx_P04
        '
        Me.Tx_P04.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Tx_P04.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Tx_P04.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Tx_P04.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tx_P04.Location = New System.Drawing.Point(48, 5)
        Me.Tx_P04.Name = "Tx_P04"
        Me.Tx_P04.Size = New System.Drawing.Size(52, 15)
        Me.Tx_P04.TabIndex = 0
        Me.Tx_P04.Text = "00/39"
        Me.Tx_P04.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel1.Controls.Add(Me.ComboBox1)
        Me.Panel1.Controls.Add(Me.sw4)
        Me.Panel1.Location = New System.Drawing.Point(10, 110)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(200, 42)
        Me.Panel1.TabIndex = 10
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(52, 11)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(140, 20)
        Me.ComboBox1.TabIndex = 24
        '
        'sw4
        '
        Me.sw4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.sw4.Location = New System.Drawing.Point(4, 8)
        Me.sw4.Name = "sw4"
        Me.sw4.Size = New System.Drawing.Size(44, 26)
        Me.sw4.TabIndex = 9
        Me.sw4.Text = "実行"
        Me.sw4.UseVisualStyleBackColor = False
        '
        'sw3
        '
        Me.sw3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.sw3.Location = New System.Drawing.Point(120, 82)
        Me.sw3.Name = "sw3"
        Me.sw3.Size = New System.Drawing.Size(70, 22)
        Me.sw3.TabIndex = 7
        Me.sw3.Text = "受信ﾓｰﾄﾞ"
        Me.sw3.UseVisualStyleBackColor = False
        '
        'sw2
        '
        Me.sw2.BackColor = System.Drawing.Color.Silver
        Me.sw2.Location = New System.Drawing.Point(110, 2)
        Me.sw2.Name = "sw2"
        Me.sw2.Size = New System.Drawing.Size(60, 22)
        Me.sw2.TabIndex = 6
        Me.sw2.Text = "(大)"
        Me.sw2.UseVisualStyleBackColor = False
        '
        'sw1
        '
        Me.sw1.BackColor = System.Drawing.Color.Silver
        Me.sw1.Location = New System.Drawing.Point(180, 2)
        Me.sw1.Name = "sw1"
        Me.sw1.Size = New System.Drawing.Size(60, 22)
        Me.sw1.TabIndex = 6
        Me.sw1.Text = "(小)"
        Me.sw1.UseVisualStyleBackColor = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.ListFile)
        Me.GroupBox3.Controls.Add(Me.ListData)
        Me.GroupBox3.Controls.Add(Me.B_L1DN)
        Me.GroupBox3.Controls.Add(Me.B_L1UP)
        Me.GroupBox3.Controls.Add(Me.B_D1DN)
        Me.GroupBox3.Controls.Add(Me.B_D1UP)
        Me.GroupBox3.Location = New System.Drawing.Point(10, 196)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(247, 386)
        Me.GroupBox3.TabIndex = 21
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "受信周波数表示１"
        '
        'B_L1DN
        '
        Me.B_L1DN.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.B_L1DN.Location = New System.Drawing.Point(216, 351)
        Me.B_L1DN.Name = "B_L1DN"
        Me.B_L1DN.Size = New System.Drawing.Size(20, 30)
        Me.B_L1DN.TabIndex = 258
        Me.B_L1DN.Text = "↓"
        Me.B_L1DN.UseVisualStyleBackColor = False
        '
        'B_L1UP
        '
        Me.B_L1UP.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.B_L1UP.Location = New System.Drawing.Point(216, 313)
        Me.B_L1UP.Name = "B_L1UP"
        Me.B_L1UP.Size = New System.Drawing.Size(20, 30)
        Me.B_L1UP.TabIndex = 258
        Me.B_L1UP.Text = "↑"
        Me.B_L1UP.UseVisualStyleBackColor = False
        '
        'B_D1DN
        '
        Me.B_D1DN.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.B_D1DN.Location = New System.Drawing.Point(216, 271)
        Me.B_D1DN.Name = "B_D1DN"
        Me.B_D1DN.Size = New System.Drawing.Size(20, 30)
        Me.B_D1DN.TabIndex = 258
        Me.B_D1DN.Text = "↓"
        Me.B_D1DN.UseVisualStyleBackColor = False
        '
        'B_D1UP
        '
        Me.B_D1UP.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.B_D1UP.Location = New System.Drawing.Point(216, 233)
        Me.B_D1UP.Name = "B_D1UP"
        Me.B_D1UP.Size = New System.Drawing.Size(20, 30)
        Me.B_D1UP.TabIndex = 258
        Me.B_D1UP.Text = "↑"
        Me.B_D1UP.UseVisualStyleBackColor = False
        '
        'Lb_Data_a
        '
        Me.Lb_Data_a.AutoSize = True
        Me.Lb_Data_a.Location = New System.Drawing.Point(159, 518)
        Me.Lb_Data_a.Name = "Lb_Data_a"
        Me.Lb_Data_a.Size = New System.Drawing.Size(55, 12)
        Me.Lb_Data_a.TabIndex = 40
        Me.Lb_Data_a.Text = "Lb_Data_a"
        '
        'Lb_DataCount
        '
        Me.Lb_DataCount.AutoSize = True
        Me.Lb_DataCount.Location = New System.Drawing.Point(159, 504)
        Me.Lb_DataCount.Name = "Lb_DataCount"
        Me.Lb_DataCount.Size = New System.Drawing.Size(75, 12)
        Me.Lb_DataCount.TabIndex = 40
        Me.Lb_DataCount.Text = "Lb_DataCount"
        '
        'Lb_N2
        '
        Me.Lb_N2.AutoSize = True
        Me.Lb_N2.Location = New System.Drawing.Point(159, 489)
        Me.Lb_N2.Name = "Lb_N2"
        Me.Lb_N2.Size = New System.Drawing.Size(35, 12)
        Me.Lb_N2.TabIndex = 40
        Me.Lb_N2.Text = "Lb_N2"
        '
        'Lb_N1
        '
        Me.Lb_N1.AutoSize = True
        Me.Lb_N1.Location = New System.Drawing.Point(159, 476)
        Me.Lb_N1.Name = "Lb_N1"
        Me.Lb_N1.Size = New System.Drawing.Size(35, 12)
        Me.Lb_N1.TabIndex = 40
        Me.Lb_N1.Text = "Lb_N1"
        '
        'FileName
        '
        Me.FileName.AutoSize = True
        Me.FileName.ForeColor = System.Drawing.SystemColors.Control
        Me.FileName.Location = New System.Drawing.Point(26, 423)
        Me.FileName.Name = "FileName"
        Me.FileName.Size = New System.Drawing.Size(53, 12)
        Me.FileName.TabIndex = 39
        Me.FileName.Text = "FileName"
        '
        'Data2
        '
        Me.Data2.AutoSize = True
        Me.Data2.ForeColor = System.Drawing.Color.Gray
        Me.Data2.Location = New System.Drawing.Point(30, 504)
        Me.Data2.Name = "Data2"
        Me.Data2.Size = New System.Drawing.Size(35, 12)
        Me.Data2.TabIndex = 38
        Me.Data2.Text = "Data2"
        '
        'Data1
        '
        Me.Data1.AutoSize = True
        Me.Data1.ForeColor = System.Drawing.Color.Gray
        Me.Data1.Location = New System.Drawing.Point(30, 464)
        Me.Data1.Name = "Data1"
        Me.Data1.Size = New System.Drawing.Size(35, 12)
        Me.Data1.TabIndex = 37
        Me.Data1.Text = "Data1"
        '
        'Lb_Henkan2
        '
        Me.Lb_Henkan2.AutoSize = True
        Me.Lb_Henkan2.ForeColor = System.Drawing.Color.Gray
        Me.Lb_Henkan2.Location = New System.Drawing.Point(30, 484)
        Me.Lb_Henkan2.Name = "Lb_Henkan2"
        Me.Lb_Henkan2.Size = New System.Drawing.Size(65, 12)
        Me.Lb_Henkan2.TabIndex = 35
        Me.Lb_Henkan2.Text = "Lb_Henkan2"
        '
        'Lb_Henkan
        '
        Me.Lb_Henkan.AutoSize = True
        Me.Lb_Henkan.ForeColor = System.Drawing.Color.Gray
        Me.Lb_Henkan.Location = New System.Drawing.Point(30, 444)
        Me.Lb_Henkan.Name = "Lb_Henkan"
        Me.Lb_Henkan.Size = New System.Drawing.Size(59, 12)
        Me.Lb_Henkan.TabIndex = 36
        Me.Lb_Henkan.Text = "Lb_Henkan"
        '
        'End3_1
        '
        Me.End3_1.AutoSize = True
        Me.End3_1.ForeColor = System.Drawing.Color.Gray
        Me.End3_1.Location = New System.Drawing.Point(146, 435)
        Me.End3_1.Name = "End3_1"
        Me.End3_1.Size = New System.Drawing.Size(40, 12)
        Me.End3_1.TabIndex = 30
        Me.End3_1.Text = "End3_1"
        '
        'End3
        '
        Me.End3.AutoSize = True
        Me.End3.ForeColor = System.Drawing.Color.Gray
        Me.End3.Location = New System.Drawing.Point(146, 420)
        Me.End3.Name = "End3"
        Me.End3.Size = New System.Drawing.Size(30, 12)
        Me.End3.TabIndex = 29
        Me.End3.Text = "End3"
        '
        'End2
        '
        Me.End2.AutoSize = True
        Me.End2.ForeColor = System.Drawing.Color.Gray
        Me.End2.Location = New System.Drawing.Point(146, 405)
        Me.End2.Name = "End2"
        Me.End2.Size = New System.Drawing.Size(30, 12)
        Me.End2.TabIndex = 32
        Me.End2.Text = "End2"
        '
        'End1
        '
        Me.End1.AutoSize = True
        Me.End1.ForeColor = System.Drawing.Color.Gray
        Me.End1.Location = New System.Drawing.Point(146, 390)
        Me.End1.Name = "End1"
        Me.End1.Size = New System.Drawing.Size(30, 12)
        Me.End1.TabIndex = 31
        Me.End1.Text = "End1"
        '
        'Hz_R
        '
        Me.Hz_R.AutoSize = True
        Me.Hz_R.ForeColor = System.Drawing.Color.Gray
        Me.Hz_R.Location = New System.Drawing.Point(96, 369)
        Me.Hz_R.Name = "Hz_R"
        Me.Hz_R.Size = New System.Drawing.Size(30, 12)
        Me.Hz_R.TabIndex = 27
        Me.Hz_R.Text = "Hz_R"
        '
        'flag3
        '
        Me.flag3.AutoSize = True
        Me.flag3.ForeColor = System.Drawing.Color.Gray
        Me.flag3.Location = New System.Drawing.Point(26, 397)
        Me.flag3.Name = "flag3"
        Me.flag3.Size = New System.Drawing.Size(11, 12)
        Me.flag3.TabIndex = 13
        Me.flag3.Text = "0"
        '
        'Hz_F
        '
        Me.Hz_F.AutoSize = True
        Me.Hz_F.ForeColor = System.Drawing.Color.Gray
        Me.Hz_F.Location = New System.Drawing.Point(66, 369)
        Me.Hz_F.Name = "Hz_F"
        Me.Hz_F.Size = New System.Drawing.Size(29, 12)
        Me.Hz_F.TabIndex = 28
        Me.Hz_F.Text = "Hz_F"
        '
        'Flag2
        '
        Me.Flag2.AutoSize = True
        Me.Flag2.ForeColor = System.Drawing.Color.Gray
        Me.Flag2.Location = New System.Drawing.Point(46, 369)
        Me.Flag2.Name = "Flag2"
        Me.Flag2.Size = New System.Drawing.Size(11, 12)
        Me.Flag2.TabIndex = 26
        Me.Flag2.Text = "0"
        '
        'Flag1
        '
        Me.Flag1.AutoSize = True
        Me.Flag1.ForeColor = System.Drawing.Color.Gray
        Me.Flag1.Location = New System.Drawing.Point(26, 369)
        Me.Flag1.Name = "Flag1"
        Me.Flag1.Size = New System.Drawing.Size(11, 12)
        Me.Flag1.TabIndex = 25
        Me.Flag1.Text = "0"
        '
        'T2C2
        '
        Me.T2C2.AutoSize = True
        Me.T2C2.ForeColor = System.Drawing.Color.Gray
        Me.T2C2.Location = New System.Drawing.Point(173, 410)
        Me.T2C2.Name = "T2C2"
        Me.T2C2.Size = New System.Drawing.Size(32, 12)
        Me.T2C2.TabIndex = 21
        Me.T2C2.Text = "T2C2"
        '
        'T2C1
        '
        Me.T2C1.AutoSize = True
        Me.T2C1.ForeColor = System.Drawing.Color.Gray
        Me.T2C1.Location = New System.Drawing.Point(186, 414)
        Me.T2C1.Name = "T2C1"
        Me.T2C1.Size = New System.Drawing.Size(32, 12)
        Me.T2C1.TabIndex = 20
        Me.T2C1.Text = "T2C1"
        '
        'Lb_com3
        '
        Me.Lb_com3.AutoSize = True
        Me.Lb_com3.ForeColor = System.Drawing.Color.Gray
        Me.Lb_com3.Location = New System.Drawing.Point(186, 399)
        Me.Lb_com3.Name = "Lb_com3"
        Me.Lb_com3.Size = New System.Drawing.Size(48, 12)
        Me.Lb_com3.TabIndex = 22
        Me.Lb_com3.Text = "Lb_com3"
        '
        'Lb_com2
        '
        Me.Lb_com2.AutoSize = True
        Me.Lb_com2.ForeColor = System.Drawing.Color.Gray
        Me.Lb_com2.Location = New System.Drawing.Point(186, 384)
        Me.Lb_com2.Name = "Lb_com2"
        Me.Lb_com2.Size = New System.Drawing.Size(48, 12)
        Me.Lb_com2.TabIndex = 24
        Me.Lb_com2.Text = "Lb_com2"
        '
        'Lb_com1
        '
        Me.Lb_com1.AutoSize = True
        Me.Lb_com1.ForeColor = System.Drawing.Color.Gray
        Me.Lb_com1.Location = New System.Drawing.Point(186, 369)
        Me.Lb_com1.Name = "Lb_com1"
        Me.Lb_com1.Size = New System.Drawing.Size(48, 12)
        Me.Lb_com1.TabIndex = 23
        Me.Lb_com1.Text = "Lb_com1"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Gray
        Me.Label1.Location = New System.Drawing.Point(335, 587)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(179, 12)
        Me.Label1.TabIndex = 23
        Me.Label1.Text = "電子工作室 (workshop.example)"
        '
        'Timer2
        '
        Me.Timer2.Interval = 200
        '
        'Tx_P01
        '
        Me.Tx_P01.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Tx_P01.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Tx_P01.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Tx_P01.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tx_P01.Location = New System.Drawing.Point(15, 36)
        Me.Tx_P01.Name = "Tx_P01"
        Me.Tx_P01.Size = New System.Drawing.Size(30, 16)
        Me.Tx_P01.TabIndex = 0
        Me.Tx_P01.Text = "FM"
        Me.Tx_P01.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Tx_P03
        '
        Me.Tx_P03.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Tx_P03.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Tx_P03.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Tx_P03.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tx_P03.Location = New System.Drawing.Point(0, 6)
        Me.Tx_P03.Name = "Tx_P03"
        Me.Tx_P03.Size = New System.Drawing.Size(320, 13)
        Me.Tx_P03.TabIndex = 0
        Me.Tx_P03.Text = "東京コントロール　北関東"
        Me.Tx_P03.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Tx_P02
        '
        Me.Tx_P02.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Tx_P02.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Tx_P02.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Tx_P02.Font = New System.Drawing.Font("ＭＳ ゴシック", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tx_P02.Location = New System.Drawing.Point(45, 25)
        Me.Tx_P02.Name = "Tx_P02"
        Me.Tx_P02.Size = New System.Drawing.Size(219, 32)
        Me.Tx_P02.TabIndex = 0
        Me.Tx_P02.Text = "000.0000 MHz"
        Me.Tx_P02.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChBox1
        '
        Me.ChBox1.AutoSize = True
        Me.ChBox1.Location = New System.Drawing.Point(10, 586)
        Me.ChBox1.Name = "ChBox1"
        Me.ChBox1.Size = New System.Drawing.Size(79, 16)
        Me.ChBox1.TabIndex = 256
        Me.ChBox1.Text = "前面に出す"
        Me.ChBox1.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.ListData2)
        Me.GroupBox5.Controls.Add(Me.ListFile2)
        Me.GroupBox5.Controls.Add(Me.B_D2UP)
        Me.GroupBox5.Controls.Add(Me.B_L2DN)
        Me.GroupBox5.Controls.Add(Me.B_L2UP)
        Me.GroupBox5.Controls.Add(Me.B_D2DN)
        Me.GroupBox5.Location = New System.Drawing.Point(267, 196)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(247, 386)
        Me.GroupBox5.TabIndex = 21
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "受信周波数表示２"
        '
        'ListData2
        '
        Me.ListData2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ListData2.FormattingEnabled = True
        Me.ListData2.ItemHeight = 12
        Me.ListData2.Location = New System.Drawing.Point(6, 20)
        Me.ListData2.Name = "ListData2"
        Me.ListData2.Size = New System.Drawing.Size(235, 208)
        Me.ListData2.TabIndex = 15
        '
        'ListFile2
        '
        Me.ListFile2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ListFile2.FormattingEnabled = True
        Me.ListFile2.ItemHeight = 12
        Me.ListFile2.Location = New System.Drawing.Point(6, 233)
        Me.ListFile2.Name = "ListFile2"
        Me.ListFile2.Size = New System.Drawing.Size(200, 148)
        Me.ListFile2.TabIndex = 15
        '
        'B_D2UP
        '
        Me.B_D2UP.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.B_D2UP.Location = New System.Drawing.Point(216, 233)
        Me.B_D2UP.Name = "B_D2UP"
        Me.B_D2UP.Size = New System.Drawing.Size(20, 30)
        Me.B_D2UP.TabIndex = 258
        Me.B_D2UP.Text = "↑"
        Me.B_D2UP.UseVisualStyleBackColor = False
        '
        'B_L2DN
        '
        Me.B_L2DN.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.B_L2DN.Location = New System.Drawing.Point(216, 351)
        Me.B_L2DN.Name = "B_L2DN"
        Me.B_L2DN.Size = New System.Drawing.Size(20, 30)
        Me.B_L2DN.TabIndex = 258
        Me.B_L2DN.Text = "↓"
        Me.B_L2DN.UseVisualStyleBackColor = False
        '
        'B_L2UP
        '
        Me.B_L2UP.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.B_L2UP.Location = New System.Drawing.Point(216, 313)
        Me.B_L2UP.Name = "B_L2UP"
        Me.B_L2UP.Size = New System.Drawing.Size(20, 30)
        Me.B_L2UP.TabIndex = 258
        Me.B_L2UP.Text = "↑"
        Me.B_L2UP.UseVisualStyleBackColor = False
        '
        'B_D2DN
        '
        Me.B_D2DN.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.B_D2DN.Location = New System.Drawing.Point(216, 271)
        Me.B_D2DN.Name = "B_D2DN"
        Me.B_D2DN.Size = New System.Drawing.Size(20, 30)
        Me.B_D2DN.TabIndex = 258
        Me.B_D2DN.Text = "↓"
        Me.B_D2DN.UseVisualStyleBackColor = False
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.TabPage3)
        Me.TabControl2.Controls.Add(Me.TabPage4)
        Me.TabControl2.Location = New System.Drawing.Point(10, 10)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(504, 182)
        Me.TabControl2.TabIndex = 257
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.Transparent
        Me.TabPage3.Controls.Add(Me.op4r)
        Me.TabPage3.Controls.Add(Me.op4f)
        Me.TabPage3.Controls.Add(Me.op4)
        Me.TabPage3.Controls.Add(Me.sw3)
        Me.TabPage3.Controls.Add(Me.op3)
        Me.TabPage3.Controls.Add(Me.Label19)
        Me.TabPage3.Controls.Add(Me.Label18)
        Me.TabPage3.Controls.Add(Me.Panel1)
        Me.TabPage3.Controls.Add(Me.Label22)
        Me.TabPage3.Controls.Add(Me.Label20)
        Me.TabPage3.Controls.Add(Me.Label21)
        Me.TabPage3.Controls.Add(Me.Label14)
        Me.TabPage3.Controls.Add(Me.Label13)
        Me.TabPage3.Controls.Add(Me.op2)
        Me.TabPage3.Controls.Add(Me.GroupBox6)
        Me.TabPage3.Controls.Add(Me.Label17)
        Me.TabPage3.Controls.Add(Me.op1)
        Me.TabPage3.Controls.Add(Me.Label16)
        Me.TabPage3.Controls.Add(Me.Panel6)
        Me.TabPage3.Controls.Add(Me.op3r)
        Me.TabPage3.Controls.Add(Me.Panel4)
        Me.TabPage3.Controls.Add(Me.Label12)
        Me.TabPage3.Controls.Add(Me.op3f)
        Me.TabPage3.Controls.Add(Me.op1r)
        Me.TabPage3.Controls.Add(Me.Label11)
        Me.TabPage3.Controls.Add(Me.op1f)
        Me.TabPage3.Controls.Add(Me.op2f)
        Me.TabPage3.Controls.Add(Me.Label10)
        Me.TabPage3.Controls.Add(Me.op2r)
        Me.TabPage3.Controls.Add(Me.Label2)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(496, 156)
        Me.TabPage3.TabIndex = 0
        Me.TabPage3.Text = "表　示"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'op4r
        '
        Me.op4r.Location = New System.Drawing.Point(413, 133)
        Me.op4r.Name = "op4r"
        Me.op4r.Size = New System.Drawing.Size(35, 19)
        Me.op4r.TabIndex = 265
        '
        'op4f
        '
        Me.op4f.Location = New System.Drawing.Point(370, 133)
        Me.op4f.Name = "op4f"
        Me.op4f.Size = New System.Drawing.Size(35, 19)
        Me.op4f.TabIndex = 265
        Me.op4f.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'op4
        '
        Me.op4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.op4.Location = New System.Drawing.Point(448, 83)
        Me.op4.Name = "op4"
        Me.op4.Size = New System.Drawing.Size(40, 25)
        Me.op4.TabIndex = 264
        Me.op4.Text = "4"
        Me.op4.UseVisualStyleBackColor = False
        '
        'op3
        '
        Me.op3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.op3.Location = New System.Drawing.Point(448, 57)
        Me.op3.Name = "op3"
        Me.op3.Size = New System.Drawing.Size(40, 25)
        Me.op3.TabIndex = 262
        Me.op3.Text = "3"
        Me.op3.UseVisualStyleBackColor = False
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(358, 137)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(11, 12)
        Me.Label19.TabIndex = 3
        Me.Label19.Text = "4"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(358, 114)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(11, 12)
        Me.Label18.TabIndex = 3
        Me.Label18.Text = "3"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(406, 137)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(7, 12)
        Me.Label22.TabIndex = 2
        Me.Label22.Text = "."
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(406, 137)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(7, 12)
        Me.Label20.TabIndex = 2
        Me.Label20.Text = "."
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(450, 137)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(27, 12)
        Me.Label21.TabIndex = 2
        Me.Label21.Text = "MHz"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(406, 114)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(7, 12)
        Me.Label14.TabIndex = 2
        Me.Label14.Text = "."
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(450, 114)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(27, 12)
        Me.Label13.TabIndex = 2
        Me.Label13.Text = "MHz"
        '
        'op2
        '
        Me.op2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.op2.Location = New System.Drawing.Point(448, 31)
        Me.op2.Name = "op2"
        Me.op2.Size = New System.Drawing.Size(40, 25)
        Me.op2.TabIndex = 261
        Me.op2.Text = "2"
        Me.op2.UseVisualStyleBackColor = False
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Bt_COM)
        Me.GroupBox6.Controls.Add(Me.Tx_COM)
        Me.GroupBox6.Controls.Add(Me.ListBox1)
        Me.GroupBox6.Location = New System.Drawing.Point(5, 4)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(111, 100)
        Me.GroupBox6.TabIndex = 258
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "通信設定"
        '
        'Bt_COM
        '
        Me.Bt_COM.Location = New System.Drawing.Point(70, 24)
        Me.Bt_COM.Name = "Bt_COM"
        Me.Bt_COM.Size = New System.Drawing.Size(36, 36)
        Me.Bt_COM.TabIndex = 2
        Me.Bt_COM.UseVisualStyleBackColor = True
        '
        'Tx_COM
        '
        Me.Tx_COM.Location = New System.Drawing.Point(5, 73)
        Me.Tx_COM.Name = "Tx_COM"
        Me.Tx_COM.Size = New System.Drawing.Size(101, 19)
        Me.Tx_COM.TabIndex = 6
        Me.Tx_COM.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ListBox1
        '
        Me.ListBox1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 12
        Me.ListBox1.Location = New System.Drawing.Point(5, 16)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(60, 52)
        Me.ListBox1.TabIndex = 0
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(224, 137)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(11, 12)
        Me.Label17.TabIndex = 3
        Me.Label17.Text = "2"
        '
        'op1
        '
        Me.op1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.op1.Location = New System.Drawing.Point(448, 5)
        Me.op1.Name = "op1"
        Me.op1.Size = New System.Drawing.Size(40, 25)
        Me.op1.TabIndex = 260
        Me.op1.Text = "1"
        Me.op1.UseVisualStyleBackColor = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(224, 114)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(11, 12)
        Me.Label16.TabIndex = 3
        Me.Label16.Text = "1"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Panel6.Controls.Add(Me.Panel7)
        Me.Panel6.ForeColor = System.Drawing.Color.White
        Me.Panel6.Location = New System.Drawing.Point(120, 10)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(324, 66)
        Me.Panel6.TabIndex = 1
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel7.Controls.Add(Me.Tx_P01)
        Me.Panel7.Controls.Add(Me.Tx_P02)
        Me.Panel7.Controls.Add(Me.Tx_P03)
        Me.Panel7.Location = New System.Drawing.Point(2, 2)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(320, 62)
        Me.Panel7.TabIndex = 0
        '
        'op3r
        '
        Me.op3r.Location = New System.Drawing.Point(413, 110)
        Me.op3r.Name = "op3r"
        Me.op3r.Size = New System.Drawing.Size(35, 19)
        Me.op3r.TabIndex = 1
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel4.Controls.Add(Me.sw2)
        Me.Panel4.Controls.Add(Me.Label15)
        Me.Panel4.Controls.Add(Me.Tx_P04)
        Me.Panel4.Controls.Add(Me.sw1)
        Me.Panel4.Location = New System.Drawing.Point(194, 80)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(250, 26)
        Me.Panel4.TabIndex = 263
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(8, 7)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(33, 12)
        Me.Label15.TabIndex = 7
        Me.Label15.Text = "音 量"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(316, 137)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(27, 12)
        Me.Label12.TabIndex = 2
        Me.Label12.Text = "MHz"
        '
        'op3f
        '
        Me.op3f.Location = New System.Drawing.Point(370, 110)
        Me.op3f.Name = "op3f"
        Me.op3f.Size = New System.Drawing.Size(35, 19)
        Me.op3f.TabIndex = 1
        Me.op3f.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'op1r
        '
        Me.op1r.Location = New System.Drawing.Point(279, 110)
        Me.op1r.Name = "op1r"
        Me.op1r.Size = New System.Drawing.Size(35, 19)
        Me.op1r.TabIndex = 1
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(271, 137)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(7, 12)
        Me.Label11.TabIndex = 2
        Me.Label11.Text = "."
        '
        'op1f
        '
        Me.op1f.Location = New System.Drawing.Point(236, 110)
        Me.op1f.Name = "op1f"
        Me.op1f.Size = New System.Drawing.Size(35, 19)
        Me.op1f.TabIndex = 1
        Me.op1f.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'op2f
        '
        Me.op2f.Location = New System.Drawing.Point(236, 133)
        Me.op2f.Name = "op2f"
        Me.op2f.Size = New System.Drawing.Size(35, 19)
        Me.op2f.TabIndex = 1
        Me.op2f.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(272, 114)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(7, 12)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "."
        '
        'op2r
        '
        Me.op2r.Location = New System.Drawing.Point(279, 133)
        Me.op2r.Name = "op2r"
        Me.op2r.Size = New System.Drawing.Size(35, 19)
        Me.op2r.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(316, 114)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(27, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "MHz"
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.Transparent
        Me.TabPage4.Controls.Add(Me.Panel2)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(496, 156)
        Me.TabPage4.TabIndex = 1
        Me.TabPage4.Text = "登　録"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel2.Controls.Add(Me.Tx_name2c)
        Me.Panel2.Controls.Add(Me.Tx_name2b)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.Bt_name2C)
        Me.Panel2.Controls.Add(Me.Bt_name1D)
        Me.Panel2.Controls.Add(Me.Tx_name2a)
        Me.Panel2.Controls.Add(Me.Bt_name1)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.CSV_FileName)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.Bt_name2D)
        Me.Panel2.Controls.Add(Me.Bt_name2)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Location = New System.Drawing.Point(11, 12)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(406, 134)
        Me.Panel2.TabIndex = 35
        '
        'Tx_name2c
        '
        Me.Tx_name2c.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tx_name2c.Location = New System.Drawing.Point(200, 105)
        Me.Tx_name2c.Name = "Tx_name2c"
        Me.Tx_name2c.Size = New System.Drawing.Size(200, 23)
        Me.Tx_name2c.TabIndex = 28
        '
        'Tx_name2b
        '
        Me.Tx_name2b.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tx_name2b.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Tx_name2b.Location = New System.Drawing.Point(321, 76)
        Me.Tx_name2b.Name = "Tx_name2b"
        Me.Tx_name2b.Size = New System.Drawing.Size(50, 23)
        Me.Tx_name2b.TabIndex = 28
        Me.Tx_name2b.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(149, 111)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(47, 12)
        Me.Label8.TabIndex = 34
        Me.Label8.Text = "登録名："
        '
        'Bt_name2C
        '
        Me.Bt_name2C.BackColor = System.Drawing.Color.White
        Me.Bt_name2C.Location = New System.Drawing.Point(136, 72)
        Me.Bt_name2C.Name = "Bt_name2C"
        Me.Bt_name2C.Size = New System.Drawing.Size(66, 30)
        Me.Bt_name2C.TabIndex = 35
        Me.Bt_name2C.Text = "枠内クリア"
        Me.Bt_name2C.UseVisualStyleBackColor = False
        '
        'Bt_name1D
        '
        Me.Bt_name1D.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Bt_name1D.Location = New System.Drawing.Point(70, 24)
        Me.Bt_name1D.Name = "Bt_name1D"
        Me.Bt_name1D.Size = New System.Drawing.Size(60, 30)
        Me.Bt_name1D.TabIndex = 26
        Me.Bt_name1D.Text = "削　除"
        Me.Bt_name1D.UseVisualStyleBackColor = False
        '
        'Tx_name2a
        '
        Me.Tx_name2a.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tx_name2a.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Tx_name2a.Location = New System.Drawing.Point(260, 76)
        Me.Tx_name2a.Name = "Tx_name2a"
        Me.Tx_name2a.Size = New System.Drawing.Size(50, 23)
        Me.Tx_name2a.TabIndex = 28
        Me.Tx_name2a.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Bt_name1
        '
        Me.Bt_name1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Bt_name1.Location = New System.Drawing.Point(4, 24)
        Me.Bt_name1.Name = "Bt_name1"
        Me.Bt_name1.Size = New System.Drawing.Size(60, 30)
        Me.Bt_name1.TabIndex = 24
        Me.Bt_name1.Text = "作　成"
        Me.Bt_name1.UseVisualStyleBackColor = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(374, 82)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(27, 12)
        Me.Label9.TabIndex = 34
        Me.Label9.Text = "MHz"
        '
        'CSV_FileName
        '
        Me.CSV_FileName.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CSV_FileName.Location = New System.Drawing.Point(200, 28)
        Me.CSV_FileName.Name = "CSV_FileName"
        Me.CSV_FileName.Size = New System.Drawing.Size(200, 23)
        Me.CSV_FileName.TabIndex = 25
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(311, 84)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(13, 12)
        Me.Label7.TabIndex = 34
        Me.Label7.Text = "．"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(8, 10)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(130, 12)
        Me.Label3.TabIndex = 33
        Me.Label3.Text = "CSV ファイルの作成・削除"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(209, 82)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(51, 12)
        Me.Label6.TabIndex = 34
        Me.Label6.Text = "周波数 ："
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(142, 34)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(57, 12)
        Me.Label5.TabIndex = 33
        Me.Label5.Text = "ファイル名："
        '
        'Bt_name2D
        '
        Me.Bt_name2D.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Bt_name2D.Location = New System.Drawing.Point(70, 72)
        Me.Bt_name2D.Name = "Bt_name2D"
        Me.Bt_name2D.Size = New System.Drawing.Size(60, 30)
        Me.Bt_name2D.TabIndex = 29
        Me.Bt_name2D.Text = "削　除"
        Me.Bt_name2D.UseVisualStyleBackColor = False
        '
        'Bt_name2
        '
        Me.Bt_name2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Bt_name2.Location = New System.Drawing.Point(4, 72)
        Me.Bt_name2.Name = "Bt_name2"
        Me.Bt_name2.Size = New System.Drawing.Size(60, 30)
        Me.Bt_name2.TabIndex = 27
        Me.Bt_name2.Text = "登　録"
        Me.Bt_name2.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(8, 58)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(157, 12)
        Me.Label4.TabIndex = 34
        Me.Label4.Text = "受信周波数データの登録・削除"
        '
        'password
        '
        Me.password.AutoSize = True
        Me.password.Location = New System.Drawing.Point(141, 332)
        Me.password.Name = "password"
        Me.password.Size = New System.Drawing.Size(53, 12)
        Me.password.TabIndex = 259
        Me.password.Text = "password"
        '
        'Lb_DataCount2
        '
        Me.Lb_DataCount2.AutoSize = True
        Me.Lb_DataCount2.Location = New System.Drawing.Point(134, 303)
        Me.Lb_DataCount2.Name = "Lb_DataCount2"
        Me.Lb_DataCount2.Size = New System.Drawing.Size(106, 12)
        Me.Lb_DataCount2.TabIndex = 259
        Me.Lb_DataCount2.Text = "Lb_DataCount2.Text"
        '
        'Panel5
        '
        Me.Panel5.Location = New System.Drawing.Point(23, 273)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(411, 268)
        Me.Panel5.TabIndex = 261
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(526, 609)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.password)
        Me.Controls.Add(Me.ChBox1)
        Me.Controls.Add(Me.Lb_DataCount2)
        Me.Controls.Add(Me.Lb_Data_a)
        Me.Controls.Add(Me.Lb_DataCount)
        Me.Controls.Add(Me.Lb_N2)
        Me.Controls.Add(Me.Lb_N1)
        Me.Controls.Add(Me.TabControl2)
        Me.Controls.Add(Me.FileName)
        Me.Controls.Add(Me.Data2)
        Me.Controls.Add(Me.Data1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Lb_Henkan2)
        Me.Controls.Add(Me.Lb_Henkan)
        Me.Controls.Add(Me.End3_1)
        Me.Controls.Add(Me.End3)
        Me.Controls.Add(Me.Lb_com1)
        Me.Controls.Add(Me.End2)
        Me.Controls.Add(Me.Lb_com2)
        Me.Controls.Add(Me.End1)
        Me.Controls.Add(Me.Lb_com3)
        Me.Controls.Add(Me.Hz_R)
        Me.Controls.Add(Me.T2C1)
        Me.Controls.Add(Me.flag3)
        Me.Controls.Add(Me.T2C2)
        Me.Controls.Add(Me.Hz_F)
        Me.Controls.Add(Me.Flag1)
        Me.Controls.Add(Me.Flag2)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.Text = "M-02 制御ソフト(B)　(ver.250301.1)"
        Me.TopMost = True
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class

Partial Class Form1
    Inherits System.Windows.Forms.Form

    '注意: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.Com_T1 = New System.Windows.Forms.Timer(Me.components)
        Me.Lb_com1 = New System.Windows.Forms.Label
        Me.Lb_com2 = New System.Windows.Forms.Label
        Me.Lb_com3 = New System.Windows.Forms.Label
        Me.Bt_COM = New System.Windows.Forms.Button
        Me.Bt_PowUP = New System.Windows.Forms.Button
        Me.Bt_PowDOWN = New System.Windows.Forms.Button
        Me.Bt_PowSTOP = New System.Windows.Forms.Button
        Me.Bt_PowFR = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Tx_Com1 = New System.Windows.Forms.TextBox
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.PB03 = New System.Windows.Forms.PictureBox
        Me.PB00 = New System.Windows.Forms.PictureBox
        Me.PB01 = New System.Windows.Forms.PictureBox
        Me.PB02 = New System.Windows.Forms.PictureBox
        Me.Pow_T1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Panel11 = New System.Windows.Forms.Panel
        Me.PB_R = New System.Windows.Forms.PictureBox
        Me.PB_F = New System.Windows.Forms.PictureBox
        Me.CBox2 = New System.Windows.Forms.ComboBox
        Me.CBox1 = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.TBar1 = New System.Windows.Forms.TrackBar
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.Label9 = New System.Windows.Forms.Label
        Me.Tx_Hz02 = New System.Windows.Forms.TextBox
        Me.Tx_Hz01 = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Panel18 = New System.Windows.Forms.Panel
        Me.Lb_PowUP = New System.Windows.Forms.Label
        Me.Lb_PowDOWN = New System.Windows.Forms.Label
        Me.Lb_PowA = New System.Windows.Forms.Label
        Me.F_Pow1 = New System.Windows.Forms.Label
        Me.Lb_PWM_C = New System.Windows.Forms.Label
        Me.Lb_PWM_a = New System.Windows.Forms.Label
        Me.Lb_PWM_b = New System.Windows.Forms.Label
        Me.Tx_T1 = New System.Windows.Forms.Timer(Me.components)
        Me.Auto_T1 = New System.Windows.Forms.Timer(Me.components)
        Me.Lb_PowB = New System.Windows.Forms.Label
        Me.bit4_0 = New System.Windows.Forms.Label
        Me.Lb_Data4 = New System.Windows.Forms.Label
        Me.F_Tx1 = New System.Windows.Forms.Label
        Me.RxData11 = New System.Windows.Forms.Label
        Me.TxData11_2 = New System.Windows.Forms.Label
        Me.Henkan2_in = New System.Windows.Forms.Label
        Me.Henkan2_out = New System.Windows.Forms.Label
        Me.RxData12 = New System.Windows.Forms.Label
        Me.RxData13 = New System.Windows.Forms.Label
        Me.bit4_1 = New System.Windows.Forms.Label
        Me.bit4_2 = New System.Windows.Forms.Label
        Me.bit4_3 = New System.Windows.Forms.Label
        Me.bit4_4 = New System.Windows.Forms.Label
        Me.bit4_5 = New System.Windows.Forms.Label
        Me.bit4_6 = New System.Windows.Forms.Label
        Me.bit4_7 = New System.Windows.Forms.Label
        Me.Rbit11_2 = New System.Windows.Forms.Label
        Me.F_Rx1 = New System.Windows.Forms.Label
        Me.F_Rx2 = New System.Windows.Forms.Label
        Me.bit_S1 = New System.Windows.Forms.Label
        Me.bit_S2 = New System.Windows.Forms.Label
        Me.ListBox2 = New System.Windows.Forms.ListBox
        Me.Lb_PF1 = New System.Windows.Forms.Label
        Me.Lb_PA4 = New System.Windows.Forms.Label
        Me.BT_PS = New System.Windows.Forms.Button
        Me.Bt_PP = New System.Windows.Forms.Button
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Program_List = New System.Windows.Forms.ListBox
        Me.Bt_Re1 = New System.Windows.Forms.Button
        Me.Tx_Program = New System.Windows.Forms.TextBox
        Me.Program_Name = New System.Windows.Forms.Label
        Me.Pro_b = New System.Windows.Forms.Label
        Me.Pro_a = New System.Windows.Forms.Label
        Me.Bt_AutoStart = New System.Windows.Forms.Button
        Me.Panel14 = New System.Windows.Forms.Panel
        Me.Panel15 = New System.Windows.Forms.Panel
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Au_Tx1 = New System.Windows.Forms.TextBox
        Me.Au_Tx2 = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.AutoStartF = New System.Windows.Forms.Label
        Me.Au_C1 = New System.Windows.Forms.Label
        Me.Au_C2 = New System.Windows.Forms.Label
        Me.Au_PGNo1 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Au_Tx3 = New System.Windows.Forms.TextBox
        Me.Au_sp1 = New System.Windows.Forms.Label
        Me.Au_sp2 = New System.Windows.Forms.Label
        Me.Au_sp3 = New System.Windows.Forms.Label
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Panel16 = New System.Windows.Forms.Panel
        Me.Bt_Au_kousin = New System.Windows.Forms.Button
        Me.Label28 = New System.Windows.Forms.Label
        Me.Au_CkBox1 = New System.Windows.Forms.CheckBox
        Me.Tx_PGok = New System.Windows.Forms.TextBox
        Me.Panel17 = New System.Windows.Forms.Panel
        Me.Au_music = New System.Windows.Forms.Label
        Me.Au_ok = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.au_pf = New System.Windows.Forms.Label
        Me.PB1 = New System.Windows.Forms.PictureBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.Bt_Front = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.PB03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB02, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.Panel11.SuspendLayout()
        CType(Me.PB_R, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_F, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.Panel17.SuspendLayout()
        CType(Me.PB1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 12
        Me.ListBox1.Location = New System.Drawing.Point(7, 20)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(70, 64)
        Me.ListBox1.TabIndex = 0
        '
        'Com_T1
        '
        Me.Com_T1.Enabled = True
        Me.Com_T1.Interval = 500
        '
        'Lb_com1
        '
        Me.Lb_com1.AutoSize = True
        Me.Lb_com1.Location = New System.Drawing.Point(240, 20)
        Me.Lb_com1.Name = "Lb_com1"
        Me.Lb_com1.Size = New System.Drawing.Size(48, 12)
        Me.Lb_com1.TabIndex = 1
        Me.Lb_com1.Text = "Lb_com1"
        '
        'Lb_com2
        '
        Me.Lb_com2.AutoSize = True
        Me.Lb_com2.Location = New System.Drawing.Point(240, 35)
        Me.Lb_com2.Name = "Lb_com2"
        Me.Lb_com2.Size = New System.Drawing.Size(48, 12)
        Me.Lb_com2.TabIndex = 1
        Me.Lb_com2.Text = "Lb_com2"
        '
        'Lb_com3
        '
        Me.Lb_com3.AutoSize = True
        Me.Lb_com3.Location = New System.Drawing.Point(240, 50)
        Me.Lb_com3.Name = "Lb_com3"
        Me.Lb_com3.Size = New System.Drawing.Size(48, 12)
        Me.Lb_com3.TabIndex = 1
        Me.Lb_com3.Text = "Lb_com3"
        '
        'Bt_COM
        '
        Me.Bt_COM.Location = New System.Drawing.Point(4, 5)
        Me.Bt_COM.Name = "Bt_COM"
        Me.Bt_COM.Size = New System.Drawing.Size(50, 50)
        Me.Bt_COM.TabIndex = 2
        Me.Bt_COM.UseVisualStyleBackColor = True
        '
        'Bt_PowUP
        '
        Me.Bt_PowUP.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.Bt_PowUP.Location = New System.Drawing.Point(4, 4)
        Me.Bt_PowUP.Name = "Bt_PowUP"
        Me.Bt_PowUP.Size = New System.Drawing.Size(74, 50)
        Me.Bt_PowUP.TabIndex = 3
        Me.Bt_PowUP.Text = "加 速 (W)"
        Me.Bt_PowUP.UseVisualStyleBackColor = False
        '
        'Bt_PowDOWN
        '
        Me.Bt_PowDOWN.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.Bt_PowDOWN.Location = New System.Drawing.Point(82, 4)
        Me.Bt_PowDOWN.Name = "Bt_PowDOWN"
        Me.Bt_PowDOWN.Size = New System.Drawing.Size(74, 50)
        Me.Bt_PowDOWN.TabIndex = 3
        Me.Bt_PowDOWN.Text = "減 速 (E)"
        Me.Bt_PowDOWN.UseVisualStyleBackColor = False
        '
        'Bt_PowSTOP
        '
        Me.Bt_PowSTOP.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Bt_PowSTOP.Location = New System.Drawing.Point(160, 4)
        Me.Bt_PowSTOP.Name = "Bt_PowSTOP"
        Me.Bt_PowSTOP.Size = New System.Drawing.Size(74, 50)
        Me.Bt_PowSTOP.TabIndex = 3
        Me.Bt_PowSTOP.Text = "停 止 (R)"
        Me.Bt_PowSTOP.UseVisualStyleBackColor = False
        '
        'Bt_PowFR
        '
        Me.Bt_PowFR.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Bt_PowFR.Location = New System.Drawing.Point(4, 60)
        Me.Bt_PowFR.Name = "Bt_PowFR"
        Me.Bt_PowFR.Size = New System.Drawing.Size(120, 50)
        Me.Bt_PowFR.TabIndex = 3
        Me.Bt_PowFR.Text = "前進・後退 (T)"
        Me.Bt_PowFR.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Panel3)
        Me.GroupBox1.Controls.Add(Me.Tx_Com1)
        Me.GroupBox1.Controls.Add(Me.ListBox1)
        Me.GroupBox1.Location = New System.Drawing.Point(5, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(210, 120)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "通　信"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel3.Controls.Add(Me.Panel2)
        Me.Panel3.Controls.Add(Me.Panel1)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Controls.Add(Me.Bt_COM)
        Me.Panel3.Location = New System.Drawing.Point(83, 20)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(120, 60)
        Me.Panel3.TabIndex = 7
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Lime
        Me.Panel2.Location = New System.Drawing.Point(97, 10)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(18, 18)
        Me.Panel2.TabIndex = 5
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Red
        Me.Panel1.Location = New System.Drawing.Point(97, 32)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(18, 18)
        Me.Panel1.TabIndex = 5
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(57, 35)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(43, 12)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "停止 / "
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(57, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(43, 12)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "接続 / "
        '
        'Tx_Com1
        '
        Me.Tx_Com1.Location = New System.Drawing.Point(7, 90)
        Me.Tx_Com1.Name = "Tx_Com1"
        Me.Tx_Com1.Size = New System.Drawing.Size(150, 19)
        Me.Tx_Com1.TabIndex = 6
        Me.Tx_Com1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PB03
        '
        Me.PB03.Location = New System.Drawing.Point(14, 5)
        Me.PB03.Name = "PB03"
        Me.PB03.Size = New System.Drawing.Size(60, 80)
        Me.PB03.TabIndex = 8
        Me.PB03.TabStop = False
        '
        'PB00
        '
        Me.PB00.Location = New System.Drawing.Point(194, 5)
        Me.PB00.Name = "PB00"
        Me.PB00.Size = New System.Drawing.Size(30, 80)
        Me.PB00.TabIndex = 9
        Me.PB00.TabStop = False
        '
        'PB01
        '
        Me.PB01.Location = New System.Drawing.Point(134, 5)
        Me.PB01.Name = "PB01"
        Me.PB01.Size = New System.Drawing.Size(60, 80)
        Me.PB01.TabIndex = 6
        Me.PB01.TabStop = False
        '
        'PB02
        '
        Me.PB02.Location = New System.Drawing.Point(74, 5)
        Me.PB02.Name = "PB02"
        Me.PB02.Size = New System.Drawing.Size(60, 80)
        Me.PB02.TabIndex = 7
        Me.PB02.TabStop = False
        '
        'Pow_T1
        '
        Me.Pow_T1.Enabled = True
        Me.Pow_T1.Interval = 50
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel4.Controls.Add(Me.Panel11)
        Me.Panel4.Controls.Add(Me.CBox2)
        Me.Panel4.Controls.Add(Me.CBox1)
        Me.Panel4.Controls.Add(Me.Label8)
        Me.Panel4.Controls.Add(Me.Label7)
        Me.Panel4.Controls.Add(Me.Bt_PowSTOP)
        Me.Panel4.Controls.Add(Me.Bt_PowDOWN)
        Me.Panel4.Controls.Add(Me.Bt_PowUP)
        Me.Panel4.Controls.Add(Me.Bt_PowFR)
        Me.Panel4.Location = New System.Drawing.Point(10, 114)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(238, 140)
        Me.Panel4.TabIndex = 10
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.Color.Silver
        Me.Panel11.Controls.Add(Me.PB_R)
        Me.Panel11.Controls.Add(Me.PB_F)
        Me.Panel11.Location = New System.Drawing.Point(138, 60)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(96, 50)
        Me.Panel11.TabIndex = 205
        '
        'PB_R
        '
        Me.PB_R.Location = New System.Drawing.Point(50, 4)
        Me.PB_R.Name = "PB_R"
        Me.PB_R.Size = New System.Drawing.Size(42, 42)
        Me.PB_R.TabIndex = 12
        Me.PB_R.TabStop = False
        '
        'PB_F
        '
        Me.PB_F.Location = New System.Drawing.Point(4, 4)
        Me.PB_F.Name = "PB_F"
        Me.PB_F.Size = New System.Drawing.Size(42, 42)
        Me.PB_F.TabIndex = 11
        Me.PB_F.TabStop = False
        '
        'CBox2
        '
        Me.CBox2.FormattingEnabled = True
        Me.CBox2.Location = New System.Drawing.Point(189, 114)
        Me.CBox2.Name = "CBox2"
        Me.CBox2.Size = New System.Drawing.Size(41, 20)
        Me.CBox2.TabIndex = 204
        '
        'CBox1
        '
        Me.CBox1.BackColor = System.Drawing.Color.White
        Me.CBox1.FormattingEnabled = True
        Me.CBox1.Location = New System.Drawing.Point(56, 114)
        Me.CBox1.Name = "CBox1"
        Me.CBox1.Size = New System.Drawing.Size(41, 20)
        Me.CBox1.TabIndex = 204
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(110, 118)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(71, 12)
        Me.Label8.TabIndex = 13
        Me.Label8.Text = "出力下限値 :"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(7, 118)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(47, 12)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "増減幅 :"
        '
        'TBar1
        '
        Me.TBar1.BackColor = System.Drawing.Color.Gainsboro
        Me.TBar1.LargeChange = 100
        Me.TBar1.Location = New System.Drawing.Point(4, 22)
        Me.TBar1.Maximum = 200
        Me.TBar1.Name = "TBar1"
        Me.TBar1.Size = New System.Drawing.Size(230, 45)
        Me.TBar1.TabIndex = 200
        Me.TBar1.TickFrequency = 20
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Panel6)
        Me.GroupBox2.Controls.Add(Me.Panel5)
        Me.GroupBox2.Controls.Add(Me.Panel4)
        Me.GroupBox2.Location = New System.Drawing.Point(5, 130)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(258, 370)
        Me.GroupBox2.TabIndex = 201
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "車両の操作"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(49, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(0, 13)
        Me.Label3.TabIndex = 10
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel6.Controls.Add(Me.Label9)
        Me.Panel6.Controls.Add(Me.Tx_Hz02)
        Me.Panel6.Controls.Add(Me.Tx_Hz01)
        Me.Panel6.Controls.Add(Me.Label6)
        Me.Panel6.Controls.Add(Me.Label5)
        Me.Panel6.Controls.Add(Me.Label4)
        Me.Panel6.Controls.Add(Me.TBar1)
        Me.Panel6.Location = New System.Drawing.Point(10, 260)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(238, 105)
        Me.Panel6.TabIndex = 202
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(149, 84)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(18, 12)
        Me.Label9.TabIndex = 204
        Me.Label9.Text = "Hz"
        '
        'Tx_Hz02
        '
        Me.Tx_Hz02.Location = New System.Drawing.Point(107, 80)
        Me.Tx_Hz02.Name = "Tx_Hz02"
        Me.Tx_Hz02.Size = New System.Drawing.Size(40, 19)
        Me.Tx_Hz02.TabIndex = 203
        Me.Tx_Hz02.Text = "0"
        Me.Tx_Hz02.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Tx_Hz01
        '
        Me.Tx_Hz01.Location = New System.Drawing.Point(107, 57)
        Me.Tx_Hz01.Name = "Tx_Hz01"
        Me.Tx_Hz01.Size = New System.Drawing.Size(40, 19)
        Me.Tx_Hz01.TabIndex = 203
        Me.Tx_Hz01.Text = "0"
        Me.Tx_Hz01.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(10, 83)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(85, 12)
        Me.Label6.TabIndex = 202
        Me.Label6.Text = "現在の周波数 : "
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(10, 60)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(91, 12)
        Me.Label5.TabIndex = 202
        Me.Label5.Text = "設定値(0～200) :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(14, 6)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(189, 12)
        Me.Label4.TabIndex = 201
        Me.Label4.Text = "PWM周波数設定 (モータートルク設定)"
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.Panel5.Controls.Add(Me.Panel18)
        Me.Panel5.Location = New System.Drawing.Point(10, 20)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(238, 94)
        Me.Panel5.TabIndex = 201
        '
        'Panel18
        '
        Me.Panel18.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel18.Controls.Add(Me.PB03)
        Me.Panel18.Controls.Add(Me.PB00)
        Me.Panel18.Controls.Add(Me.PB02)
        Me.Panel18.Controls.Add(Me.PB01)
        Me.Panel18.Location = New System.Drawing.Point(2, 2)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(234, 90)
        Me.Panel18.TabIndex = 10
        '
        'Lb_PowUP
        '
        Me.Lb_PowUP.AutoSize = True
        Me.Lb_PowUP.Location = New System.Drawing.Point(240, 65)
        Me.Lb_PowUP.Name = "Lb_PowUP"
        Me.Lb_PowUP.Size = New System.Drawing.Size(57, 12)
        Me.Lb_PowUP.TabIndex = 203
        Me.Lb_PowUP.Text = "Lb_PowUP"
        '
        'Lb_PowDOWN
        '
        Me.Lb_PowDOWN.AutoSize = True
        Me.Lb_PowDOWN.Location = New System.Drawing.Point(240, 80)
        Me.Lb_PowDOWN.Name = "Lb_PowDOWN"
        Me.Lb_PowDOWN.Size = New System.Drawing.Size(75, 12)
        Me.Lb_PowDOWN.TabIndex = 203
        Me.Lb_PowDOWN.Text = "Lb_PowDOWN"
        '
        'Lb_PowA
        '
        Me.Lb_PowA.AutoSize = True
        Me.Lb_PowA.Location = New System.Drawing.Point(240, 95)
        Me.Lb_PowA.Name = "Lb_PowA"
        Me.Lb_PowA.Size = New System.Drawing.Size(50, 12)
        Me.Lb_PowA.TabIndex = 203
        Me.Lb_PowA.Text = "Lb_PowA"
        '
        'F_Pow1
        '
        Me.F_Pow1.AutoSize = True
        Me.F_Pow1.Location = New System.Drawing.Point(240, 110)
        Me.F_Pow1.Name = "F_Pow1"
        Me.F_Pow1.Size = New System.Drawing.Size(43, 12)
        Me.F_Pow1.TabIndex = 206
        Me.F_Pow1.Text = "F_Pow1"
        '
        'Lb_PWM_C
        '
        Me.Lb_PWM_C.AutoSize = True
        Me.Lb_PWM_C.Location = New System.Drawing.Point(360, 65)
        Me.Lb_PWM_C.Name = "Lb_PWM_C"
        Me.Lb_PWM_C.Size = New System.Drawing.Size(58, 12)
        Me.Lb_PWM_C.TabIndex = 206
        Me.Lb_PWM_C.Text = "Lb_PWM_C"
        '
        'Lb_PWM_a
        '
        Me.Lb_PWM_a.AutoSize = True
        Me.Lb_PWM_a.Location = New System.Drawing.Point(360, 79)
        Me.Lb_PWM_a.Name = "Lb_PWM_a"
        Me.Lb_PWM_a.Size = New System.Drawing.Size(56, 12)
        Me.Lb_PWM_a.TabIndex = 206
        Me.Lb_PWM_a.Text = "Lb_PWM_a"
        '
        'Lb_PWM_b
        '
        Me.Lb_PWM_b.AutoSize = True
        Me.Lb_PWM_b.Location = New System.Drawing.Point(360, 93)
        Me.Lb_PWM_b.Name = "Lb_PWM_b"
        Me.Lb_PWM_b.Size = New System.Drawing.Size(56, 12)
        Me.Lb_PWM_b.TabIndex = 206
        Me.Lb_PWM_b.Text = "Lb_PWM_b"
        '
        'Tx_T1
        '
        Me.Tx_T1.Enabled = True
        '
        'Auto_T1
        '
        '
        'Lb_PowB
        '
        Me.Lb_PowB.AutoSize = True
        Me.Lb_PowB.Location = New System.Drawing.Point(300, 95)
        Me.Lb_PowB.Name = "Lb_PowB"
        Me.Lb_PowB.Size = New System.Drawing.Size(50, 12)
        Me.Lb_PowB.TabIndex = 203
        Me.Lb_PowB.Text = "Lb_PowB"
        '
        'bit4_0
        '
        Me.bit4_0.AutoSize = True
        Me.bit4_0.Location = New System.Drawing.Point(405, 20)
        Me.bit4_0.Name = "bit4_0"
        Me.bit4_0.Size = New System.Drawing.Size(11, 12)
        Me.bit4_0.TabIndex = 206
        Me.bit4_0.Text = "0"
        '
        'Lb_Data4
        '
        Me.Lb_Data4.AutoSize = True
        Me.Lb_Data4.Location = New System.Drawing.Point(435, 20)
        Me.Lb_Data4.Name = "Lb_Data4"
        Me.Lb_Data4.Size = New System.Drawing.Size(11, 12)
        Me.Lb_Data4.TabIndex = 206
        Me.Lb_Data4.Text = "0"
        '
        'F_Tx1
        '
        Me.F_Tx1.AutoSize = True
        Me.F_Tx1.Location = New System.Drawing.Point(300, 110)
        Me.F_Tx1.Name = "F_Tx1"
        Me.F_Tx1.Size = New System.Drawing.Size(35, 12)
        Me.F_Tx1.TabIndex = 206
        Me.F_Tx1.Text = "F_Tx1"
        '
        'RxData11
        '
        Me.RxData11.AutoSize = True
        Me.RxData11.Location = New System.Drawing.Point(300, 35)
        Me.RxData11.Name = "RxData11"
        Me.RxData11.Size = New System.Drawing.Size(55, 12)
        Me.RxData11.TabIndex = 206
        Me.RxData11.Text = "RxData11"
        '
        'TxData11_2
        '
        Me.TxData11_2.AutoSize = True
        Me.TxData11_2.Location = New System.Drawing.Point(456, 20)
        Me.TxData11_2.Name = "TxData11_2"
        Me.TxData11_2.Size = New System.Drawing.Size(64, 12)
        Me.TxData11_2.TabIndex = 206
        Me.TxData11_2.Text = "TxData11_2"
        '
        'Henkan2_in
        '
        Me.Henkan2_in.AutoSize = True
        Me.Henkan2_in.Location = New System.Drawing.Point(300, 50)
        Me.Henkan2_in.Name = "Henkan2_in"
        Me.Henkan2_in.Size = New System.Drawing.Size(62, 12)
        Me.Henkan2_in.TabIndex = 206
        Me.Henkan2_in.Text = "Henkan2_in"
        '
        'Henkan2_out
        '
        Me.Henkan2_out.AutoSize = True
        Me.Henkan2_out.Location = New System.Drawing.Point(360, 49)
        Me.Henkan2_out.Name = "Henkan2_out"
        Me.Henkan2_out.Size = New System.Drawing.Size(69, 12)
        Me.Henkan2_out.TabIndex = 206
        Me.Henkan2_out.Text = "Henkan2_out"
        '
        'RxData12
        '
        Me.RxData12.AutoSize = True
        Me.RxData12.Location = New System.Drawing.Point(360, 35)
        Me.RxData12.Name = "RxData12"
        Me.RxData12.Size = New System.Drawing.Size(55, 12)
        Me.RxData12.TabIndex = 206
        Me.RxData12.Text = "RxData12"
        '
        'RxData13
        '
        Me.RxData13.AutoSize = True
        Me.RxData13.Location = New System.Drawing.Point(420, 35)
        Me.RxData13.Name = "RxData13"
        Me.RxData13.Size = New System.Drawing.Size(55, 12)
        Me.RxData13.TabIndex = 206
        Me.RxData13.Text = "RxData13"
        '
        'bit4_1
        '
        Me.bit4_1.AutoSize = True
        Me.bit4_1.Location = New System.Drawing.Point(390, 20)
        Me.bit4_1.Name = "bit4_1"
        Me.bit4_1.Size = New System.Drawing.Size(11, 12)
        Me.bit4_1.TabIndex = 207
        Me.bit4_1.Text = "0"
        '
        'bit4_2
        '
        Me.bit4_2.AutoSize = True
        Me.bit4_2.Location = New System.Drawing.Point(375, 20)
        Me.bit4_2.Name = "bit4_2"
        Me.bit4_2.Size = New System.Drawing.Size(11, 12)
        Me.bit4_2.TabIndex = 204
        Me.bit4_2.Text = "0"
        '
        'bit4_3
        '
        Me.bit4_3.AutoSize = True
        Me.bit4_3.Location = New System.Drawing.Point(360, 20)
        Me.bit4_3.Name = "bit4_3"
        Me.bit4_3.Size = New System.Drawing.Size(11, 12)
        Me.bit4_3.TabIndex = 205
        Me.bit4_3.Text = "0"
        '
        'bit4_4
        '
        Me.bit4_4.AutoSize = True
        Me.bit4_4.Location = New System.Drawing.Point(345, 20)
        Me.bit4_4.Name = "bit4_4"
        Me.bit4_4.Size = New System.Drawing.Size(11, 12)
        Me.bit4_4.TabIndex = 210
        Me.bit4_4.Text = "0"
        '
        'bit4_5
        '
        Me.bit4_5.AutoSize = True
        Me.bit4_5.Location = New System.Drawing.Point(330, 20)
        Me.bit4_5.Name = "bit4_5"
        Me.bit4_5.Size = New System.Drawing.Size(11, 12)
        Me.bit4_5.TabIndex = 211
        Me.bit4_5.Text = "0"
        '
        'bit4_6
        '
        Me.bit4_6.AutoSize = True
        Me.bit4_6.Location = New System.Drawing.Point(315, 20)
        Me.bit4_6.Name = "bit4_6"
        Me.bit4_6.Size = New System.Drawing.Size(11, 12)
        Me.bit4_6.TabIndex = 208
        Me.bit4_6.Text = "0"
        '
        'bit4_7
        '
        Me.bit4_7.AutoSize = True
        Me.bit4_7.Location = New System.Drawing.Point(300, 20)
        Me.bit4_7.Name = "bit4_7"
        Me.bit4_7.Size = New System.Drawing.Size(11, 12)
        Me.bit4_7.TabIndex = 209
        Me.bit4_7.Text = "0"
        '
        'Rbit11_2
        '
        Me.Rbit11_2.AutoSize = True
        Me.Rbit11_2.Location = New System.Drawing.Point(300, 62)
        Me.Rbit11_2.Name = "Rbit11_2"
        Me.Rbit11_2.Size = New System.Drawing.Size(11, 12)
        Me.Rbit11_2.TabIndex = 209
        Me.Rbit11_2.Text = "0"
        '
        'F_Rx1
        '
        Me.F_Rx1.AutoSize = True
        Me.F_Rx1.Location = New System.Drawing.Point(423, 65)
        Me.F_Rx1.Name = "F_Rx1"
        Me.F_Rx1.Size = New System.Drawing.Size(36, 12)
        Me.F_Rx1.TabIndex = 212
        Me.F_Rx1.Text = "F_Rx1"
        '
        'F_Rx2
        '
        Me.F_Rx2.AutoSize = True
        Me.F_Rx2.Location = New System.Drawing.Point(423, 83)
        Me.F_Rx2.Name = "F_Rx2"
        Me.F_Rx2.Size = New System.Drawing.Size(36, 12)
        Me.F_Rx2.TabIndex = 212
        Me.F_Rx2.Text = "F_Rx2"
        '
        'bit_S1
        '
        Me.bit_S1.AutoSize = True
        Me.bit_S1.Location = New System.Drawing.Point(445, 50)
        Me.bit_S1.Name = "bit_S1"
        Me.bit_S1.Size = New System.Drawing.Size(35, 12)
        Me.bit_S1.TabIndex = 212
        Me.bit_S1.Text = "bit_S1"
        '
        'bit_S2
        '
        Me.bit_S2.AutoSize = True
        Me.bit_S2.Location = New System.Drawing.Point(487, 50)
        Me.bit_S2.Name = "bit_S2"
        Me.bit_S2.Size = New System.Drawing.Size(35, 12)
        Me.bit_S2.TabIndex = 212
        Me.bit_S2.Text = "bit_S2"
        '
        'ListBox2
        '
        Me.ListBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListBox2.DisplayMember = "Name"
        Me.ListBox2.FormattingEnabled = True
        Me.ListBox2.ItemHeight = 12
        Me.ListBox2.Location = New System.Drawing.Point(14, 19)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ListBox2.Size = New System.Drawing.Size(90, 72)
        Me.ListBox2.TabIndex = 218
        '
        'Lb_PF1
        '
        Me.Lb_PF1.AutoSize = True
        Me.Lb_PF1.Location = New System.Drawing.Point(71, 49)
        Me.Lb_PF1.Name = "Lb_PF1"
        Me.Lb_PF1.Size = New System.Drawing.Size(25, 12)
        Me.Lb_PF1.TabIndex = 222
        Me.Lb_PF1.Text = "PF1"
        '
        'Lb_PA4
        '
        Me.Lb_PA4.AutoSize = True
        Me.Lb_PA4.Location = New System.Drawing.Point(70, 37)
        Me.Lb_PA4.Name = "Lb_PA4"
        Me.Lb_PA4.Size = New System.Drawing.Size(26, 12)
        Me.Lb_PA4.TabIndex = 225
        Me.Lb_PA4.Text = "PA4"
        '
        'BT_PS
        '
        Me.BT_PS.Location = New System.Drawing.Point(140, 55)
        Me.BT_PS.Name = "BT_PS"
        Me.BT_PS.Size = New System.Drawing.Size(30, 30)
        Me.BT_PS.TabIndex = 220
        Me.BT_PS.UseVisualStyleBackColor = True
        '
        'Bt_PP
        '
        Me.Bt_PP.Location = New System.Drawing.Point(140, 19)
        Me.Bt_PP.Name = "Bt_PP"
        Me.Bt_PP.Size = New System.Drawing.Size(30, 30)
        Me.Bt_PP.TabIndex = 219
        Me.Bt_PP.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label21)
        Me.GroupBox5.Controls.Add(Me.Label20)
        Me.GroupBox5.Controls.Add(Me.BT_PS)
        Me.GroupBox5.Controls.Add(Me.ListBox2)
        Me.GroupBox5.Controls.Add(Me.Bt_PP)
        Me.GroupBox5.Controls.Add(Me.Lb_PF1)
        Me.GroupBox5.Controls.Add(Me.Lb_PA4)
        Me.GroupBox5.Location = New System.Drawing.Point(268, 396)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(259, 104)
        Me.GroupBox5.TabIndex = 226
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "MP3再生"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(177, 64)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(37, 12)
        Me.Label21.TabIndex = 204
        Me.Label21.Text = "停　止"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(177, 28)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(37, 12)
        Me.Label20.TabIndex = 204
        Me.Label20.Text = "再　生"
        '
        'Program_List
        '
        Me.Program_List.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Program_List.DisplayMember = "Name"
        Me.Program_List.FormattingEnabled = True
        Me.Program_List.Location = New System.Drawing.Point(10, 15)
        Me.Program_List.Name = "Program_List"
        Me.Program_List.Size = New System.Drawing.Size(190, 108)
        Me.Program_List.TabIndex = 227
        '
        'Bt_Re1
        '
        Me.Bt_Re1.BackColor = System.Drawing.Color.White
        Me.Bt_Re1.Location = New System.Drawing.Point(207, 15)
        Me.Bt_Re1.Name = "Bt_Re1"
        Me.Bt_Re1.Size = New System.Drawing.Size(50, 30)
        Me.Bt_Re1.TabIndex = 3
        Me.Bt_Re1.Text = "更 新"
        Me.Bt_Re1.UseVisualStyleBackColor = False
        '
        'Tx_Program
        '
        Me.Tx_Program.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tx_Program.Location = New System.Drawing.Point(4, 138)
        Me.Tx_Program.Multiline = True
        Me.Tx_Program.Name = "Tx_Program"
        Me.Tx_Program.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.Tx_Program.Size = New System.Drawing.Size(250, 221)
        Me.Tx_Program.TabIndex = 228
        '
        'Program_Name
        '
        Me.Program_Name.AutoSize = True
        Me.Program_Name.Location = New System.Drawing.Point(19, 24)
        Me.Program_Name.Name = "Program_Name"
        Me.Program_Name.Size = New System.Drawing.Size(80, 12)
        Me.Program_Name.TabIndex = 229
        Me.Program_Name.Text = "Program_Name"
        '
        'Pro_b
        '
        Me.Pro_b.AutoSize = True
        Me.Pro_b.Location = New System.Drawing.Point(18, 38)
        Me.Pro_b.Name = "Pro_b"
        Me.Pro_b.Size = New System.Drawing.Size(32, 12)
        Me.Pro_b.TabIndex = 230
        Me.Pro_b.Text = "Pro_b"
        '
        'Pro_a
        '
        Me.Pro_a.AutoSize = True
        Me.Pro_a.Location = New System.Drawing.Point(51, 38)
        Me.Pro_a.Name = "Pro_a"
        Me.Pro_a.Size = New System.Drawing.Size(32, 12)
        Me.Pro_a.TabIndex = 230
        Me.Pro_a.Text = "Pro_a"
        '
        'Bt_AutoStart
        '
        Me.Bt_AutoStart.Location = New System.Drawing.Point(5, 5)
        Me.Bt_AutoStart.Name = "Bt_AutoStart"
        Me.Bt_AutoStart.Size = New System.Drawing.Size(50, 50)
        Me.Bt_AutoStart.TabIndex = 232
        Me.Bt_AutoStart.UseVisualStyleBackColor = True
        '
        'Panel14
        '
        Me.Panel14.BackColor = System.Drawing.Color.Lime
        Me.Panel14.Location = New System.Drawing.Point(108, 10)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(18, 18)
        Me.Panel14.TabIndex = 235
        '
        'Panel15
        '
        Me.Panel15.BackColor = System.Drawing.Color.Red
        Me.Panel15.Location = New System.Drawing.Point(108, 32)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(18, 18)
        Me.Panel15.TabIndex = 236
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(60, 35)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(47, 12)
        Me.Label23.TabIndex = 233
        Me.Label23.Text = "停 止 / "
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(60, 14)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(47, 12)
        Me.Label24.TabIndex = 234
        Me.Label24.Text = "開 始 / "
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(63, 119)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(106, 12)
        Me.Label25.TabIndex = 237
        Me.Label25.Text = "= 実行中のプログラム"
        '
        'Au_Tx1
        '
        Me.Au_Tx1.Location = New System.Drawing.Point(6, 115)
        Me.Au_Tx1.Name = "Au_Tx1"
        Me.Au_Tx1.Size = New System.Drawing.Size(50, 19)
        Me.Au_Tx1.TabIndex = 238
        Me.Au_Tx1.Text = "0001"
        Me.Au_Tx1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Au_Tx2
        '
        Me.Au_Tx2.Location = New System.Drawing.Point(6, 69)
        Me.Au_Tx2.Name = "Au_Tx2"
        Me.Au_Tx2.Size = New System.Drawing.Size(50, 19)
        Me.Au_Tx2.TabIndex = 239
        Me.Au_Tx2.Text = "1"
        Me.Au_Tx2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(63, 73)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(81, 12)
        Me.Label26.TabIndex = 237
        Me.Label26.Text = "= 加速/減速率"
        '
        'AutoStartF
        '
        Me.AutoStartF.AutoSize = True
        Me.AutoStartF.Location = New System.Drawing.Point(20, 53)
        Me.AutoStartF.Name = "AutoStartF"
        Me.AutoStartF.Size = New System.Drawing.Size(61, 12)
        Me.AutoStartF.TabIndex = 240
        Me.AutoStartF.Text = "AutoStartF"
        '
        'Au_C1
        '
        Me.Au_C1.AutoSize = True
        Me.Au_C1.Location = New System.Drawing.Point(23, 97)
        Me.Au_C1.Name = "Au_C1"
        Me.Au_C1.Size = New System.Drawing.Size(37, 12)
        Me.Au_C1.TabIndex = 241
        Me.Au_C1.Text = "Au_C1"
        '
        'Au_C2
        '
        Me.Au_C2.AutoSize = True
        Me.Au_C2.Location = New System.Drawing.Point(62, 97)
        Me.Au_C2.Name = "Au_C2"
        Me.Au_C2.Size = New System.Drawing.Size(37, 12)
        Me.Au_C2.TabIndex = 241
        Me.Au_C2.Text = "Au_C2"
        '
        'Au_PGNo1
        '
        Me.Au_PGNo1.AutoSize = True
        Me.Au_PGNo1.Location = New System.Drawing.Point(22, 65)
        Me.Au_PGNo1.Name = "Au_PGNo1"
        Me.Au_PGNo1.Size = New System.Drawing.Size(58, 12)
        Me.Au_PGNo1.TabIndex = 242
        Me.Au_PGNo1.Text = "Au_PGNo1"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(63, 95)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(134, 12)
        Me.Label27.TabIndex = 243
        Me.Label27.Text = "x 100ms = タイムカウンター"
        '
        'Au_Tx3
        '
        Me.Au_Tx3.Location = New System.Drawing.Point(6, 92)
        Me.Au_Tx3.Name = "Au_Tx3"
        Me.Au_Tx3.Size = New System.Drawing.Size(50, 19)
        Me.Au_Tx3.TabIndex = 238
        Me.Au_Tx3.Text = "0"
        Me.Au_Tx3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Au_sp1
        '
        Me.Au_sp1.AutoSize = True
        Me.Au_sp1.Location = New System.Drawing.Point(151, 29)
        Me.Au_sp1.Name = "Au_sp1"
        Me.Au_sp1.Size = New System.Drawing.Size(41, 12)
        Me.Au_sp1.TabIndex = 244
        Me.Au_sp1.Text = "Au_sp1"
        '
        'Au_sp2
        '
        Me.Au_sp2.AutoSize = True
        Me.Au_sp2.Location = New System.Drawing.Point(195, 27)
        Me.Au_sp2.Name = "Au_sp2"
        Me.Au_sp2.Size = New System.Drawing.Size(41, 12)
        Me.Au_sp2.TabIndex = 244
        Me.Au_sp2.Text = "Au_sp2"
        '
        'Au_sp3
        '
        Me.Au_sp3.AutoSize = True
        Me.Au_sp3.Location = New System.Drawing.Point(89, 38)
        Me.Au_sp3.Name = "Au_sp3"
        Me.Au_sp3.Size = New System.Drawing.Size(41, 12)
        Me.Au_sp3.TabIndex = 244
        Me.Au_sp3.Text = "Au_sp3"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Program_List)
        Me.GroupBox6.Controls.Add(Me.Panel16)
        Me.GroupBox6.Controls.Add(Me.Au_music)
        Me.GroupBox6.Controls.Add(Me.Au_PGNo1)
        Me.GroupBox6.Controls.Add(Me.Au_ok)
        Me.GroupBox6.Controls.Add(Me.AutoStartF)
        Me.GroupBox6.Controls.Add(Me.Au_sp3)
        Me.GroupBox6.Controls.Add(Me.Pro_a)
        Me.GroupBox6.Controls.Add(Me.Pro_b)
        Me.GroupBox6.Controls.Add(Me.Program_Name)
        Me.GroupBox6.Controls.Add(Me.Bt_Re1)
        Me.GroupBox6.Controls.Add(Me.Au_C1)
        Me.GroupBox6.Controls.Add(Me.Au_C2)
        Me.GroupBox6.Location = New System.Drawing.Point(535, 5)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(278, 495)
        Me.GroupBox6.TabIndex = 245
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "プログラム運転"
        '
        'Panel16
        '
        Me.Panel16.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel16.Controls.Add(Me.Bt_Au_kousin)
        Me.Panel16.Controls.Add(Me.Label28)
        Me.Panel16.Controls.Add(Me.Au_CkBox1)
        Me.Panel16.Controls.Add(Me.Tx_PGok)
        Me.Panel16.Controls.Add(Me.Panel17)
        Me.Panel16.Controls.Add(Me.Label27)
        Me.Panel16.Controls.Add(Me.Au_sp2)
        Me.Panel16.Controls.Add(Me.Au_Tx2)
        Me.Panel16.Controls.Add(Me.Au_sp1)
        Me.Panel16.Controls.Add(Me.Au_Tx3)
        Me.Panel16.Controls.Add(Me.Au_Tx1)
        Me.Panel16.Controls.Add(Me.Label26)
        Me.Panel16.Controls.Add(Me.Label25)
        Me.Panel16.Controls.Add(Me.Tx_Program)
        Me.Panel16.Location = New System.Drawing.Point(10, 125)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(258, 365)
        Me.Panel16.TabIndex = 245
        '
        'Bt_Au_kousin
        '
        Me.Bt_Au_kousin.BackColor = System.Drawing.Color.White
        Me.Bt_Au_kousin.Location = New System.Drawing.Point(204, 104)
        Me.Bt_Au_kousin.Name = "Bt_Au_kousin"
        Me.Bt_Au_kousin.Size = New System.Drawing.Size(50, 30)
        Me.Bt_Au_kousin.TabIndex = 248
        Me.Bt_Au_kousin.Text = "更 新"
        Me.Bt_Au_kousin.UseVisualStyleBackColor = False
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(147, 6)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(59, 12)
        Me.Label28.TabIndex = 247
        Me.Label28.Text = "記述判定 :"
        '
        'Au_CkBox1
        '
        Me.Au_CkBox1.AutoSize = True
        Me.Au_CkBox1.Location = New System.Drawing.Point(147, 49)
        Me.Au_CkBox1.Name = "Au_CkBox1"
        Me.Au_CkBox1.Size = New System.Drawing.Size(65, 16)
        Me.Au_CkBox1.TabIndex = 246
        Me.Au_CkBox1.Text = "繰り返し"
        Me.Au_CkBox1.UseVisualStyleBackColor = True
        '
        'Tx_PGok
        '
        Me.Tx_PGok.ForeColor = System.Drawing.Color.Red
        Me.Tx_PGok.Location = New System.Drawing.Point(148, 23)
        Me.Tx_PGok.Name = "Tx_PGok"
        Me.Tx_PGok.Size = New System.Drawing.Size(97, 19)
        Me.Tx_PGok.TabIndex = 245
        Me.Tx_PGok.Text = "プログラム未選択"
        Me.Tx_PGok.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel17
        '
        Me.Panel17.BackColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.Panel17.Controls.Add(Me.Bt_AutoStart)
        Me.Panel17.Controls.Add(Me.Label24)
        Me.Panel17.Controls.Add(Me.Label23)
        Me.Panel17.Controls.Add(Me.Panel14)
        Me.Panel17.Controls.Add(Me.Panel15)
        Me.Panel17.Location = New System.Drawing.Point(4, 4)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(130, 60)
        Me.Panel17.TabIndex = 244
        '
        'Au_music
        '
        Me.Au_music.AutoSize = True
        Me.Au_music.Location = New System.Drawing.Point(23, 82)
        Me.Au_music.Name = "Au_music"
        Me.Au_music.Size = New System.Drawing.Size(53, 12)
        Me.Au_music.TabIndex = 242
        Me.Au_music.Text = "Au_music"
        '
        'Au_ok
        '
        Me.Au_ok.AutoSize = True
        Me.Au_ok.Location = New System.Drawing.Point(89, 57)
        Me.Au_ok.Name = "Au_ok"
        Me.Au_ok.Size = New System.Drawing.Size(35, 12)
        Me.Au_ok.TabIndex = 244
        Me.Au_ok.Text = "Au_ok"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.ForeColor = System.Drawing.Color.Gray
        Me.Label22.Location = New System.Drawing.Point(586, 503)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(231, 12)
        Me.Label22.TabIndex = 246
        Me.Label22.Text = "Model Rail Lab  ( http://model-rail-lab.example/ )"
        '
        'au_pf
        '
        Me.au_pf.AutoSize = True
        Me.au_pf.Location = New System.Drawing.Point(325, 65)
        Me.au_pf.Name = "au_pf"
        Me.au_pf.Size = New System.Drawing.Size(31, 12)
        Me.au_pf.TabIndex = 212
        Me.au_pf.Text = "au_pf"
        '
        'PB1
        '
        Me.PB1.BackColor = System.Drawing.Color.White
        Me.PB1.Location = New System.Drawing.Point(219, 12)
        Me.PB1.Name = "PB1"
        Me.PB1.Size = New System.Drawing.Size(308, 110)
        Me.PB1.TabIndex = 247
        Me.PB1.TabStop = False
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.White
        Me.Label29.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label29.Location = New System.Drawing.Point(230, 20)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(185, 72)
        Me.Label29.TabIndex = 248
        Me.Label29.Text = "【プログラム運転　コード表】" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[ 出力 ] 　pw, 0～100" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[ 加減率 ]" & _
            "　ps, 0 (なし) 、1 (あり)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[ 前進 後退 ]　d, 0 (前進)、1 (後退)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[ 時間 ] t," & _
            " 1～" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[ MP3再生 ] m, ***.mp3"
        '
        'Bt_Front
        '
        Me.Bt_Front.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Bt_Front.Location = New System.Drawing.Point(5, 500)
        Me.Bt_Front.Name = "Bt_Front"
        Me.Bt_Front.Size = New System.Drawing.Size(50, 20)
        Me.Bt_Front.TabIndex = 251
        Me.Bt_Front.Text = "前  面"
        Me.Bt_Front.UseVisualStyleBackColor = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(820, 522)
        Me.Controls.Add(Me.Bt_Front)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.PB1)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.au_pf)
        Me.Controls.Add(Me.bit_S2)
        Me.Controls.Add(Me.bit_S1)
        Me.Controls.Add(Me.F_Rx2)
        Me.Controls.Add(Me.F_Rx1)
        Me.Controls.Add(Me.Rbit11_2)
        Me.Controls.Add(Me.bit4_7)
        Me.Controls.Add(Me.bit4_6)
        Me.Controls.Add(Me.bit4_5)
        Me.Controls.Add(Me.bit4_4)
        Me.Controls.Add(Me.bit4_3)
        Me.Controls.Add(Me.bit4_2)
        Me.Controls.Add(Me.bit4_1)
        Me.Controls.Add(Me.RxData13)
        Me.Controls.Add(Me.RxData12)
        Me.Controls.Add(Me.Henkan2_out)
        Me.Controls.Add(Me.Henkan2_in)
        Me.Controls.Add(Me.Lb_PWM_b)
        Me.Controls.Add(Me.Lb_PWM_a)
        Me.Controls.Add(Me.Lb_PWM_C)
        Me.Controls.Add(Me.TxData11_2)
        Me.Controls.Add(Me.RxData11)
        Me.Controls.Add(Me.F_Tx1)
        Me.Controls.Add(Me.F_Pow1)
        Me.Controls.Add(Me.Lb_Data4)
        Me.Controls.Add(Me.bit4_0)
        Me.Controls.Add(Me.Lb_PowB)
        Me.Controls.Add(Me.Lb_PowA)
        Me.Controls.Add(Me.Lb_PowDOWN)
        Me.Controls.Add(Me.Lb_PowUP)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Lb_com3)
        Me.Controls.Add(Me.Lb_com2)
        Me.Controls.Add(Me.Lb_com1)
        Me.MaximumSize = New System.Drawing.Size(836, 560)
        Me.MinimumSize = New System.Drawing.Size(836, 560)
        Me.Name = "Form1"
        Me.Text = "鉄道模型制御【B9600】　(ver-181010)"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.PB03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB02, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        CType(Me.PB_R, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_F, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel18.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        Me.Panel17.ResumeLayout(False)
        Me.Panel17.PerformLayout()
        CType(Me.PB1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class

Partial Public Class frm図面詳細設定
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm図面詳細設定))
        Me.Btn決定 = New System.Windows.Forms.Button()
        Me.Btn閉じる = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.GroupBox66 = New System.Windows.Forms.GroupBox()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.GroupBox70 = New System.Windows.Forms.GroupBox()
        Me.CheckM9 = New System.Windows.Forms.CheckBox()
        Me.GroupBox69 = New System.Windows.Forms.GroupBox()
        Me.ComboM4 = New System.Windows.Forms.ComboBox()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.GroupBox67 = New System.Windows.Forms.GroupBox()
        Me.ComboM1 = New System.Windows.Forms.ComboBox()
        Me.ComboM2 = New System.Windows.Forms.ComboBox()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.ComboM3 = New System.Windows.Forms.ComboBox()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.GroupBox65 = New System.Windows.Forms.GroupBox()
        Me.RadioM3 = New System.Windows.Forms.RadioButton()
        Me.RadioM2 = New System.Windows.Forms.RadioButton()
        Me.RadioM1 = New System.Windows.Forms.RadioButton()
        Me.btnM標準設定 = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.GroupBox38 = New System.Windows.Forms.GroupBox()
        Me.GroupBox37 = New System.Windows.Forms.GroupBox()
        Me.GroupBox36 = New System.Windows.Forms.GroupBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.GroupBox27 = New System.Windows.Forms.GroupBox()
        Me.GroupBox33 = New System.Windows.Forms.GroupBox()
        Me.GroupBox18 = New System.Windows.Forms.GroupBox()
        Me.GroupBox20 = New System.Windows.Forms.GroupBox()
        Me.GroupBox16 = New System.Windows.Forms.GroupBox()
        Me.GroupBox29 = New System.Windows.Forms.GroupBox()
        Me.GroupBox21 = New System.Windows.Forms.GroupBox()
        Me.GroupBox35 = New System.Windows.Forms.GroupBox()
        Me.GroupBox25 = New System.Windows.Forms.GroupBox()
        Me.GroupBox34 = New System.Windows.Forms.GroupBox()
        Me.GroupBox17 = New System.Windows.Forms.GroupBox()
        Me.GroupBox30 = New System.Windows.Forms.GroupBox()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.GroupBox23 = New System.Windows.Forms.GroupBox()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.GroupBox31 = New System.Windows.Forms.GroupBox()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.GroupBox24 = New System.Windows.Forms.GroupBox()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.GroupBox19 = New System.Windows.Forms.GroupBox()
        Me.GroupBox32 = New System.Windows.Forms.GroupBox()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.GroupBox28 = New System.Windows.Forms.GroupBox()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.GroupBox26 = New System.Windows.Forms.GroupBox()
        Me.GroupBox22 = New System.Windows.Forms.GroupBox()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.GroupBox64 = New System.Windows.Forms.GroupBox()
        Me.CheckM4 = New System.Windows.Forms.CheckBox()
        Me.CheckM3 = New System.Windows.Forms.CheckBox()
        Me.CheckM2 = New System.Windows.Forms.CheckBox()
        Me.CheckM5 = New System.Windows.Forms.CheckBox()
        Me.CheckM1 = New System.Windows.Forms.CheckBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.Label122 = New System.Windows.Forms.Label()
        Me.Label124 = New System.Windows.Forms.Label()
        Me.Label138 = New System.Windows.Forms.Label()
        Me.Label139 = New System.Windows.Forms.Label()
        Me.Label140 = New System.Windows.Forms.Label()
        Me.Label179 = New System.Windows.Forms.Label()
        Me.Label180 = New System.Windows.Forms.Label()
        Me.Label181 = New System.Windows.Forms.Label()
        Me.Label182 = New System.Windows.Forms.Label()
        Me.Label183 = New System.Windows.Forms.Label()
        Me.Label184 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.ComboBoxM11 = New System.Windows.Forms.ComboBox()
        Me.ComboBoxM15 = New System.Windows.Forms.ComboBox()
        Me.ComboBoxM14 = New System.Windows.Forms.ComboBox()
        Me.ComboBoxM13 = New System.Windows.Forms.ComboBox()
        Me.ComboBoxM12 = New System.Windows.Forms.ComboBox()
        Me.NUpDownM9 = New System.Windows.Forms.NumericUpDown()
        Me.NUpDownM10 = New System.Windows.Forms.NumericUpDown()
        Me.NUpDownM7 = New System.Windows.Forms.NumericUpDown()
        Me.NUpDownM8 = New System.Windows.Forms.NumericUpDown()
        Me.NUpDownM5 = New System.Windows.Forms.NumericUpDown()
        Me.NUpDownM6 = New System.Windows.Forms.NumericUpDown()
        Me.NUpDownM3 = New System.Windows.Forms.NumericUpDown()
        Me.NUpDownM4 = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label148 = New System.Windows.Forms.Label()
        Me.Label149 = New System.Windows.Forms.Label()
        Me.Label150 = New System.Windows.Forms.Label()
        Me.Label151 = New System.Windows.Forms.Label()
        Me.NUpDownM1 = New System.Windows.Forms.NumericUpDown()
        Me.NUpDownM2 = New System.Windows.Forms.NumericUpDown()
        Me.btn標準設定HO２ = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.ComboBoxM10 = New System.Windows.Forms.ComboBox()
        Me.ComboBoxM9 = New System.Windows.Forms.ComboBox()
        Me.ComboBoxM8 = New System.Windows.Forms.ComboBox()
        Me.ComboBoxM7 = New System.Windows.Forms.ComboBox()
        Me.Label141 = New System.Windows.Forms.Label()
        Me.Label142 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.ComboBoxM6 = New System.Windows.Forms.ComboBox()
        Me.ComboBoxM5 = New System.Windows.Forms.ComboBox()
        Me.ComboBoxM4 = New System.Windows.Forms.ComboBox()
        Me.ComboBoxM3 = New System.Windows.Forms.ComboBox()
        Me.ComboBoxM2 = New System.Windows.Forms.ComboBox()
        Me.ComboBoxM1 = New System.Windows.Forms.ComboBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.GroupBox73 = New System.Windows.Forms.GroupBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Combo図面サイズ = New System.Windows.Forms.ComboBox()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TabControl1.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox66.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox70.SuspendLayout()
        Me.GroupBox69.SuspendLayout()
        Me.GroupBox67.SuspendLayout()
        Me.GroupBox65.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox64.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.NUpDownM9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUpDownM10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUpDownM7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUpDownM8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUpDownM5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUpDownM6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUpDownM3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUpDownM4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUpDownM1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUpDownM2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox73.SuspendLayout()
        Me.SuspendLayout()
        '
        'Btn決定
        '
        Me.Btn決定.Location = New System.Drawing.Point(404, 366)
        Me.Btn決定.Name = "Btn決定"
        Me.Btn決定.Size = New System.Drawing.Size(80, 24)
        Me.Btn決定.TabIndex = 5
        Me.Btn決定.Text = "決　定"
        Me.ToolTip1.SetToolTip(Me.Btn決定, "変更データを確定します")
        '
        'Btn閉じる
        '
        Me.Btn閉じる.Location = New System.Drawing.Point(500, 366)
        Me.Btn閉じる.Name = "Btn閉じる"
        Me.Btn閉じる.Size = New System.Drawing.Size(80, 24)
        Me.Btn閉じる.TabIndex = 6
        Me.Btn閉じる.Text = "閉じる"
        Me.ToolTip1.SetToolTip(Me.Btn閉じる, "画面を閉じます")
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Location = New System.Drawing.Point(0, 2)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(614, 352)
        Me.TabControl1.TabIndex = 7
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.GroupBox66)
        Me.TabPage4.Controls.Add(Me.GroupBox1)
        Me.TabPage4.Controls.Add(Me.GroupBox70)
        Me.TabPage4.Controls.Add(Me.GroupBox69)
        Me.TabPage4.Controls.Add(Me.GroupBox67)
        Me.TabPage4.Controls.Add(Me.GroupBox65)
        Me.TabPage4.Controls.Add(Me.btnM標準設定)
        Me.TabPage4.Controls.Add(Me.Panel2)
        Me.TabPage4.Controls.Add(Me.GroupBox64)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(606, 326)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "作図詳細設定"
        '
        'GroupBox66
        '
        Me.GroupBox66.BackColor = System.Drawing.Color.White
        Me.GroupBox66.Controls.Add(Me.Label92)
        Me.GroupBox66.Controls.Add(Me.Label93)
        Me.GroupBox66.Controls.Add(Me.Label94)
        Me.GroupBox66.Controls.Add(Me.Label95)
        Me.GroupBox66.Controls.Add(Me.Label96)
        Me.GroupBox66.Controls.Add(Me.Label97)
        Me.GroupBox66.Controls.Add(Me.Label98)
        Me.GroupBox66.Controls.Add(Me.Label99)
        Me.GroupBox66.Controls.Add(Me.Label100)
        Me.GroupBox66.Controls.Add(Me.Label101)
        Me.GroupBox66.Controls.Add(Me.Label102)
        Me.GroupBox66.Controls.Add(Me.Label22)
        Me.GroupBox66.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox66.Location = New System.Drawing.Point(502, 54)
        Me.GroupBox66.Name = "GroupBox66"
        Me.GroupBox66.Size = New System.Drawing.Size(84, 226)
        Me.GroupBox66.TabIndex = 58
        Me.GroupBox66.TabStop = False
        Me.GroupBox66.Text = "背景色番号　"
        '
        'Label92
        '
        Me.Label92.BackColor = System.Drawing.Color.Azure
        Me.Label92.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label92.ForeColor = System.Drawing.Color.Black
        Me.Label92.Location = New System.Drawing.Point(20, 99)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(48, 16)
        Me.Label92.TabIndex = 53
        Me.Label92.Text = "　　６"
        '
        'Label93
        '
        Me.Label93.BackColor = System.Drawing.Color.Gainsboro
        Me.Label93.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label93.ForeColor = System.Drawing.Color.Black
        Me.Label93.Location = New System.Drawing.Point(20, 48)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(48, 16)
        Me.Label93.TabIndex = 3
        Me.Label93.Text = "　　３"
        '
        'Label94
        '
        Me.Label94.BackColor = System.Drawing.Color.Silver
        Me.Label94.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label94.ForeColor = System.Drawing.Color.White
        Me.Label94.Location = New System.Drawing.Point(20, 31)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(48, 16)
        Me.Label94.TabIndex = 2
        Me.Label94.Text = "　　２"
        '
        'Label95
        '
        Me.Label95.BackColor = System.Drawing.Color.LemonChiffon
        Me.Label95.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label95.ForeColor = System.Drawing.Color.Black
        Me.Label95.Location = New System.Drawing.Point(20, 184)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(48, 16)
        Me.Label95.TabIndex = 52
        Me.Label95.Text = "　１１"
        '
        'Label96
        '
        Me.Label96.BackColor = System.Drawing.Color.SkyBlue
        Me.Label96.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label96.ForeColor = System.Drawing.Color.White
        Me.Label96.Location = New System.Drawing.Point(20, 65)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(48, 16)
        Me.Label96.TabIndex = 22
        Me.Label96.Text = "　　４"
        '
        'Label97
        '
        Me.Label97.BackColor = System.Drawing.Color.LightCyan
        Me.Label97.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label97.ForeColor = System.Drawing.Color.Black
        Me.Label97.Location = New System.Drawing.Point(20, 82)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(48, 16)
        Me.Label97.TabIndex = 50
        Me.Label97.Text = "　　５"
        '
        'Label98
        '
        Me.Label98.BackColor = System.Drawing.Color.Green
        Me.Label98.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label98.ForeColor = System.Drawing.Color.White
        Me.Label98.Location = New System.Drawing.Point(20, 116)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(48, 16)
        Me.Label98.TabIndex = 23
        Me.Label98.Text = "　　７"
        '
        'Label99
        '
        Me.Label99.BackColor = System.Drawing.Color.LightGreen
        Me.Label99.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label99.ForeColor = System.Drawing.Color.Black
        Me.Label99.Location = New System.Drawing.Point(20, 133)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(48, 16)
        Me.Label99.TabIndex = 24
        Me.Label99.Text = "　　８"
        '
        'Label100
        '
        Me.Label100.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.Label100.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label100.ForeColor = System.Drawing.Color.Black
        Me.Label100.Location = New System.Drawing.Point(20, 167)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(48, 16)
        Me.Label100.TabIndex = 49
        Me.Label100.Text = "　１０"
        '
        'Label101
        '
        Me.Label101.BackColor = System.Drawing.Color.RosyBrown
        Me.Label101.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label101.ForeColor = System.Drawing.Color.White
        Me.Label101.Location = New System.Drawing.Point(20, 150)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(48, 16)
        Me.Label101.TabIndex = 48
        Me.Label101.Text = "　　９"
        '
        'Label102
        '
        Me.Label102.BackColor = System.Drawing.Color.Thistle
        Me.Label102.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label102.ForeColor = System.Drawing.Color.Black
        Me.Label102.Location = New System.Drawing.Point(20, 201)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(48, 16)
        Me.Label102.TabIndex = 51
        Me.Label102.Text = "　１２"
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.White
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(20, 14)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(48, 16)
        Me.Label22.TabIndex = 0
        Me.Label22.Text = "    １"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(422, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(72, 212)
        Me.GroupBox1.TabIndex = 57
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "線色 番号　"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(12, 190)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 16)
        Me.Label1.TabIndex = 30
        Me.Label1.Text = "  １１"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.DarkGray
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(12, 139)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 16)
        Me.Label2.TabIndex = 29
        Me.Label2.Text = "　　８"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Aqua
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(12, 173)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 16)
        Me.Label3.TabIndex = 24
        Me.Label3.Text = "　１０"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Gold
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(12, 156)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 16)
        Me.Label4.TabIndex = 23
        Me.Label4.Text = "　　９"
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.DarkViolet
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label15.ForeColor = System.Drawing.Color.White
        Me.Label15.Location = New System.Drawing.Point(12, 122)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(48, 16)
        Me.Label15.TabIndex = 22
        Me.Label15.Text = "　　７"
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Yellow
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(12, 71)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(48, 16)
        Me.Label16.TabIndex = 3
        Me.Label16.Text = "　　４"
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Green
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label17.ForeColor = System.Drawing.Color.White
        Me.Label17.Location = New System.Drawing.Point(12, 88)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(48, 16)
        Me.Label17.TabIndex = 4
        Me.Label17.Text = "　　５"
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Brown
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label18.ForeColor = System.Drawing.Color.White
        Me.Label18.Location = New System.Drawing.Point(12, 105)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(48, 16)
        Me.Label18.TabIndex = 5
        Me.Label18.Text = "　　６"
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Black
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label19.ForeColor = System.Drawing.Color.White
        Me.Label19.Location = New System.Drawing.Point(12, 20)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(48, 16)
        Me.Label19.TabIndex = 0
        Me.Label19.Text = "　　１"
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Red
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label20.ForeColor = System.Drawing.Color.White
        Me.Label20.Location = New System.Drawing.Point(12, 37)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(48, 16)
        Me.Label20.TabIndex = 1
        Me.Label20.Text = "　　２"
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Blue
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label21.ForeColor = System.Drawing.Color.White
        Me.Label21.Location = New System.Drawing.Point(12, 54)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(48, 16)
        Me.Label21.TabIndex = 2
        Me.Label21.Text = "　　３"
        '
        'GroupBox70
        '
        Me.GroupBox70.BackColor = System.Drawing.Color.Gray
        Me.GroupBox70.Controls.Add(Me.CheckM9)
        Me.GroupBox70.ForeColor = System.Drawing.Color.White
        Me.GroupBox70.Location = New System.Drawing.Point(29, 204)
        Me.GroupBox70.Name = "GroupBox70"
        Me.GroupBox70.Size = New System.Drawing.Size(100, 40)
        Me.GroupBox70.TabIndex = 51
        Me.GroupBox70.TabStop = False
        Me.GroupBox70.Text = "グリッド表示"
        '
        'CheckM9
        '
        Me.CheckM9.Location = New System.Drawing.Point(12, 16)
        Me.CheckM9.Name = "CheckM9"
        Me.CheckM9.Size = New System.Drawing.Size(84, 20)
        Me.CheckM9.TabIndex = 0
        Me.CheckM9.Text = "グリッド有り"
        '
        'GroupBox69
        '
        Me.GroupBox69.BackColor = System.Drawing.Color.FromArgb(192, 192, 255)
        Me.GroupBox69.Controls.Add(Me.ComboM4)
        Me.GroupBox69.Controls.Add(Me.Label118)
        Me.GroupBox69.ForeColor = System.Drawing.Color.Red
        Me.GroupBox69.Location = New System.Drawing.Point(496, 12)
        Me.GroupBox69.Name = "GroupBox69"
        Me.GroupBox69.Size = New System.Drawing.Size(96, 40)
        Me.GroupBox69.TabIndex = 48
        Me.GroupBox69.TabStop = False
        Me.GroupBox69.Text = "背景色"
        '
        'ComboM4
        '
        Me.ComboM4.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12"})
        Me.ComboM4.Location = New System.Drawing.Point(48, 12)
        Me.ComboM4.MaxDropDownItems = 20
        Me.ComboM4.Name = "ComboM4"
        Me.ComboM4.Size = New System.Drawing.Size(40, 20)
        Me.ComboM4.TabIndex = 33
        Me.ComboM4.Text = "1"
        '
        'Label118
        '
        Me.Label118.BackColor = System.Drawing.Color.FromArgb(192, 192, 255)
        Me.Label118.ForeColor = System.Drawing.Color.Black
        Me.Label118.Location = New System.Drawing.Point(4, 16)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(48, 16)
        Me.Label118.TabIndex = 34
        Me.Label118.Text = "背景色"
        '
        'GroupBox67
        '
        Me.GroupBox67.BackColor = System.Drawing.Color.FromArgb(192, 192, 255)
        Me.GroupBox67.Controls.Add(Me.ComboM1)
        Me.GroupBox67.Controls.Add(Me.ComboM2)
        Me.GroupBox67.Controls.Add(Me.Label103)
        Me.GroupBox67.Controls.Add(Me.Label104)
        Me.GroupBox67.Controls.Add(Me.ComboM3)
        Me.GroupBox67.Controls.Add(Me.Label105)
        Me.GroupBox67.ForeColor = System.Drawing.Color.White
        Me.GroupBox67.Location = New System.Drawing.Point(304, 12)
        Me.GroupBox67.Name = "GroupBox67"
        Me.GroupBox67.Size = New System.Drawing.Size(118, 84)
        Me.GroupBox67.TabIndex = 44
        Me.GroupBox67.TabStop = False
        Me.GroupBox67.Text = "線　色 "
        '
        'ComboM1
        '
        Me.ComboM1.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11"})
        Me.ComboM1.Location = New System.Drawing.Point(72, 20)
        Me.ComboM1.MaxDropDownItems = 20
        Me.ComboM1.Name = "ComboM1"
        Me.ComboM1.Size = New System.Drawing.Size(36, 20)
        Me.ComboM1.TabIndex = 45
        Me.ComboM1.Text = "1"
        '
        'ComboM2
        '
        Me.ComboM2.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11"})
        Me.ComboM2.Location = New System.Drawing.Point(72, 40)
        Me.ComboM2.MaxDropDownItems = 20
        Me.ComboM2.Name = "ComboM2"
        Me.ComboM2.Size = New System.Drawing.Size(36, 20)
        Me.ComboM2.TabIndex = 44
        Me.ComboM2.Text = "1"
        '
        'Label103
        '
        Me.Label103.BackColor = System.Drawing.Color.FromArgb(192, 192, 255)
        Me.Label103.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label103.Location = New System.Drawing.Point(2, 42)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(66, 14)
        Me.Label103.TabIndex = 42
        Me.Label103.Text = "数量表線色"
        '
        'Label104
        '
        Me.Label104.BackColor = System.Drawing.Color.FromArgb(192, 192, 255)
        Me.Label104.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label104.Location = New System.Drawing.Point(4, 24)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(66, 14)
        Me.Label104.TabIndex = 36
        Me.Label104.Text = "展開図線色"
        '
        'ComboM3
        '
        Me.ComboM3.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11"})
        Me.ComboM3.Location = New System.Drawing.Point(72, 58)
        Me.ComboM3.MaxDropDownItems = 20
        Me.ComboM3.Name = "ComboM3"
        Me.ComboM3.Size = New System.Drawing.Size(36, 20)
        Me.ComboM3.TabIndex = 46
        Me.ComboM3.Text = "5"
        '
        'Label105
        '
        Me.Label105.BackColor = System.Drawing.Color.FromArgb(192, 192, 255)
        Me.Label105.ForeColor = System.Drawing.Color.Black
        Me.Label105.Location = New System.Drawing.Point(4, 62)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(66, 16)
        Me.Label105.TabIndex = 37
        Me.Label105.Text = "図面枠線色"
        '
        'GroupBox65
        '
        Me.GroupBox65.Controls.Add(Me.RadioM3)
        Me.GroupBox65.Controls.Add(Me.RadioM2)
        Me.GroupBox65.Controls.Add(Me.RadioM1)
        Me.GroupBox65.Location = New System.Drawing.Point(164, 12)
        Me.GroupBox65.Name = "GroupBox65"
        Me.GroupBox65.Size = New System.Drawing.Size(128, 96)
        Me.GroupBox65.TabIndex = 38
        Me.GroupBox65.TabStop = False
        Me.GroupBox65.Text = "作図形態"
        '
        'RadioM3
        '
        Me.RadioM3.Location = New System.Drawing.Point(12, 68)
        Me.RadioM3.Name = "RadioM3"
        Me.RadioM3.Size = New System.Drawing.Size(108, 20)
        Me.RadioM3.TabIndex = 2
        Me.RadioM3.Text = "数量表のみ"
        '
        'RadioM2
        '
        Me.RadioM2.Location = New System.Drawing.Point(12, 44)
        Me.RadioM2.Name = "RadioM2"
        Me.RadioM2.Size = New System.Drawing.Size(108, 20)
        Me.RadioM2.TabIndex = 1
        Me.RadioM2.Text = "展開図のみ"
        '
        'RadioM1
        '
        Me.RadioM1.Location = New System.Drawing.Point(12, 20)
        Me.RadioM1.Name = "RadioM1"
        Me.RadioM1.Size = New System.Drawing.Size(108, 20)
        Me.RadioM1.TabIndex = 0
        Me.RadioM1.Text = "展開図と数量表"
        '
        'btnM標準設定
        '
        Me.btnM標準設定.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnM標準設定.Location = New System.Drawing.Point(29, 268)
        Me.btnM標準設定.Name = "btnM標準設定"
        Me.btnM標準設定.Size = New System.Drawing.Size(104, 28)
        Me.btnM標準設定.TabIndex = 37
        Me.btnM標準設定.Text = "標準設定に戻す"
        Me.ToolTip1.SetToolTip(Me.btnM標準設定, "ユーザー設定を標準設定に戻します")
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.Label56)
        Me.Panel2.Controls.Add(Me.Label55)
        Me.Panel2.Controls.Add(Me.Label54)
        Me.Panel2.Controls.Add(Me.Label53)
        Me.Panel2.Controls.Add(Me.Label52)
        Me.Panel2.Controls.Add(Me.Label51)
        Me.Panel2.Controls.Add(Me.Label50)
        Me.Panel2.Controls.Add(Me.Label49)
        Me.Panel2.Controls.Add(Me.GroupBox38)
        Me.Panel2.Controls.Add(Me.GroupBox37)
        Me.Panel2.Controls.Add(Me.GroupBox36)
        Me.Panel2.Controls.Add(Me.Label48)
        Me.Panel2.Controls.Add(Me.GroupBox27)
        Me.Panel2.Controls.Add(Me.GroupBox33)
        Me.Panel2.Controls.Add(Me.GroupBox18)
        Me.Panel2.Controls.Add(Me.GroupBox20)
        Me.Panel2.Controls.Add(Me.GroupBox16)
        Me.Panel2.Controls.Add(Me.GroupBox29)
        Me.Panel2.Controls.Add(Me.GroupBox21)
        Me.Panel2.Controls.Add(Me.GroupBox35)
        Me.Panel2.Controls.Add(Me.GroupBox25)
        Me.Panel2.Controls.Add(Me.GroupBox34)
        Me.Panel2.Controls.Add(Me.GroupBox17)
        Me.Panel2.Controls.Add(Me.GroupBox30)
        Me.Panel2.Controls.Add(Me.GroupBox12)
        Me.Panel2.Controls.Add(Me.GroupBox23)
        Me.Panel2.Controls.Add(Me.GroupBox10)
        Me.Panel2.Controls.Add(Me.GroupBox31)
        Me.Panel2.Controls.Add(Me.GroupBox14)
        Me.Panel2.Controls.Add(Me.GroupBox24)
        Me.Panel2.Controls.Add(Me.GroupBox9)
        Me.Panel2.Controls.Add(Me.GroupBox19)
        Me.Panel2.Controls.Add(Me.GroupBox32)
        Me.Panel2.Controls.Add(Me.GroupBox15)
        Me.Panel2.Controls.Add(Me.GroupBox28)
        Me.Panel2.Controls.Add(Me.GroupBox13)
        Me.Panel2.Controls.Add(Me.GroupBox26)
        Me.Panel2.Controls.Add(Me.GroupBox22)
        Me.Panel2.Controls.Add(Me.GroupBox11)
        Me.Panel2.ForeColor = System.Drawing.Color.Transparent
        Me.Panel2.Location = New System.Drawing.Point(168, 116)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(248, 164)
        Me.Panel2.TabIndex = 35
        '
        'Label56
        '
        Me.Label56.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label56.ForeColor = System.Drawing.Color.Red
        Me.Label56.Location = New System.Drawing.Point(120, 60)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(24, 8)
        Me.Label56.TabIndex = 39
        Me.Label56.Text = "20.1"
        '
        'Label55
        '
        Me.Label55.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label55.ForeColor = System.Drawing.Color.Black
        Me.Label55.Location = New System.Drawing.Point(120, 72)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(28, 8)
        Me.Label55.TabIndex = 38
        Me.Label55.Text = "20.0"
        '
        'Label54
        '
        Me.Label54.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label54.ForeColor = System.Drawing.Color.Red
        Me.Label54.Location = New System.Drawing.Point(100, 60)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(12, 20)
        Me.Label54.TabIndex = 37
        Me.Label54.Text = "9.2"
        '
        'Label53
        '
        Me.Label53.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.Red
        Me.Label53.Location = New System.Drawing.Point(64, 72)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(12, 20)
        Me.Label53.TabIndex = 36
        Me.Label53.Text = "4.6"
        '
        'Label52
        '
        Me.Label52.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.Red
        Me.Label52.Location = New System.Drawing.Point(64, 48)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(12, 20)
        Me.Label52.TabIndex = 35
        Me.Label52.Text = "5.1"
        '
        'Label51
        '
        Me.Label51.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label51.ForeColor = System.Drawing.Color.Black
        Me.Label51.Location = New System.Drawing.Point(88, 60)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(12, 20)
        Me.Label51.TabIndex = 34
        Me.Label51.Text = "9.0"
        '
        'Label50
        '
        Me.Label50.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.Black
        Me.Label50.Location = New System.Drawing.Point(56, 72)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(12, 20)
        Me.Label50.TabIndex = 33
        Me.Label50.Text = "4.5"
        '
        'Label49
        '
        Me.Label49.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.Black
        Me.Label49.Location = New System.Drawing.Point(56, 48)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(12, 20)
        Me.Label49.TabIndex = 32
        Me.Label49.Text = "5.0"
        '
        'GroupBox38
        '
        Me.GroupBox38.BackColor = System.Drawing.Color.Black
        Me.GroupBox38.Location = New System.Drawing.Point(24, 92)
        Me.GroupBox38.Name = "GroupBox38"
        Me.GroupBox38.Size = New System.Drawing.Size(196, 1)
        Me.GroupBox38.TabIndex = 31
        Me.GroupBox38.TabStop = False
        Me.GroupBox38.Text = "GroupBox38"
        '
        'GroupBox37
        '
        Me.GroupBox37.BackColor = System.Drawing.Color.Black
        Me.GroupBox37.Location = New System.Drawing.Point(24, 68)
        Me.GroupBox37.Name = "GroupBox37"
        Me.GroupBox37.Size = New System.Drawing.Size(196, 1)
        Me.GroupBox37.TabIndex = 30
        Me.GroupBox37.TabStop = False
        Me.GroupBox37.Text = "GroupBox37"
        '
        'GroupBox36
        '
        Me.GroupBox36.BackColor = System.Drawing.Color.Black
        Me.GroupBox36.Location = New System.Drawing.Point(24, 44)
        Me.GroupBox36.Name = "GroupBox36"
        Me.GroupBox36.Size = New System.Drawing.Size(196, 1)
        Me.GroupBox36.TabIndex = 29
        Me.GroupBox36.TabStop = False
        Me.GroupBox36.Text = "GroupBox36"
        '
        'Label48
        '
        Me.Label48.ForeColor = System.Drawing.Color.Black
        Me.Label48.Location = New System.Drawing.Point(88, 16)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(60, 16)
        Me.Label48.TabIndex = 28
        Me.Label48.Text = "展　開　図"
        '
        'GroupBox27
        '
        Me.GroupBox27.BackColor = System.Drawing.Color.Black
        Me.GroupBox27.Location = New System.Drawing.Point(24, 140)
        Me.GroupBox27.Name = "GroupBox27"
        Me.GroupBox27.Size = New System.Drawing.Size(128, 1)
        Me.GroupBox27.TabIndex = 19
        Me.GroupBox27.TabStop = False
        Me.GroupBox27.Text = "GroupBox27"
        '
        'GroupBox33
        '
        Me.GroupBox33.BackColor = System.Drawing.Color.Black
        Me.GroupBox33.Location = New System.Drawing.Point(148, 44)
        Me.GroupBox33.Name = "GroupBox33"
        Me.GroupBox33.Size = New System.Drawing.Size(1, 50)
        Me.GroupBox33.TabIndex = 25
        Me.GroupBox33.TabStop = False
        Me.GroupBox33.Text = "GroupBox33"
        '
        'GroupBox18
        '
        Me.GroupBox18.BackColor = System.Drawing.Color.Black
        Me.GroupBox18.Location = New System.Drawing.Point(200, 144)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(36, 1)
        Me.GroupBox18.TabIndex = 10
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "GroupBox18"
        '
        'GroupBox20
        '
        Me.GroupBox20.BackColor = System.Drawing.Color.Black
        Me.GroupBox20.Location = New System.Drawing.Point(24, 148)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(128, 1)
        Me.GroupBox20.TabIndex = 12
        Me.GroupBox20.TabStop = False
        Me.GroupBox20.Text = "GroupBox20"
        '
        'GroupBox16
        '
        Me.GroupBox16.BackColor = System.Drawing.Color.Black
        Me.GroupBox16.Location = New System.Drawing.Point(200, 128)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(2, 24)
        Me.GroupBox16.TabIndex = 5
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "GroupBox13"
        '
        'GroupBox29
        '
        Me.GroupBox29.BackColor = System.Drawing.Color.Black
        Me.GroupBox29.Location = New System.Drawing.Point(24, 44)
        Me.GroupBox29.Name = "GroupBox29"
        Me.GroupBox29.Size = New System.Drawing.Size(1, 50)
        Me.GroupBox29.TabIndex = 21
        Me.GroupBox29.TabStop = False
        Me.GroupBox29.Text = "GroupBox29"
        '
        'GroupBox21
        '
        Me.GroupBox21.BackColor = System.Drawing.Color.Black
        Me.GroupBox21.Location = New System.Drawing.Point(24, 120)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Size = New System.Drawing.Size(1, 30)
        Me.GroupBox21.TabIndex = 13
        Me.GroupBox21.TabStop = False
        Me.GroupBox21.Text = "GroupBox21"
        '
        'GroupBox35
        '
        Me.GroupBox35.BackColor = System.Drawing.Color.Black
        Me.GroupBox35.Location = New System.Drawing.Point(220, 44)
        Me.GroupBox35.Name = "GroupBox35"
        Me.GroupBox35.Size = New System.Drawing.Size(1, 50)
        Me.GroupBox35.TabIndex = 27
        Me.GroupBox35.TabStop = False
        Me.GroupBox35.Text = "GroupBox35"
        '
        'GroupBox25
        '
        Me.GroupBox25.BackColor = System.Drawing.Color.Black
        Me.GroupBox25.Location = New System.Drawing.Point(120, 120)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Size = New System.Drawing.Size(1, 30)
        Me.GroupBox25.TabIndex = 17
        Me.GroupBox25.TabStop = False
        Me.GroupBox25.Text = "GroupBox25"
        '
        'GroupBox34
        '
        Me.GroupBox34.BackColor = System.Drawing.Color.Black
        Me.GroupBox34.Location = New System.Drawing.Point(180, 44)
        Me.GroupBox34.Name = "GroupBox34"
        Me.GroupBox34.Size = New System.Drawing.Size(1, 50)
        Me.GroupBox34.TabIndex = 26
        Me.GroupBox34.TabStop = False
        Me.GroupBox34.Text = "GroupBox34"
        '
        'GroupBox17
        '
        Me.GroupBox17.BackColor = System.Drawing.Color.Black
        Me.GroupBox17.Location = New System.Drawing.Point(200, 136)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(36, 1)
        Me.GroupBox17.TabIndex = 9
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "GroupBox17"
        '
        'GroupBox30
        '
        Me.GroupBox30.BackColor = System.Drawing.Color.Black
        Me.GroupBox30.Location = New System.Drawing.Point(52, 44)
        Me.GroupBox30.Name = "GroupBox30"
        Me.GroupBox30.Size = New System.Drawing.Size(1, 50)
        Me.GroupBox30.TabIndex = 22
        Me.GroupBox30.TabStop = False
        Me.GroupBox30.Text = "GroupBox30"
        '
        'GroupBox12
        '
        Me.GroupBox12.BackColor = System.Drawing.Color.Black
        Me.GroupBox12.ForeColor = System.Drawing.Color.Transparent
        Me.GroupBox12.Location = New System.Drawing.Point(240, 8)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(2, 148)
        Me.GroupBox12.TabIndex = 4
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "GroupBox12"
        '
        'GroupBox23
        '
        Me.GroupBox23.BackColor = System.Drawing.Color.Black
        Me.GroupBox23.Location = New System.Drawing.Point(56, 120)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(1, 30)
        Me.GroupBox23.TabIndex = 15
        Me.GroupBox23.TabStop = False
        Me.GroupBox23.Text = "GroupBox23"
        '
        'GroupBox10
        '
        Me.GroupBox10.BackColor = System.Drawing.Color.Black
        Me.GroupBox10.ForeColor = System.Drawing.Color.Transparent
        Me.GroupBox10.Location = New System.Drawing.Point(8, 156)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(234, 2)
        Me.GroupBox10.TabIndex = 2
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "GroupBox10"
        '
        'GroupBox31
        '
        Me.GroupBox31.BackColor = System.Drawing.Color.Black
        Me.GroupBox31.Location = New System.Drawing.Point(84, 44)
        Me.GroupBox31.Name = "GroupBox31"
        Me.GroupBox31.Size = New System.Drawing.Size(1, 50)
        Me.GroupBox31.TabIndex = 23
        Me.GroupBox31.TabStop = False
        Me.GroupBox31.Text = "GroupBox31"
        '
        'GroupBox14
        '
        Me.GroupBox14.BackColor = System.Drawing.Color.Black
        Me.GroupBox14.Location = New System.Drawing.Point(236, 128)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(2, 24)
        Me.GroupBox14.TabIndex = 6
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "GroupBox14"
        '
        'GroupBox24
        '
        Me.GroupBox24.BackColor = System.Drawing.Color.Black
        Me.GroupBox24.Location = New System.Drawing.Point(88, 120)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Size = New System.Drawing.Size(1, 30)
        Me.GroupBox24.TabIndex = 16
        Me.GroupBox24.TabStop = False
        Me.GroupBox24.Text = "GroupBox24"
        '
        'GroupBox9
        '
        Me.GroupBox9.BackColor = System.Drawing.Color.Black
        Me.GroupBox9.ForeColor = System.Drawing.Color.Transparent
        Me.GroupBox9.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(232, 2)
        Me.GroupBox9.TabIndex = 1
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "GroupBox9"
        '
        'GroupBox19
        '
        Me.GroupBox19.BackColor = System.Drawing.Color.Black
        Me.GroupBox19.Location = New System.Drawing.Point(24, 120)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(128, 1)
        Me.GroupBox19.TabIndex = 11
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "GroupBox19"
        '
        'GroupBox32
        '
        Me.GroupBox32.BackColor = System.Drawing.Color.Black
        Me.GroupBox32.Location = New System.Drawing.Point(116, 44)
        Me.GroupBox32.Name = "GroupBox32"
        Me.GroupBox32.Size = New System.Drawing.Size(1, 50)
        Me.GroupBox32.TabIndex = 24
        Me.GroupBox32.TabStop = False
        Me.GroupBox32.Text = "GroupBox32"
        '
        'GroupBox15
        '
        Me.GroupBox15.BackColor = System.Drawing.Color.Black
        Me.GroupBox15.Location = New System.Drawing.Point(200, 152)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(38, 2)
        Me.GroupBox15.TabIndex = 8
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "GroupBox16"
        '
        'GroupBox28
        '
        Me.GroupBox28.BackColor = System.Drawing.Color.Black
        Me.GroupBox28.Location = New System.Drawing.Point(24, 124)
        Me.GroupBox28.Name = "GroupBox28"
        Me.GroupBox28.Size = New System.Drawing.Size(128, 1)
        Me.GroupBox28.TabIndex = 20
        Me.GroupBox28.TabStop = False
        Me.GroupBox28.Text = "GroupBox28"
        '
        'GroupBox13
        '
        Me.GroupBox13.BackColor = System.Drawing.Color.Black
        Me.GroupBox13.Location = New System.Drawing.Point(200, 128)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(36, 2)
        Me.GroupBox13.TabIndex = 7
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "GroupBox15"
        '
        'GroupBox26
        '
        Me.GroupBox26.BackColor = System.Drawing.Color.Black
        Me.GroupBox26.Location = New System.Drawing.Point(24, 132)
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.Size = New System.Drawing.Size(128, 1)
        Me.GroupBox26.TabIndex = 18
        Me.GroupBox26.TabStop = False
        Me.GroupBox26.Text = "GroupBox26"
        '
        'GroupBox22
        '
        Me.GroupBox22.BackColor = System.Drawing.Color.Black
        Me.GroupBox22.Location = New System.Drawing.Point(152, 120)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Size = New System.Drawing.Size(1, 30)
        Me.GroupBox22.TabIndex = 14
        Me.GroupBox22.TabStop = False
        Me.GroupBox22.Text = "GroupBox22"
        '
        'GroupBox11
        '
        Me.GroupBox11.BackColor = System.Drawing.Color.Black
        Me.GroupBox11.ForeColor = System.Drawing.Color.Transparent
        Me.GroupBox11.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(2, 148)
        Me.GroupBox11.TabIndex = 3
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "GroupBox11"
        '
        'GroupBox64
        '
        Me.GroupBox64.Controls.Add(Me.CheckM4)
        Me.GroupBox64.Controls.Add(Me.CheckM3)
        Me.GroupBox64.Controls.Add(Me.CheckM2)
        Me.GroupBox64.Controls.Add(Me.CheckM5)
        Me.GroupBox64.Controls.Add(Me.CheckM1)
        Me.GroupBox64.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox64.Location = New System.Drawing.Point(8, 12)
        Me.GroupBox64.Name = "GroupBox64"
        Me.GroupBox64.Size = New System.Drawing.Size(152, 157)
        Me.GroupBox64.TabIndex = 33
        Me.GroupBox64.TabStop = False
        Me.GroupBox64.Text = "作図詳細（線・文字）"
        '
        'CheckM4
        '
        Me.CheckM4.ForeColor = System.Drawing.Color.Green
        Me.CheckM4.Location = New System.Drawing.Point(8, 101)
        Me.CheckM4.Name = "CheckM4"
        Me.CheckM4.Size = New System.Drawing.Size(132, 16)
        Me.CheckM4.TabIndex = 7
        Me.CheckM4.Text = "図面タイトル　　文字"
        '
        'CheckM3
        '
        Me.CheckM3.ForeColor = System.Drawing.Color.Black
        Me.CheckM3.Location = New System.Drawing.Point(8, 74)
        Me.CheckM3.Name = "CheckM3"
        Me.CheckM3.Size = New System.Drawing.Size(132, 16)
        Me.CheckM3.TabIndex = 6
        Me.CheckM3.Text = "図面表題（線・文字）"
        '
        'CheckM2
        '
        Me.CheckM2.ForeColor = System.Drawing.Color.Black
        Me.CheckM2.Location = New System.Drawing.Point(8, 48)
        Me.CheckM2.Name = "CheckM2"
        Me.CheckM2.Size = New System.Drawing.Size(132, 16)
        Me.CheckM2.TabIndex = 5
        Me.CheckM2.Text = "図面枠線"
        '
        'CheckM5
        '
        Me.CheckM5.ForeColor = System.Drawing.Color.Green
        Me.CheckM5.Location = New System.Drawing.Point(8, 127)
        Me.CheckM5.Name = "CheckM5"
        Me.CheckM5.Size = New System.Drawing.Size(132, 16)
        Me.CheckM5.TabIndex = 1
        Me.CheckM5.Text = "延長（単距離）  文字"
        '
        'CheckM1
        '
        Me.CheckM1.ForeColor = System.Drawing.Color.Black
        Me.CheckM1.Location = New System.Drawing.Point(8, 24)
        Me.CheckM1.Name = "CheckM1"
        Me.CheckM1.Size = New System.Drawing.Size(132, 16)
        Me.CheckM1.TabIndex = 0
        Me.CheckM1.Text = "中心（センター）線"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GroupBox7)
        Me.TabPage3.Controls.Add(Me.GroupBox6)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(606, 326)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "タイトル表題"
        Me.TabPage3.Visible = False
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.TextBox7)
        Me.GroupBox7.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox7.Location = New System.Drawing.Point(64, 16)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(332, 44)
        Me.GroupBox7.TabIndex = 3
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "展開図タイトル"
        '
        'TextBox7
        '
        Me.TextBox7.ImeMode = System.Windows.Forms.ImeMode.On
        Me.TextBox7.Location = New System.Drawing.Point(8, 16)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(316, 19)
        Me.TextBox7.TabIndex = 2
        Me.TextBox7.Text = "面　積　展　開　図"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.TextBox14)
        Me.GroupBox6.Controls.Add(Me.Label46)
        Me.GroupBox6.Controls.Add(Me.Label43)
        Me.GroupBox6.Controls.Add(Me.Label42)
        Me.GroupBox6.Controls.Add(Me.Label40)
        Me.GroupBox6.Controls.Add(Me.Label39)
        Me.GroupBox6.Controls.Add(Me.Label38)
        Me.GroupBox6.Controls.Add(Me.Label37)
        Me.GroupBox6.Controls.Add(Me.Label36)
        Me.GroupBox6.Controls.Add(Me.TextBox15)
        Me.GroupBox6.Controls.Add(Me.TextBox13)
        Me.GroupBox6.Controls.Add(Me.TextBox12)
        Me.GroupBox6.Controls.Add(Me.TextBox11)
        Me.GroupBox6.Controls.Add(Me.TextBox10)
        Me.GroupBox6.Controls.Add(Me.TextBox9)
        Me.GroupBox6.Controls.Add(Me.TextBox8)
        Me.GroupBox6.Controls.Add(Me.Label47)
        Me.GroupBox6.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox6.Location = New System.Drawing.Point(64, 72)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(332, 200)
        Me.GroupBox6.TabIndex = 1
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "図面表題"
        '
        'TextBox14
        '
        Me.TextBox14.ForeColor = System.Drawing.Color.Black
        Me.TextBox14.Location = New System.Drawing.Point(272, 144)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(40, 19)
        Me.TextBox14.TabIndex = 20
        Me.TextBox14.Text = "１"
        '
        'Label46
        '
        Me.Label46.ForeColor = System.Drawing.Color.Black
        Me.Label46.Location = New System.Drawing.Point(16, 144)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(104, 16)
        Me.Label46.TabIndex = 19
        Me.Label46.Text = "縮尺  図　示"
        '
        'Label43
        '
        Me.Label43.ForeColor = System.Drawing.Color.Black
        Me.Label43.Location = New System.Drawing.Point(16, 168)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(68, 16)
        Me.Label43.TabIndex = 16
        Me.Label43.Text = "事 務 所 名"
        '
        'Label42
        '
        Me.Label42.ForeColor = System.Drawing.Color.Black
        Me.Label42.Location = New System.Drawing.Point(144, 144)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(56, 16)
        Me.Label42.TabIndex = 15
        Me.Label42.Text = "図面番号"
        '
        'Label40
        '
        Me.Label40.ForeColor = System.Drawing.Color.Black
        Me.Label40.Location = New System.Drawing.Point(16, 112)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(68, 16)
        Me.Label40.TabIndex = 13
        Me.Label40.Text = "図 面 種 類"
        '
        'Label39
        '
        Me.Label39.ForeColor = System.Drawing.Color.Black
        Me.Label39.Location = New System.Drawing.Point(16, 88)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(68, 16)
        Me.Label39.TabIndex = 12
        Me.Label39.Text = "施工箇所名"
        '
        'Label38
        '
        Me.Label38.ForeColor = System.Drawing.Color.Black
        Me.Label38.Location = New System.Drawing.Point(16, 64)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(68, 16)
        Me.Label38.TabIndex = 11
        Me.Label38.Text = "工 事 名 ３"
        '
        'Label37
        '
        Me.Label37.ForeColor = System.Drawing.Color.Black
        Me.Label37.Location = New System.Drawing.Point(16, 40)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(64, 16)
        Me.Label37.TabIndex = 10
        Me.Label37.Text = "工 事 名 ２"
        '
        'Label36
        '
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(16, 24)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(68, 16)
        Me.Label36.TabIndex = 9
        Me.Label36.Text = "工 事 名 １"
        '
        'TextBox15
        '
        Me.TextBox15.ForeColor = System.Drawing.Color.Black
        Me.TextBox15.ImeMode = System.Windows.Forms.ImeMode.On
        Me.TextBox15.Location = New System.Drawing.Point(96, 168)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(220, 19)
        Me.TextBox15.TabIndex = 6
        Me.TextBox15.Text = "○○県△△土木事務所"
        '
        'TextBox13
        '
        Me.TextBox13.ForeColor = System.Drawing.Color.Black
        Me.TextBox13.Location = New System.Drawing.Point(200, 144)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(40, 19)
        Me.TextBox13.TabIndex = 5
        Me.TextBox13.Text = "１"
        '
        'TextBox12
        '
        Me.TextBox12.ForeColor = System.Drawing.Color.Black
        Me.TextBox12.ImeMode = System.Windows.Forms.ImeMode.On
        Me.TextBox12.Location = New System.Drawing.Point(92, 116)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(220, 19)
        Me.TextBox12.TabIndex = 4
        Me.TextBox12.Text = "面積展開図"
        '
        'TextBox11
        '
        Me.TextBox11.ForeColor = System.Drawing.Color.Black
        Me.TextBox11.ImeMode = System.Windows.Forms.ImeMode.On
        Me.TextBox11.Location = New System.Drawing.Point(92, 88)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(220, 19)
        Me.TextBox11.TabIndex = 3
        Me.TextBox11.Text = "○○市□□地内"
        '
        'TextBox10
        '
        Me.TextBox10.ForeColor = System.Drawing.Color.Black
        Me.TextBox10.ImeMode = System.Windows.Forms.ImeMode.On
        Me.TextBox10.Location = New System.Drawing.Point(92, 60)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(220, 19)
        Me.TextBox10.TabIndex = 2
        Me.TextBox10.Text = "切削オーバーレイ工"
        '
        'TextBox9
        '
        Me.TextBox9.ForeColor = System.Drawing.Color.Black
        Me.TextBox9.ImeMode = System.Windows.Forms.ImeMode.On
        Me.TextBox9.Location = New System.Drawing.Point(92, 40)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(220, 19)
        Me.TextBox9.TabIndex = 1
        Me.TextBox9.Text = "舗装修繕工事"
        '
        'TextBox8
        '
        Me.TextBox8.ForeColor = System.Drawing.Color.Black
        Me.TextBox8.ImeMode = System.Windows.Forms.ImeMode.On
        Me.TextBox8.Location = New System.Drawing.Point(92, 20)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(220, 19)
        Me.TextBox8.TabIndex = 0
        Me.TextBox8.Text = "平成○○年度　△△△△線　　"
        '
        'Label47
        '
        Me.Label47.ForeColor = System.Drawing.Color.Black
        Me.Label47.Location = New System.Drawing.Point(240, 144)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(32, 16)
        Me.Label47.TabIndex = 16
        Me.Label47.Text = "／"
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox5)
        Me.TabPage1.Controls.Add(Me.GroupBox4)
        Me.TabPage1.Controls.Add(Me.btn標準設定HO２)
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(606, 326)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "HO_CAD設定"
        Me.TabPage1.Visible = False
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.White
        Me.GroupBox5.Controls.Add(Me.Label23)
        Me.GroupBox5.Controls.Add(Me.Label24)
        Me.GroupBox5.Controls.Add(Me.Label25)
        Me.GroupBox5.Controls.Add(Me.Label26)
        Me.GroupBox5.Controls.Add(Me.Label59)
        Me.GroupBox5.Controls.Add(Me.Label27)
        Me.GroupBox5.Controls.Add(Me.Label28)
        Me.GroupBox5.Controls.Add(Me.Label32)
        Me.GroupBox5.Controls.Add(Me.Label33)
        Me.GroupBox5.Controls.Add(Me.Label34)
        Me.GroupBox5.Controls.Add(Me.Label41)
        Me.GroupBox5.Controls.Add(Me.Label45)
        Me.GroupBox5.Controls.Add(Me.Label57)
        Me.GroupBox5.Controls.Add(Me.Label58)
        Me.GroupBox5.Controls.Add(Me.Label83)
        Me.GroupBox5.Controls.Add(Me.Label119)
        Me.GroupBox5.Controls.Add(Me.Label121)
        Me.GroupBox5.Controls.Add(Me.Label122)
        Me.GroupBox5.Controls.Add(Me.Label124)
        Me.GroupBox5.Controls.Add(Me.Label138)
        Me.GroupBox5.Controls.Add(Me.Label139)
        Me.GroupBox5.Controls.Add(Me.Label140)
        Me.GroupBox5.Controls.Add(Me.Label179)
        Me.GroupBox5.Controls.Add(Me.Label180)
        Me.GroupBox5.Controls.Add(Me.Label181)
        Me.GroupBox5.Controls.Add(Me.Label182)
        Me.GroupBox5.Controls.Add(Me.Label183)
        Me.GroupBox5.Controls.Add(Me.Label184)
        Me.GroupBox5.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox5.Location = New System.Drawing.Point(234, 13)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(331, 152)
        Me.GroupBox5.TabIndex = 33
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "ペン色と線の太さ(標準)        　  線　　　種　"
        '
        'Label23
        '
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(66, 75)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(49, 16)
        Me.Label23.TabIndex = 25
        Me.Label23.Text = "0.35mm"
        '
        'Label24
        '
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(66, 58)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(49, 16)
        Me.Label24.TabIndex = 24
        Me.Label24.Text = "0.25mm"
        '
        'Label25
        '
        Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(66, 41)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(49, 16)
        Me.Label25.TabIndex = 23
        Me.Label25.Text = "0.18mm"
        '
        'Label26
        '
        Me.Label26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(66, 24)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(49, 16)
        Me.Label26.TabIndex = 22
        Me.Label26.Text = "0.13mm"
        '
        'Label59
        '
        Me.Label59.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label59.ForeColor = System.Drawing.Color.Black
        Me.Label59.Location = New System.Drawing.Point(66, 109)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(49, 16)
        Me.Label59.TabIndex = 27
        Me.Label59.Text = "0.18mm"
        '
        'Label27
        '
        Me.Label27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(66, 92)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(49, 16)
        Me.Label27.TabIndex = 26
        Me.Label27.Text = "0.50mm"
        '
        'Label28
        '
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(152, 132)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(84, 16)
        Me.Label28.TabIndex = 13
        Me.Label28.Text = "８　―・・―・・―"
        '
        'Label32
        '
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.Location = New System.Drawing.Point(152, 116)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(84, 16)
        Me.Label32.TabIndex = 12
        Me.Label32.Text = "７　-・・-・・-・・"
        '
        'Label33
        '
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(152, 100)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(84, 16)
        Me.Label33.TabIndex = 11
        Me.Label33.Text = "６　―・―・―・"
        '
        'Label34
        '
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.Location = New System.Drawing.Point(152, 84)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(84, 16)
        Me.Label34.TabIndex = 10
        Me.Label34.Text = "５　-・-・-・-・-"
        '
        'Label41
        '
        Me.Label41.ForeColor = System.Drawing.Color.Black
        Me.Label41.Location = New System.Drawing.Point(152, 68)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(84, 16)
        Me.Label41.TabIndex = 9
        Me.Label41.Text = "４　・ ・ ・ ・ ・ ・"
        '
        'Label45
        '
        Me.Label45.ForeColor = System.Drawing.Color.Black
        Me.Label45.Location = New System.Drawing.Point(152, 52)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(84, 16)
        Me.Label45.TabIndex = 8
        Me.Label45.Text = "３　- - - - - -"
        '
        'Label57
        '
        Me.Label57.ForeColor = System.Drawing.Color.Black
        Me.Label57.Location = New System.Drawing.Point(152, 36)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(84, 16)
        Me.Label57.TabIndex = 7
        Me.Label57.Text = "２　・・・・・・・・・"
        '
        'Label58
        '
        Me.Label58.ForeColor = System.Drawing.Color.Black
        Me.Label58.Location = New System.Drawing.Point(152, 20)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(84, 16)
        Me.Label58.TabIndex = 6
        Me.Label58.Text = "１　―――――"
        '
        'Label83
        '
        Me.Label83.ForeColor = System.Drawing.Color.Black
        Me.Label83.Location = New System.Drawing.Point(242, 68)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(75, 16)
        Me.Label83.TabIndex = 17
        Me.Label83.Text = "鎖線（粗）"
        '
        'Label119
        '
        Me.Label119.ForeColor = System.Drawing.Color.Black
        Me.Label119.Location = New System.Drawing.Point(242, 52)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(75, 16)
        Me.Label119.TabIndex = 16
        Me.Label119.Text = "点　線"
        '
        'Label121
        '
        Me.Label121.ForeColor = System.Drawing.Color.Black
        Me.Label121.Location = New System.Drawing.Point(242, 36)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(75, 16)
        Me.Label121.TabIndex = 15
        Me.Label121.Text = "鎖線（密）"
        '
        'Label122
        '
        Me.Label122.ForeColor = System.Drawing.Color.Black
        Me.Label122.Location = New System.Drawing.Point(242, 20)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(75, 16)
        Me.Label122.TabIndex = 14
        Me.Label122.Text = "実　線"
        '
        'Label124
        '
        Me.Label124.ForeColor = System.Drawing.Color.Black
        Me.Label124.Location = New System.Drawing.Point(242, 100)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(75, 16)
        Me.Label124.TabIndex = 19
        Me.Label124.Text = "１点鎖線（粗）"
        '
        'Label138
        '
        Me.Label138.ForeColor = System.Drawing.Color.Black
        Me.Label138.Location = New System.Drawing.Point(242, 116)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(75, 16)
        Me.Label138.TabIndex = 20
        Me.Label138.Text = "２点鎖線（密）"
        '
        'Label139
        '
        Me.Label139.ForeColor = System.Drawing.Color.Black
        Me.Label139.Location = New System.Drawing.Point(242, 132)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(75, 16)
        Me.Label139.TabIndex = 21
        Me.Label139.Text = "２点鎖線（粗）"
        '
        'Label140
        '
        Me.Label140.ForeColor = System.Drawing.Color.Black
        Me.Label140.Location = New System.Drawing.Point(242, 84)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(75, 16)
        Me.Label140.TabIndex = 18
        Me.Label140.Text = "１点鎖線（密）"
        '
        'Label179
        '
        Me.Label179.BackColor = System.Drawing.Color.DarkKhaki
        Me.Label179.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label179.ForeColor = System.Drawing.Color.Black
        Me.Label179.Location = New System.Drawing.Point(12, 75)
        Me.Label179.Name = "Label179"
        Me.Label179.Size = New System.Drawing.Size(48, 16)
        Me.Label179.TabIndex = 3
        Me.Label179.Text = "　　４"
        '
        'Label180
        '
        Me.Label180.BackColor = System.Drawing.Color.FromArgb(255, 128, 255)
        Me.Label180.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label180.ForeColor = System.Drawing.Color.Black
        Me.Label180.Location = New System.Drawing.Point(12, 92)
        Me.Label180.Name = "Label180"
        Me.Label180.Size = New System.Drawing.Size(48, 16)
        Me.Label180.TabIndex = 4
        Me.Label180.Text = "　　５"
        '
        'Label181
        '
        Me.Label181.BackColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.Label181.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label181.ForeColor = System.Drawing.Color.Black
        Me.Label181.Location = New System.Drawing.Point(12, 109)
        Me.Label181.Name = "Label181"
        Me.Label181.Size = New System.Drawing.Size(48, 16)
        Me.Label181.TabIndex = 5
        Me.Label181.Text = "　　６"
        '
        'Label182
        '
        Me.Label182.BackColor = System.Drawing.Color.Blue
        Me.Label182.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label182.ForeColor = System.Drawing.Color.White
        Me.Label182.Location = New System.Drawing.Point(12, 24)
        Me.Label182.Name = "Label182"
        Me.Label182.Size = New System.Drawing.Size(48, 16)
        Me.Label182.TabIndex = 0
        Me.Label182.Text = "　　１"
        '
        'Label183
        '
        Me.Label183.BackColor = System.Drawing.Color.Black
        Me.Label183.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label183.ForeColor = System.Drawing.Color.White
        Me.Label183.Location = New System.Drawing.Point(12, 41)
        Me.Label183.Name = "Label183"
        Me.Label183.Size = New System.Drawing.Size(48, 16)
        Me.Label183.TabIndex = 1
        Me.Label183.Text = "　　２"
        '
        'Label184
        '
        Me.Label184.BackColor = System.Drawing.Color.Lime
        Me.Label184.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label184.ForeColor = System.Drawing.Color.Black
        Me.Label184.Location = New System.Drawing.Point(12, 58)
        Me.Label184.Name = "Label184"
        Me.Label184.Size = New System.Drawing.Size(48, 16)
        Me.Label184.TabIndex = 2
        Me.Label184.Text = "　　３"
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.FromArgb(192, 255, 192)
        Me.GroupBox4.Controls.Add(Me.ComboBoxM11)
        Me.GroupBox4.Controls.Add(Me.ComboBoxM15)
        Me.GroupBox4.Controls.Add(Me.ComboBoxM14)
        Me.GroupBox4.Controls.Add(Me.ComboBoxM13)
        Me.GroupBox4.Controls.Add(Me.ComboBoxM12)
        Me.GroupBox4.Controls.Add(Me.NUpDownM9)
        Me.GroupBox4.Controls.Add(Me.NUpDownM10)
        Me.GroupBox4.Controls.Add(Me.NUpDownM7)
        Me.GroupBox4.Controls.Add(Me.NUpDownM8)
        Me.GroupBox4.Controls.Add(Me.NUpDownM5)
        Me.GroupBox4.Controls.Add(Me.NUpDownM6)
        Me.GroupBox4.Controls.Add(Me.NUpDownM3)
        Me.GroupBox4.Controls.Add(Me.NUpDownM4)
        Me.GroupBox4.Controls.Add(Me.Label5)
        Me.GroupBox4.Controls.Add(Me.Label6)
        Me.GroupBox4.Controls.Add(Me.Label148)
        Me.GroupBox4.Controls.Add(Me.Label149)
        Me.GroupBox4.Controls.Add(Me.Label150)
        Me.GroupBox4.Controls.Add(Me.Label151)
        Me.GroupBox4.Controls.Add(Me.NUpDownM1)
        Me.GroupBox4.Controls.Add(Me.NUpDownM2)
        Me.GroupBox4.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox4.Location = New System.Drawing.Point(96, 173)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(248, 144)
        Me.GroupBox4.TabIndex = 31
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "文字色・文字寸法の設定(mm)"
        '
        'ComboBoxM11
        '
        Me.ComboBoxM11.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxM11.ItemHeight = 12
        Me.ComboBoxM11.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6"})
        Me.ComboBoxM11.Location = New System.Drawing.Point(96, 32)
        Me.ComboBoxM11.Name = "ComboBoxM11"
        Me.ComboBoxM11.Size = New System.Drawing.Size(40, 20)
        Me.ComboBoxM11.TabIndex = 51
        Me.ComboBoxM11.Text = "2"
        '
        'ComboBoxM15
        '
        Me.ComboBoxM15.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxM15.ItemHeight = 12
        Me.ComboBoxM15.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6"})
        Me.ComboBoxM15.Location = New System.Drawing.Point(96, 112)
        Me.ComboBoxM15.Name = "ComboBoxM15"
        Me.ComboBoxM15.Size = New System.Drawing.Size(40, 20)
        Me.ComboBoxM15.TabIndex = 50
        Me.ComboBoxM15.Text = "2"
        '
        'ComboBoxM14
        '
        Me.ComboBoxM14.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxM14.ItemHeight = 12
        Me.ComboBoxM14.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6"})
        Me.ComboBoxM14.Location = New System.Drawing.Point(96, 92)
        Me.ComboBoxM14.Name = "ComboBoxM14"
        Me.ComboBoxM14.Size = New System.Drawing.Size(40, 20)
        Me.ComboBoxM14.TabIndex = 49
        Me.ComboBoxM14.Text = "4"
        '
        'ComboBoxM13
        '
        Me.ComboBoxM13.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxM13.ItemHeight = 12
        Me.ComboBoxM13.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6"})
        Me.ComboBoxM13.Location = New System.Drawing.Point(96, 72)
        Me.ComboBoxM13.Name = "ComboBoxM13"
        Me.ComboBoxM13.Size = New System.Drawing.Size(40, 20)
        Me.ComboBoxM13.TabIndex = 48
        Me.ComboBoxM13.Text = "4"
        '
        'ComboBoxM12
        '
        Me.ComboBoxM12.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxM12.ItemHeight = 12
        Me.ComboBoxM12.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6"})
        Me.ComboBoxM12.Location = New System.Drawing.Point(96, 52)
        Me.ComboBoxM12.Name = "ComboBoxM12"
        Me.ComboBoxM12.Size = New System.Drawing.Size(40, 20)
        Me.ComboBoxM12.TabIndex = 47
        Me.ComboBoxM12.Text = "2"
        '
        'NUpDownM9
        '
        Me.NUpDownM9.DecimalPlaces = 1
        Me.NUpDownM9.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NUpDownM9.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUpDownM9.Location = New System.Drawing.Point(138, 112)
        Me.NUpDownM9.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NUpDownM9.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUpDownM9.Name = "NUpDownM9"
        Me.NUpDownM9.Size = New System.Drawing.Size(48, 20)
        Me.NUpDownM9.TabIndex = 42
        Me.NUpDownM9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUpDownM9.Value = New Decimal(New Integer() {40, 0, 0, 65536})
        '
        'NUpDownM10
        '
        Me.NUpDownM10.DecimalPlaces = 1
        Me.NUpDownM10.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NUpDownM10.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUpDownM10.Location = New System.Drawing.Point(186, 112)
        Me.NUpDownM10.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NUpDownM10.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUpDownM10.Name = "NUpDownM10"
        Me.NUpDownM10.Size = New System.Drawing.Size(48, 20)
        Me.NUpDownM10.TabIndex = 43
        Me.NUpDownM10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUpDownM10.Value = New Decimal(New Integer() {40, 0, 0, 65536})
        '
        'NUpDownM7
        '
        Me.NUpDownM7.DecimalPlaces = 1
        Me.NUpDownM7.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NUpDownM7.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUpDownM7.Location = New System.Drawing.Point(138, 92)
        Me.NUpDownM7.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NUpDownM7.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUpDownM7.Name = "NUpDownM7"
        Me.NUpDownM7.Size = New System.Drawing.Size(48, 20)
        Me.NUpDownM7.TabIndex = 40
        Me.NUpDownM7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUpDownM7.Value = New Decimal(New Integer() {80, 0, 0, 65536})
        '
        'NUpDownM8
        '
        Me.NUpDownM8.DecimalPlaces = 1
        Me.NUpDownM8.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NUpDownM8.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUpDownM8.Location = New System.Drawing.Point(186, 92)
        Me.NUpDownM8.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NUpDownM8.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUpDownM8.Name = "NUpDownM8"
        Me.NUpDownM8.Size = New System.Drawing.Size(48, 20)
        Me.NUpDownM8.TabIndex = 41
        Me.NUpDownM8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUpDownM8.Value = New Decimal(New Integer() {80, 0, 0, 65536})
        '
        'NUpDownM5
        '
        Me.NUpDownM5.DecimalPlaces = 1
        Me.NUpDownM5.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NUpDownM5.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUpDownM5.Location = New System.Drawing.Point(138, 72)
        Me.NUpDownM5.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NUpDownM5.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUpDownM5.Name = "NUpDownM5"
        Me.NUpDownM5.Size = New System.Drawing.Size(48, 20)
        Me.NUpDownM5.TabIndex = 38
        Me.NUpDownM5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUpDownM5.Value = New Decimal(New Integer() {35, 0, 0, 65536})
        '
        'NUpDownM6
        '
        Me.NUpDownM6.DecimalPlaces = 1
        Me.NUpDownM6.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NUpDownM6.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUpDownM6.Location = New System.Drawing.Point(186, 72)
        Me.NUpDownM6.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NUpDownM6.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUpDownM6.Name = "NUpDownM6"
        Me.NUpDownM6.Size = New System.Drawing.Size(48, 20)
        Me.NUpDownM6.TabIndex = 39
        Me.NUpDownM6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUpDownM6.Value = New Decimal(New Integer() {35, 0, 0, 65536})
        '
        'NUpDownM3
        '
        Me.NUpDownM3.DecimalPlaces = 1
        Me.NUpDownM3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NUpDownM3.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUpDownM3.Location = New System.Drawing.Point(138, 52)
        Me.NUpDownM3.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.NUpDownM3.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUpDownM3.Name = "NUpDownM3"
        Me.NUpDownM3.Size = New System.Drawing.Size(48, 20)
        Me.NUpDownM3.TabIndex = 36
        Me.NUpDownM3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUpDownM3.Value = New Decimal(New Integer() {30, 0, 0, 65536})
        '
        'NUpDownM4
        '
        Me.NUpDownM4.DecimalPlaces = 1
        Me.NUpDownM4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NUpDownM4.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUpDownM4.Location = New System.Drawing.Point(186, 52)
        Me.NUpDownM4.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.NUpDownM4.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUpDownM4.Name = "NUpDownM4"
        Me.NUpDownM4.Size = New System.Drawing.Size(48, 20)
        Me.NUpDownM4.TabIndex = 37
        Me.NUpDownM4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUpDownM4.Value = New Decimal(New Integer() {30, 0, 0, 65536})
        '
        'Label5
        '
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(98, 18)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(136, 14)
        Me.Label5.TabIndex = 34
        Me.Label5.Text = "文字色　文字高　文字幅"
        '
        'Label6
        '
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(10, 114)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(82, 16)
        Me.Label6.TabIndex = 27
        Me.Label6.Text = "表題文字"
        '
        'Label148
        '
        Me.Label148.ForeColor = System.Drawing.Color.Black
        Me.Label148.Location = New System.Drawing.Point(8, 54)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(86, 14)
        Me.Label148.TabIndex = 23
        Me.Label148.Text = "数量表文字"
        '
        'Label149
        '
        Me.Label149.ForeColor = System.Drawing.Color.Black
        Me.Label149.Location = New System.Drawing.Point(8, 34)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(84, 14)
        Me.Label149.TabIndex = 22
        Me.Label149.Text = "展開図文字"
        '
        'Label150
        '
        Me.Label150.ForeColor = System.Drawing.Color.Black
        Me.Label150.Location = New System.Drawing.Point(8, 74)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(84, 14)
        Me.Label150.TabIndex = 3
        Me.Label150.Text = "数量表タイトル文字"
        '
        'Label151
        '
        Me.Label151.ForeColor = System.Drawing.Color.Black
        Me.Label151.Location = New System.Drawing.Point(10, 94)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(84, 14)
        Me.Label151.TabIndex = 1
        Me.Label151.Text = "タイトル文字"
        '
        'NUpDownM1
        '
        Me.NUpDownM1.DecimalPlaces = 1
        Me.NUpDownM1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NUpDownM1.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUpDownM1.Location = New System.Drawing.Point(138, 32)
        Me.NUpDownM1.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NUpDownM1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUpDownM1.Name = "NUpDownM1"
        Me.NUpDownM1.Size = New System.Drawing.Size(48, 20)
        Me.NUpDownM1.TabIndex = 14
        Me.NUpDownM1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUpDownM1.Value = New Decimal(New Integer() {30, 0, 0, 65536})
        '
        'NUpDownM2
        '
        Me.NUpDownM2.DecimalPlaces = 1
        Me.NUpDownM2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NUpDownM2.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUpDownM2.Location = New System.Drawing.Point(186, 32)
        Me.NUpDownM2.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NUpDownM2.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUpDownM2.Name = "NUpDownM2"
        Me.NUpDownM2.Size = New System.Drawing.Size(48, 20)
        Me.NUpDownM2.TabIndex = 15
        Me.NUpDownM2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUpDownM2.Value = New Decimal(New Integer() {30, 0, 0, 65536})
        '
        'btn標準設定HO２
        '
        Me.btn標準設定HO２.Location = New System.Drawing.Point(424, 248)
        Me.btn標準設定HO２.Name = "btn標準設定HO２"
        Me.btn標準設定HO２.Size = New System.Drawing.Size(100, 24)
        Me.btn標準設定HO２.TabIndex = 8
        Me.btn標準設定HO２.Text = "標準設定に戻す"
        Me.ToolTip1.SetToolTip(Me.btn標準設定HO２, "ユーザー設定を標準設定に戻します")
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.ComboBoxM10)
        Me.GroupBox3.Controls.Add(Me.ComboBoxM9)
        Me.GroupBox3.Controls.Add(Me.ComboBoxM8)
        Me.GroupBox3.Controls.Add(Me.ComboBoxM7)
        Me.GroupBox3.Controls.Add(Me.Label141)
        Me.GroupBox3.Controls.Add(Me.Label142)
        Me.GroupBox3.Controls.Add(Me.Label35)
        Me.GroupBox3.Controls.Add(Me.Label31)
        Me.GroupBox3.Controls.Add(Me.ComboBoxM6)
        Me.GroupBox3.Controls.Add(Me.ComboBoxM5)
        Me.GroupBox3.Controls.Add(Me.ComboBoxM4)
        Me.GroupBox3.Controls.Add(Me.ComboBoxM3)
        Me.GroupBox3.Controls.Add(Me.ComboBoxM2)
        Me.GroupBox3.Controls.Add(Me.ComboBoxM1)
        Me.GroupBox3.Controls.Add(Me.Label30)
        Me.GroupBox3.Controls.Add(Me.Label29)
        Me.GroupBox3.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox3.Location = New System.Drawing.Point(21, 9)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(184, 156)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "線の詳細設定"
        '
        'ComboBoxM10
        '
        Me.ComboBoxM10.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxM10.ItemHeight = 12
        Me.ComboBoxM10.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8"})
        Me.ComboBoxM10.Location = New System.Drawing.Point(120, 128)
        Me.ComboBoxM10.Name = "ComboBoxM10"
        Me.ComboBoxM10.Size = New System.Drawing.Size(44, 20)
        Me.ComboBoxM10.TabIndex = 19
        Me.ComboBoxM10.Text = "1"
        '
        'ComboBoxM9
        '
        Me.ComboBoxM9.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxM9.ItemHeight = 12
        Me.ComboBoxM9.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6"})
        Me.ComboBoxM9.Location = New System.Drawing.Point(68, 128)
        Me.ComboBoxM9.Name = "ComboBoxM9"
        Me.ComboBoxM9.Size = New System.Drawing.Size(44, 20)
        Me.ComboBoxM9.TabIndex = 18
        Me.ComboBoxM9.Text = "4"
        '
        'ComboBoxM8
        '
        Me.ComboBoxM8.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxM8.ItemHeight = 12
        Me.ComboBoxM8.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8"})
        Me.ComboBoxM8.Location = New System.Drawing.Point(120, 104)
        Me.ComboBoxM8.Name = "ComboBoxM8"
        Me.ComboBoxM8.Size = New System.Drawing.Size(44, 20)
        Me.ComboBoxM8.TabIndex = 17
        Me.ComboBoxM8.Text = "1"
        '
        'ComboBoxM7
        '
        Me.ComboBoxM7.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxM7.ItemHeight = 12
        Me.ComboBoxM7.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6"})
        Me.ComboBoxM7.Location = New System.Drawing.Point(68, 104)
        Me.ComboBoxM7.Name = "ComboBoxM7"
        Me.ComboBoxM7.Size = New System.Drawing.Size(44, 20)
        Me.ComboBoxM7.TabIndex = 16
        Me.ComboBoxM7.Text = "1"
        '
        'Label141
        '
        Me.Label141.ForeColor = System.Drawing.Color.Black
        Me.Label141.Location = New System.Drawing.Point(12, 132)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(56, 16)
        Me.Label141.TabIndex = 15
        Me.Label141.Text = "図面枠線"
        '
        'Label142
        '
        Me.Label142.ForeColor = System.Drawing.Color.Black
        Me.Label142.Location = New System.Drawing.Point(12, 108)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(56, 16)
        Me.Label142.TabIndex = 14
        Me.Label142.Text = "数量表線"
        '
        'Label35
        '
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(16, 84)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(44, 16)
        Me.Label35.TabIndex = 10
        Me.Label35.Text = "路肩線"
        '
        'Label31
        '
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(16, 60)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(44, 16)
        Me.Label31.TabIndex = 9
        Me.Label31.Text = "幅員線"
        '
        'ComboBoxM6
        '
        Me.ComboBoxM6.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxM6.ItemHeight = 12
        Me.ComboBoxM6.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8"})
        Me.ComboBoxM6.Location = New System.Drawing.Point(120, 80)
        Me.ComboBoxM6.Name = "ComboBoxM6"
        Me.ComboBoxM6.Size = New System.Drawing.Size(44, 20)
        Me.ComboBoxM6.TabIndex = 8
        Me.ComboBoxM6.Text = "1"
        '
        'ComboBoxM5
        '
        Me.ComboBoxM5.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxM5.ItemHeight = 12
        Me.ComboBoxM5.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6"})
        Me.ComboBoxM5.Location = New System.Drawing.Point(68, 80)
        Me.ComboBoxM5.Name = "ComboBoxM5"
        Me.ComboBoxM5.Size = New System.Drawing.Size(44, 20)
        Me.ComboBoxM5.TabIndex = 7
        Me.ComboBoxM5.Text = "4"
        '
        'ComboBoxM4
        '
        Me.ComboBoxM4.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxM4.ItemHeight = 12
        Me.ComboBoxM4.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8"})
        Me.ComboBoxM4.Location = New System.Drawing.Point(120, 56)
        Me.ComboBoxM4.Name = "ComboBoxM4"
        Me.ComboBoxM4.Size = New System.Drawing.Size(44, 20)
        Me.ComboBoxM4.TabIndex = 6
        Me.ComboBoxM4.Text = "2"
        '
        'ComboBoxM3
        '
        Me.ComboBoxM3.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxM3.ItemHeight = 12
        Me.ComboBoxM3.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6"})
        Me.ComboBoxM3.Location = New System.Drawing.Point(68, 56)
        Me.ComboBoxM3.Name = "ComboBoxM3"
        Me.ComboBoxM3.Size = New System.Drawing.Size(44, 20)
        Me.ComboBoxM3.TabIndex = 5
        Me.ComboBoxM3.Text = "2"
        '
        'ComboBoxM2
        '
        Me.ComboBoxM2.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxM2.ItemHeight = 12
        Me.ComboBoxM2.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8"})
        Me.ComboBoxM2.Location = New System.Drawing.Point(120, 32)
        Me.ComboBoxM2.Name = "ComboBoxM2"
        Me.ComboBoxM2.Size = New System.Drawing.Size(44, 20)
        Me.ComboBoxM2.TabIndex = 4
        Me.ComboBoxM2.Text = "5"
        '
        'ComboBoxM1
        '
        Me.ComboBoxM1.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxM1.ItemHeight = 12
        Me.ComboBoxM1.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6"})
        Me.ComboBoxM1.Location = New System.Drawing.Point(68, 32)
        Me.ComboBoxM1.Name = "ComboBoxM1"
        Me.ComboBoxM1.Size = New System.Drawing.Size(44, 20)
        Me.ComboBoxM1.TabIndex = 3
        Me.ComboBoxM1.Text = "2"
        '
        'Label30
        '
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(56, 16)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(116, 16)
        Me.Label30.TabIndex = 1
        Me.Label30.Text = "ﾍﾟﾝ（線太さ）  線　種"
        '
        'Label29
        '
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(16, 36)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(44, 16)
        Me.Label29.TabIndex = 0
        Me.Label29.Text = "中心線"
        '
        'GroupBox73
        '
        Me.GroupBox73.BackColor = System.Drawing.Color.FromArgb(192, 192, 255)
        Me.GroupBox73.Controls.Add(Me.Label44)
        Me.GroupBox73.Controls.Add(Me.Combo図面サイズ)
        Me.GroupBox73.ForeColor = System.Drawing.Color.Red
        Me.GroupBox73.Location = New System.Drawing.Point(218, 358)
        Me.GroupBox73.Name = "GroupBox73"
        Me.GroupBox73.Size = New System.Drawing.Size(136, 40)
        Me.GroupBox73.TabIndex = 49
        Me.GroupBox73.TabStop = False
        '
        'Label44
        '
        Me.Label44.Location = New System.Drawing.Point(12, 14)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(60, 17)
        Me.Label44.TabIndex = 34
        Me.Label44.Text = "図面サイズ"
        '
        'Combo図面サイズ
        '
        Me.Combo図面サイズ.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Combo図面サイズ.Items.AddRange(New Object() {"A1", "A2", "A3", "A4"})
        Me.Combo図面サイズ.Location = New System.Drawing.Point(78, 12)
        Me.Combo図面サイズ.Name = "Combo図面サイズ"
        Me.Combo図面サイズ.Size = New System.Drawing.Size(50, 21)
        Me.Combo図面サイズ.TabIndex = 33
        Me.Combo図面サイズ.Text = "A1"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(472, 0)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(100, 23)
        Me.ProgressBar1.TabIndex = 50
        '
        'frm図面詳細設定
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(616, 404)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Btn閉じる)
        Me.Controls.Add(Me.Btn決定)
        Me.Controls.Add(Me.GroupBox73)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm図面詳細設定"
        Me.Text = "frm図面詳細設定"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBox66.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox70.ResumeLayout(False)
        Me.GroupBox69.ResumeLayout(False)
        Me.GroupBox67.ResumeLayout(False)
        Me.GroupBox65.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox64.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.NUpDownM9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUpDownM10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUpDownM7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUpDownM8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUpDownM5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUpDownM6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUpDownM3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUpDownM4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUpDownM1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUpDownM2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox73.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class

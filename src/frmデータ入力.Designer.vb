Partial Class frmデータ入力
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmデータ入力))
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox26 = New System.Windows.Forms.GroupBox()
        Me.TB数量表行数 = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.TB数量表Ｘ = New System.Windows.Forms.TextBox()
        Me.Label128 = New System.Windows.Forms.Label()
        Me.TB数量表Ｙ = New System.Windows.Forms.TextBox()
        Me.Label129 = New System.Windows.Forms.Label()
        Me.Btn決定WL = New System.Windows.Forms.Button()
        Me.Btn設計実測WL = New System.Windows.Forms.Button()
        Me.ComboBox1M = New System.Windows.Forms.ComboBox()
        Me.TB測点間距離 = New System.Windows.Forms.TextBox()
        Me.Btn閉じる = New System.Windows.Forms.Button()
        Me.Btn図番解除 = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Lbl設全幅員 = New System.Windows.Forms.Label()
        Me.Lbl差全幅員 = New System.Windows.Forms.Label()
        Me.Lbl差幅員R = New System.Windows.Forms.Label()
        Me.Lbl差幅員L = New System.Windows.Forms.Label()
        Me.Lbl設幅員L = New System.Windows.Forms.Label()
        Me.Lbl差単距離 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Lbl設単距離 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Lbl設幅員R = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.TB実単距離 = New System.Windows.Forms.TextBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.TB実全幅員 = New System.Windows.Forms.TextBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.TB実幅員R = New System.Windows.Forms.TextBox()
        Me.TB実幅員L = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Btn自動段替 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.BtnK削除 = New System.Windows.Forms.Button()
        Me.BtnK新規 = New System.Windows.Forms.Button()
        Me.BtnK挿入 = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.RB中分無し = New System.Windows.Forms.RadioButton()
        Me.RB中分有り = New System.Windows.Forms.RadioButton()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.TB最前へD2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.TB前へD2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.TB番号D2 = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.TB次へD2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.TB最終へD2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel()
        Me.L図面数D2 = New System.Windows.Forms.ToolStripLabel()
        Me.PBoxH2 = New System.Windows.Forms.PictureBox()
        Me.GroupBox71 = New System.Windows.Forms.GroupBox()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.ComboM7 = New System.Windows.Forms.ComboBox()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.ComboM6 = New System.Windows.Forms.ComboBox()
        Me.ComboM5 = New System.Windows.Forms.ComboBox()
        Me.Label120 = New System.Windows.Forms.Label()
        Me.GroupBox25 = New System.Windows.Forms.GroupBox()
        Me.TB縮尺縦 = New System.Windows.Forms.TextBox()
        Me.Label126 = New System.Windows.Forms.Label()
        Me.TB縮尺横 = New System.Windows.Forms.TextBox()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.GroupBox24 = New System.Windows.Forms.GroupBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.TB中分L = New System.Windows.Forms.TextBox()
        Me.TB中分R = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Lbl実幅員R = New System.Windows.Forms.Label()
        Me.Lbl実幅員L = New System.Windows.Forms.Label()
        Me.Lbl実単距離 = New System.Windows.Forms.Label()
        Me.Lbl実全幅員 = New System.Windows.Forms.Label()
        Me.Lbl全幅員 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label143T = New System.Windows.Forms.Label()
        Me.Lbl面積R = New System.Windows.Forms.Label()
        Me.Label125T = New System.Windows.Forms.Label()
        Me.TBプラス距離 = New System.Windows.Forms.TextBox()
        Me.Label127T = New System.Windows.Forms.Label()
        Me.Label128T = New System.Windows.Forms.Label()
        Me.Lbl面積L = New System.Windows.Forms.Label()
        Me.Lbl平均幅R = New System.Windows.Forms.Label()
        Me.Lblプラス記号 = New System.Windows.Forms.Label()
        Me.TB幅員L = New System.Windows.Forms.TextBox()
        Me.TB幅員R = New System.Windows.Forms.TextBox()
        Me.Lbl測点記号 = New System.Windows.Forms.Label()
        Me.TB測点 = New System.Windows.Forms.TextBox()
        Me.Label133T = New System.Windows.Forms.Label()
        Me.Label134T = New System.Windows.Forms.Label()
        Me.Lbl平均幅L = New System.Windows.Forms.Label()
        Me.Label136T = New System.Windows.Forms.Label()
        Me.Lbl単距離 = New System.Windows.Forms.Label()
        Me.Label138T = New System.Windows.Forms.Label()
        Me.Label1M = New System.Windows.Forms.Label()
        Me.Label140T = New System.Windows.Forms.Label()
        Me.Label124 = New System.Windows.Forms.Label()
        Me.TB座標X = New System.Windows.Forms.TextBox()
        Me.Label125 = New System.Windows.Forms.Label()
        Me.TB座標Y = New System.Windows.Forms.TextBox()
        Me.CBoxPage = New System.Windows.Forms.ComboBox()
        Me.Lbl実平均幅L = New System.Windows.Forms.Label()
        Me.Lbl実平均幅R = New System.Windows.Forms.Label()
        Me.Lbl実面積L = New System.Windows.Forms.Label()
        Me.Lbl実面積R = New System.Windows.Forms.Label()
        Me.PBoxH3 = New System.Windows.Forms.PictureBox()
        Me.PBoxH6 = New System.Windows.Forms.PictureBox()
        Me.PBoxH5 = New System.Windows.Forms.PictureBox()
        Me.PBoxH4 = New System.Windows.Forms.PictureBox()
        Me.Label141T = New System.Windows.Forms.Label()
        Me.Label142T = New System.Windows.Forms.Label()
        Me.ListView3 = New System.Windows.Forms.ListView()
        Me.ColumnHeader146 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader27 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader28 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader147 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader148 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader149 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader150 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader151 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader152 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader153 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader154 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader155 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader156 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader157 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader158 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader30 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader31 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader159 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader160 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader161 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader162 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader163 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader164 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader165 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader32 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator()
        Me.TB最前へD1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TB前へD1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.TB番号D1 = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.TB次へD1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.TB最終へD1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.L図面数D1 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.TB新規追加D1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.TB１行挿入D1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.TB１行削除D1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.TB入力方法D1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.TB閉じるD1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Lblカウント = New System.Windows.Forms.Label()
        Me.PBoxH1 = New System.Windows.Forms.PictureBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.ListView2 = New System.Windows.Forms.ListView()
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader13 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader14 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader15 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader16 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader17 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader18 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader19 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader20 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader21 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader22 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader23 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader24 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader25 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TextBoxK6 = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TextBoxK5 = New System.Windows.Forms.TextBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.LabelK2 = New System.Windows.Forms.Label()
        Me.LabelK1 = New System.Windows.Forms.Label()
        Me.TextBoxK4 = New System.Windows.Forms.TextBox()
        Me.TextBoxK3 = New System.Windows.Forms.TextBox()
        Me.TextBoxK2 = New System.Windows.Forms.TextBox()
        Me.TextBoxK1 = New System.Windows.Forms.TextBox()
        Me.LVM控除 = New System.Windows.Forms.ListView()
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader26 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader29 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.PBoxH7 = New System.Windows.Forms.PictureBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox26.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        CType(Me.PBoxH2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox71.SuspendLayout()
        Me.GroupBox25.SuspendLayout()
        Me.GroupBox24.SuspendLayout()
        CType(Me.PBoxH3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PBoxH6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PBoxH5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PBoxH4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.PBoxH1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        CType(Me.PBoxH7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.FileName = "doc1"
        '
        'GroupBox26
        '
        Me.GroupBox26.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox26.Controls.Add(Me.TB数量表行数)
        Me.GroupBox26.Controls.Add(Me.Label28)
        Me.GroupBox26.Controls.Add(Me.TB数量表Ｘ)
        Me.GroupBox26.Controls.Add(Me.Label128)
        Me.GroupBox26.Controls.Add(Me.TB数量表Ｙ)
        Me.GroupBox26.Controls.Add(Me.Label129)
        Me.GroupBox26.Location = New System.Drawing.Point(828, 332)
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.Size = New System.Drawing.Size(96, 82)
        Me.GroupBox26.TabIndex = 132
        Me.GroupBox26.TabStop = False
        Me.GroupBox26.Text = "数量表（移動）"
        Me.ToolTip1.SetToolTip(Me.GroupBox26, "数量表の表示位置及び行数を変更します")
        '
        'TB数量表行数
        '
        Me.TB数量表行数.Location = New System.Drawing.Point(52, 58)
        Me.TB数量表行数.Name = "TB数量表行数"
        Me.TB数量表行数.Size = New System.Drawing.Size(40, 19)
        Me.TB数量表行数.TabIndex = 70
        Me.TB数量表行数.Text = "15"
        Me.TB数量表行数.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label28.Location = New System.Drawing.Point(6, 56)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(42, 16)
        Me.Label28.TabIndex = 71
        Me.Label28.Text = "行数"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Label28, "数量表の表示位置及び行数を変更します")
        '
        'TB数量表Ｘ
        '
        Me.TB数量表Ｘ.Location = New System.Drawing.Point(52, 18)
        Me.TB数量表Ｘ.Name = "TB数量表Ｘ"
        Me.TB数量表Ｘ.Size = New System.Drawing.Size(40, 19)
        Me.TB数量表Ｘ.TabIndex = 62
        Me.TB数量表Ｘ.Text = "1000"
        Me.TB数量表Ｘ.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label128
        '
        Me.Label128.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label128.Location = New System.Drawing.Point(6, 18)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(42, 16)
        Me.Label128.TabIndex = 64
        Me.Label128.Text = "Ｘ座標"
        Me.ToolTip1.SetToolTip(Me.Label128, "数量表の表示位置及び行数を変更します")
        '
        'TB数量表Ｙ
        '
        Me.TB数量表Ｙ.Location = New System.Drawing.Point(52, 38)
        Me.TB数量表Ｙ.Name = "TB数量表Ｙ"
        Me.TB数量表Ｙ.Size = New System.Drawing.Size(40, 19)
        Me.TB数量表Ｙ.TabIndex = 63
        Me.TB数量表Ｙ.Text = "1750"
        Me.TB数量表Ｙ.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label129
        '
        Me.Label129.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label129.Location = New System.Drawing.Point(6, 38)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(42, 16)
        Me.Label129.TabIndex = 65
        Me.Label129.Text = "Ｙ座標"
        Me.ToolTip1.SetToolTip(Me.Label129, "数量表の表示位置及び行数を変更します")
        '
        'Btn決定WL
        '
        Me.Btn決定WL.BackColor = System.Drawing.SystemColors.Control
        Me.Btn決定WL.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn決定WL.ForeColor = System.Drawing.Color.Black
        Me.Btn決定WL.Location = New System.Drawing.Point(382, 527)
        Me.Btn決定WL.Name = "Btn決定WL"
        Me.Btn決定WL.Size = New System.Drawing.Size(76, 28)
        Me.Btn決定WL.TabIndex = 130
        Me.Btn決定WL.Text = "決　定"
        Me.ToolTip1.SetToolTip(Me.Btn決定WL, "全データの再計算をし確定します")
        Me.Btn決定WL.UseVisualStyleBackColor = False
        '
        'Btn設計実測WL
        '
        Me.Btn設計実測WL.BackColor = System.Drawing.SystemColors.Control
        Me.Btn設計実測WL.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn設計実測WL.ForeColor = System.Drawing.Color.Red
        Me.Btn設計実測WL.Location = New System.Drawing.Point(804, 444)
        Me.Btn設計実測WL.Name = "Btn設計実測WL"
        Me.Btn設計実測WL.Size = New System.Drawing.Size(92, 24)
        Me.Btn設計実測WL.TabIndex = 90
        Me.Btn設計実測WL.Text = "設計＝実測"
        Me.ToolTip1.SetToolTip(Me.Btn設計実測WL, "設計値を実測値に書き込みます")
        Me.Btn設計実測WL.UseVisualStyleBackColor = False
        '
        'ComboBox1M
        '
        Me.ComboBox1M.Items.AddRange(New Object() {"No.", "", "STA.", "KP."})
        Me.ComboBox1M.Location = New System.Drawing.Point(844, 216)
        Me.ComboBox1M.Name = "ComboBox1M"
        Me.ComboBox1M.Size = New System.Drawing.Size(62, 20)
        Me.ComboBox1M.TabIndex = 126
        Me.ComboBox1M.Text = "No."
        Me.ToolTip1.SetToolTip(Me.ComboBox1M, "測点記号を選択または記入して下さい")
        '
        'TB測点間距離
        '
        Me.TB測点間距離.Location = New System.Drawing.Point(844, 240)
        Me.TB測点間距離.Name = "TB測点間距離"
        Me.TB測点間距離.Size = New System.Drawing.Size(60, 19)
        Me.TB測点間距離.TabIndex = 125
        Me.TB測点間距離.Text = "20"
        Me.TB測点間距離.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TB測点間距離, "基準測点間距離を記入して下さい")
        '
        'Btn閉じる
        '
        Me.Btn閉じる.BackColor = System.Drawing.SystemColors.Control
        Me.Btn閉じる.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn閉じる.ForeColor = System.Drawing.Color.Black
        Me.Btn閉じる.Location = New System.Drawing.Point(466, 527)
        Me.Btn閉じる.Name = "Btn閉じる"
        Me.Btn閉じる.Size = New System.Drawing.Size(76, 28)
        Me.Btn閉じる.TabIndex = 140
        Me.Btn閉じる.Text = "閉じる"
        Me.ToolTip1.SetToolTip(Me.Btn閉じる, "入力画面を閉じます")
        Me.Btn閉じる.UseVisualStyleBackColor = False
        '
        'Btn図番解除
        '
        Me.Btn図番解除.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn図番解除.ForeColor = System.Drawing.Color.Brown
        Me.Btn図番解除.Location = New System.Drawing.Point(32, 70)
        Me.Btn図番解除.Name = "Btn図番解除"
        Me.Btn図番解除.Size = New System.Drawing.Size(64, 20)
        Me.Btn図番解除.TabIndex = 141
        Me.Btn図番解除.Text = "図番解除"
        Me.ToolTip1.SetToolTip(Me.Btn図番解除, "図面番号を全て（１）に直します")
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label63)
        Me.GroupBox2.Controls.Add(Me.Label60)
        Me.GroupBox2.Controls.Add(Me.Label57)
        Me.GroupBox2.Controls.Add(Me.Label54)
        Me.GroupBox2.Controls.Add(Me.Label56)
        Me.GroupBox2.Controls.Add(Me.Lbl設全幅員)
        Me.GroupBox2.Controls.Add(Me.Lbl差全幅員)
        Me.GroupBox2.Controls.Add(Me.Lbl差幅員R)
        Me.GroupBox2.Controls.Add(Me.Lbl差幅員L)
        Me.GroupBox2.Controls.Add(Me.Lbl設幅員L)
        Me.GroupBox2.Controls.Add(Me.Lbl差単距離)
        Me.GroupBox2.Controls.Add(Me.Label58)
        Me.GroupBox2.Controls.Add(Me.Label61)
        Me.GroupBox2.Controls.Add(Me.Lbl設単距離)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label50)
        Me.GroupBox2.Controls.Add(Me.Label51)
        Me.GroupBox2.Controls.Add(Me.Lbl設幅員R)
        Me.GroupBox2.Controls.Add(Me.Label53)
        Me.GroupBox2.Controls.Add(Me.Label52)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.Label55)
        Me.GroupBox2.Controls.Add(Me.TB実単距離)
        Me.GroupBox2.Controls.Add(Me.Label62)
        Me.GroupBox2.Controls.Add(Me.TB実全幅員)
        Me.GroupBox2.Controls.Add(Me.Label59)
        Me.GroupBox2.Controls.Add(Me.TB実幅員R)
        Me.GroupBox2.Controls.Add(Me.TB実幅員L)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Red
        Me.GroupBox2.Location = New System.Drawing.Point(0, 408)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(756, 76)
        Me.GroupBox2.TabIndex = 148
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "　　実　　測　　値 （単位：ｍ）"
        Me.ToolTip1.SetToolTip(Me.GroupBox2, "データはｍ単位で入力して下さい")
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.RoyalBlue
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(596, 20)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(152, 12)
        Me.Label10.TabIndex = 60
        Me.Label10.Text = "全　　幅　　員"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.RoyalBlue
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(442, 20)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(152, 12)
        Me.Label9.TabIndex = 59
        Me.Label9.Text = "（右）　幅　　　　員"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.RoyalBlue
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(288, 20)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(152, 12)
        Me.Label8.TabIndex = 58
        Me.Label8.Text = "（左）　幅　　　　員"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.RoyalBlue
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(134, 20)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(152, 12)
        Me.Label7.TabIndex = 57
        Me.Label7.Text = "単　　距　　離"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label63
        '
        Me.Label63.BackColor = System.Drawing.Color.RoyalBlue
        Me.Label63.ForeColor = System.Drawing.Color.White
        Me.Label63.Location = New System.Drawing.Point(704, 34)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(45, 12)
        Me.Label63.TabIndex = 56
        Me.Label63.Text = "差"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label60
        '
        Me.Label60.BackColor = System.Drawing.Color.RoyalBlue
        Me.Label60.ForeColor = System.Drawing.Color.White
        Me.Label60.Location = New System.Drawing.Point(550, 34)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(45, 12)
        Me.Label60.TabIndex = 55
        Me.Label60.Text = "差"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label57
        '
        Me.Label57.BackColor = System.Drawing.Color.RoyalBlue
        Me.Label57.ForeColor = System.Drawing.Color.White
        Me.Label57.Location = New System.Drawing.Point(396, 34)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(45, 12)
        Me.Label57.TabIndex = 54
        Me.Label57.Text = "差"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label54
        '
        Me.Label54.BackColor = System.Drawing.Color.RoyalBlue
        Me.Label54.ForeColor = System.Drawing.Color.White
        Me.Label54.Location = New System.Drawing.Point(242, 34)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(45, 12)
        Me.Label54.TabIndex = 53
        Me.Label54.Text = "差"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label56
        '
        Me.Label56.BackColor = System.Drawing.Color.RoyalBlue
        Me.Label56.ForeColor = System.Drawing.Color.Red
        Me.Label56.Location = New System.Drawing.Point(342, 34)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(53, 12)
        Me.Label56.TabIndex = 52
        Me.Label56.Text = "実測値"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl設全幅員
        '
        Me.Lbl設全幅員.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl設全幅員.ForeColor = System.Drawing.Color.Black
        Me.Lbl設全幅員.Location = New System.Drawing.Point(596, 48)
        Me.Lbl設全幅員.Name = "Lbl設全幅員"
        Me.Lbl設全幅員.Size = New System.Drawing.Size(53, 20)
        Me.Lbl設全幅員.TabIndex = 51
        Me.Lbl設全幅員.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lbl差全幅員
        '
        Me.Lbl差全幅員.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl差全幅員.ForeColor = System.Drawing.Color.Blue
        Me.Lbl差全幅員.Location = New System.Drawing.Point(704, 48)
        Me.Lbl差全幅員.Name = "Lbl差全幅員"
        Me.Lbl差全幅員.Size = New System.Drawing.Size(45, 20)
        Me.Lbl差全幅員.TabIndex = 50
        Me.Lbl差全幅員.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lbl差幅員R
        '
        Me.Lbl差幅員R.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl差幅員R.ForeColor = System.Drawing.Color.Blue
        Me.Lbl差幅員R.Location = New System.Drawing.Point(550, 48)
        Me.Lbl差幅員R.Name = "Lbl差幅員R"
        Me.Lbl差幅員R.Size = New System.Drawing.Size(45, 20)
        Me.Lbl差幅員R.TabIndex = 49
        Me.Lbl差幅員R.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lbl差幅員L
        '
        Me.Lbl差幅員L.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl差幅員L.ForeColor = System.Drawing.Color.Blue
        Me.Lbl差幅員L.Location = New System.Drawing.Point(396, 48)
        Me.Lbl差幅員L.Name = "Lbl差幅員L"
        Me.Lbl差幅員L.Size = New System.Drawing.Size(45, 20)
        Me.Lbl差幅員L.TabIndex = 48
        Me.Lbl差幅員L.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lbl設幅員L
        '
        Me.Lbl設幅員L.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl設幅員L.ForeColor = System.Drawing.Color.Black
        Me.Lbl設幅員L.Location = New System.Drawing.Point(288, 48)
        Me.Lbl設幅員L.Name = "Lbl設幅員L"
        Me.Lbl設幅員L.Size = New System.Drawing.Size(53, 20)
        Me.Lbl設幅員L.TabIndex = 46
        Me.Lbl設幅員L.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lbl差単距離
        '
        Me.Lbl差単距離.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl差単距離.ForeColor = System.Drawing.Color.Blue
        Me.Lbl差単距離.Location = New System.Drawing.Point(242, 48)
        Me.Lbl差単距離.Name = "Lbl差単距離"
        Me.Lbl差単距離.Size = New System.Drawing.Size(45, 20)
        Me.Lbl差単距離.TabIndex = 45
        Me.Lbl差単距離.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label58
        '
        Me.Label58.BackColor = System.Drawing.Color.RoyalBlue
        Me.Label58.ForeColor = System.Drawing.Color.White
        Me.Label58.Location = New System.Drawing.Point(442, 34)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(53, 12)
        Me.Label58.TabIndex = 40
        Me.Label58.Text = "設計値"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label61
        '
        Me.Label61.BackColor = System.Drawing.Color.RoyalBlue
        Me.Label61.ForeColor = System.Drawing.Color.White
        Me.Label61.Location = New System.Drawing.Point(596, 34)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(53, 12)
        Me.Label61.TabIndex = 41
        Me.Label61.Text = "設計値"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl設単距離
        '
        Me.Lbl設単距離.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl設単距離.ForeColor = System.Drawing.Color.Black
        Me.Lbl設単距離.Location = New System.Drawing.Point(134, 48)
        Me.Lbl設単距離.Name = "Lbl設単距離"
        Me.Lbl設単距離.Size = New System.Drawing.Size(53, 20)
        Me.Lbl設単距離.TabIndex = 16
        Me.Lbl設単距離.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(34, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(99, 20)
        Me.Label2.TabIndex = 15
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label50
        '
        Me.Label50.BackColor = System.Drawing.Color.DarkSlateBlue
        Me.Label50.ForeColor = System.Drawing.Color.White
        Me.Label50.Location = New System.Drawing.Point(4, 20)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(29, 26)
        Me.Label50.TabIndex = 44
        Me.Label50.Text = "行"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label51
        '
        Me.Label51.BackColor = System.Drawing.Color.DarkSlateBlue
        Me.Label51.ForeColor = System.Drawing.Color.White
        Me.Label51.Location = New System.Drawing.Point(34, 20)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(99, 26)
        Me.Label51.TabIndex = 36
        Me.Label51.Text = "測　点"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl設幅員R
        '
        Me.Lbl設幅員R.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl設幅員R.ForeColor = System.Drawing.Color.Black
        Me.Lbl設幅員R.Location = New System.Drawing.Point(442, 48)
        Me.Lbl設幅員R.Name = "Lbl設幅員R"
        Me.Lbl設幅員R.Size = New System.Drawing.Size(53, 20)
        Me.Lbl設幅員R.TabIndex = 12
        Me.Lbl設幅員R.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label53
        '
        Me.Label53.BackColor = System.Drawing.Color.RoyalBlue
        Me.Label53.ForeColor = System.Drawing.Color.Red
        Me.Label53.Location = New System.Drawing.Point(188, 34)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(53, 12)
        Me.Label53.TabIndex = 37
        Me.Label53.Text = "実測値"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label52
        '
        Me.Label52.BackColor = System.Drawing.Color.RoyalBlue
        Me.Label52.ForeColor = System.Drawing.Color.White
        Me.Label52.Location = New System.Drawing.Point(134, 34)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(53, 12)
        Me.Label52.TabIndex = 38
        Me.Label52.Text = "設計値"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(4, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(29, 19)
        Me.Label1.TabIndex = 10
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label55
        '
        Me.Label55.BackColor = System.Drawing.Color.RoyalBlue
        Me.Label55.ForeColor = System.Drawing.Color.White
        Me.Label55.Location = New System.Drawing.Point(288, 34)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(53, 12)
        Me.Label55.TabIndex = 39
        Me.Label55.Text = "設計値"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TB実単距離
        '
        Me.TB実単距離.ForeColor = System.Drawing.Color.Red
        Me.TB実単距離.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TB実単距離.Location = New System.Drawing.Point(188, 48)
        Me.TB実単距離.Name = "TB実単距離"
        Me.TB実単距離.Size = New System.Drawing.Size(53, 19)
        Me.TB実単距離.TabIndex = 1
        Me.TB実単距離.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.TB実単距離, "データはｍ単位で入力して下さい")
        '
        'Label62
        '
        Me.Label62.BackColor = System.Drawing.Color.RoyalBlue
        Me.Label62.ForeColor = System.Drawing.Color.Red
        Me.Label62.Location = New System.Drawing.Point(650, 34)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(53, 12)
        Me.Label62.TabIndex = 47
        Me.Label62.Text = "実測値"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TB実全幅員
        '
        Me.TB実全幅員.ForeColor = System.Drawing.Color.Red
        Me.TB実全幅員.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TB実全幅員.Location = New System.Drawing.Point(650, 48)
        Me.TB実全幅員.Name = "TB実全幅員"
        Me.TB実全幅員.Size = New System.Drawing.Size(53, 19)
        Me.TB実全幅員.TabIndex = 6
        Me.TB実全幅員.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.TB実全幅員, "データはｍ単位で入力して下さい")
        '
        'Label59
        '
        Me.Label59.BackColor = System.Drawing.Color.RoyalBlue
        Me.Label59.ForeColor = System.Drawing.Color.Red
        Me.Label59.Location = New System.Drawing.Point(496, 34)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(53, 12)
        Me.Label59.TabIndex = 48
        Me.Label59.Text = "実測値"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TB実幅員R
        '
        Me.TB実幅員R.ForeColor = System.Drawing.Color.Red
        Me.TB実幅員R.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TB実幅員R.Location = New System.Drawing.Point(496, 48)
        Me.TB実幅員R.Name = "TB実幅員R"
        Me.TB実幅員R.Size = New System.Drawing.Size(53, 19)
        Me.TB実幅員R.TabIndex = 2
        Me.TB実幅員R.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.TB実幅員R, "データはｍ単位で入力して下さい")
        '
        'TB実幅員L
        '
        Me.TB実幅員L.ForeColor = System.Drawing.Color.Red
        Me.TB実幅員L.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TB実幅員L.Location = New System.Drawing.Point(342, 48)
        Me.TB実幅員L.Name = "TB実幅員L"
        Me.TB実幅員L.Size = New System.Drawing.Size(53, 19)
        Me.TB実幅員L.TabIndex = 3
        Me.TB実幅員L.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.TB実幅員L, "データはｍ単位で入力して下さい")
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.RadioButton2)
        Me.GroupBox3.Controls.Add(Me.RadioButton1)
        Me.GroupBox3.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox3.Location = New System.Drawing.Point(800, 376)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(116, 60)
        Me.GroupBox3.TabIndex = 149
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "幅員管理種別"
        Me.ToolTip1.SetToolTip(Me.GroupBox3, "実測データの管理種別を選択して下さ")
        '
        'RadioButton2
        '
        Me.RadioButton2.ForeColor = System.Drawing.Color.Black
        Me.RadioButton2.Location = New System.Drawing.Point(6, 38)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(100, 16)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.Text = "全幅員データ"
        Me.ToolTip1.SetToolTip(Me.RadioButton2, "全幅員の実測データを入力します")
        '
        'RadioButton1
        '
        Me.RadioButton1.ForeColor = System.Drawing.Color.Black
        Me.RadioButton1.Location = New System.Drawing.Point(6, 18)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(108, 16)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.Text = "左・右幅員データ"
        Me.ToolTip1.SetToolTip(Me.RadioButton1, "左・右幅員の実測データを入力します")
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Label39)
        Me.GroupBox1.Controls.Add(Me.Label43)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(752, 48)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(172, 136)
        Me.GroupBox1.TabIndex = 138
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "ワンポイントアドバイス"
        Me.ToolTip1.SetToolTip(Me.GroupBox1, "[進む→]ボタンで入力方法が表示されます")
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.White
        Me.Label14.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.Location = New System.Drawing.Point(8, 100)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(156, 14)
        Me.Label14.TabIndex = 9
        Me.Label14.Text = "６．複数枚解除(図番解除)"
        Me.ToolTip1.SetToolTip(Me.Label14, "[進む→]ボタンで入力方法が表示されます")
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.White
        Me.Label11.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(8, 84)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(156, 14)
        Me.Label11.TabIndex = 6
        Me.Label11.Text = "５．測点を削除(１行削除)"
        Me.ToolTip1.SetToolTip(Me.Label11, "[進む→]ボタンで入力方法が表示されます")
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.White
        Me.Label12.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.Location = New System.Drawing.Point(8, 68)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(156, 14)
        Me.Label12.TabIndex = 5
        Me.Label12.Text = "４．測点を挿入(１行挿入)"
        Me.ToolTip1.SetToolTip(Me.Label12, "[進む→]ボタンで入力方法が表示されます")
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.White
        Me.Label13.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.Location = New System.Drawing.Point(8, 52)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(156, 14)
        Me.Label13.TabIndex = 4
        Me.Label13.Text = "３．測点を追加(新規追加)"
        Me.ToolTip1.SetToolTip(Me.Label13, "[進む→]ボタンで入力方法が表示されます")
        '
        'Label39
        '
        Me.Label39.BackColor = System.Drawing.Color.White
        Me.Label39.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label39.Location = New System.Drawing.Point(8, 20)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(156, 14)
        Me.Label39.TabIndex = 3
        Me.Label39.Text = "１．段変え(Ｘ座標・Ｙ座標)"
        Me.ToolTip1.SetToolTip(Me.Label39, "[進む→]ボタンで入力方法が表示されます")
        '
        'Label43
        '
        Me.Label43.Font = New System.Drawing.Font("ＭＳ 明朝", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.Blue
        Me.Label43.Location = New System.Drawing.Point(16, 120)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(144, 10)
        Me.Label43.TabIndex = 1
        Me.Label43.Text = "[進む→]ボタンをクリック"
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.White
        Me.Label21.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label21.Location = New System.Drawing.Point(8, 36)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(156, 14)
        Me.Label21.TabIndex = 8
        Me.Label21.Text = "２．図面を複数枚に(図番)"
        Me.ToolTip1.SetToolTip(Me.Label21, "[進む→]ボタンで入力方法が表示されます")
        '
        'Btn自動段替
        '
        Me.Btn自動段替.BackColor = System.Drawing.SystemColors.Control
        Me.Btn自動段替.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn自動段替.ForeColor = System.Drawing.Color.Black
        Me.Btn自動段替.Location = New System.Drawing.Point(30, 525)
        Me.Btn自動段替.Name = "Btn自動段替"
        Me.Btn自動段替.Size = New System.Drawing.Size(136, 32)
        Me.Btn自動段替.TabIndex = 150
        Me.Btn自動段替.Text = "図番及び段替え座標値の自動作成"
        Me.ToolTip1.SetToolTip(Me.Btn自動段替, "自動で図番及び座標値を作成します")
        Me.Btn自動段替.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.NavajoWhite
        Me.Button2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.Location = New System.Drawing.Point(768, 188)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(56, 20)
        Me.Button2.TabIndex = 137
        Me.Button2.Text = "戻る"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Button2, "１つ前のワンポイントアドバイスを表示します")
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.NavajoWhite
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.Location = New System.Drawing.Point(848, 188)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(52, 20)
        Me.Button1.TabIndex = 135
        Me.Button1.Text = "進む"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.Button1, "次のワンポイントアドバイスを表示します")
        Me.Button1.UseVisualStyleBackColor = False
        '
        'BtnK削除
        '
        Me.BtnK削除.BackColor = System.Drawing.SystemColors.Control
        Me.BtnK削除.ForeColor = System.Drawing.Color.Red
        Me.BtnK削除.Location = New System.Drawing.Point(608, 384)
        Me.BtnK削除.Name = "BtnK削除"
        Me.BtnK削除.Size = New System.Drawing.Size(104, 20)
        Me.BtnK削除.TabIndex = 82
        Me.BtnK削除.Text = "１行削除"
        Me.ToolTip1.SetToolTip(Me.BtnK削除, "指定行の測点を削除します")
        Me.BtnK削除.UseVisualStyleBackColor = False
        '
        'BtnK新規
        '
        Me.BtnK新規.BackColor = System.Drawing.SystemColors.Control
        Me.BtnK新規.Location = New System.Drawing.Point(608, 336)
        Me.BtnK新規.Name = "BtnK新規"
        Me.BtnK新規.Size = New System.Drawing.Size(104, 20)
        Me.BtnK新規.TabIndex = 83
        Me.BtnK新規.Text = "新規追加"
        Me.ToolTip1.SetToolTip(Me.BtnK新規, "最終行に新規測点を追加します")
        Me.BtnK新規.UseVisualStyleBackColor = False
        '
        'BtnK挿入
        '
        Me.BtnK挿入.BackColor = System.Drawing.SystemColors.Control
        Me.BtnK挿入.Location = New System.Drawing.Point(608, 360)
        Me.BtnK挿入.Name = "BtnK挿入"
        Me.BtnK挿入.Size = New System.Drawing.Size(104, 20)
        Me.BtnK挿入.TabIndex = 81
        Me.BtnK挿入.Text = "１行挿入"
        Me.ToolTip1.SetToolTip(Me.BtnK挿入, "指定行の上に１測点追加します")
        Me.BtnK挿入.UseVisualStyleBackColor = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.RB中分無し)
        Me.GroupBox4.Controls.Add(Me.RB中分有り)
        Me.GroupBox4.ForeColor = System.Drawing.Color.Black
        Me.GroupBox4.Location = New System.Drawing.Point(764, 436)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(120, 40)
        Me.GroupBox4.TabIndex = 166
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "中央分離帯の有無"
        Me.ToolTip1.SetToolTip(Me.GroupBox4, "実測データの管理種別を選択して下さ")
        '
        'RB中分無し
        '
        Me.RB中分無し.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RB中分無し.ForeColor = System.Drawing.Color.Black
        Me.RB中分無し.Location = New System.Drawing.Point(54, 18)
        Me.RB中分無し.Name = "RB中分無し"
        Me.RB中分無し.Size = New System.Drawing.Size(44, 16)
        Me.RB中分無し.TabIndex = 1
        Me.RB中分無し.Text = "無し"
        Me.ToolTip1.SetToolTip(Me.RB中分無し, "全幅員の実測データを入力します")
        '
        'RB中分有り
        '
        Me.RB中分有り.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RB中分有り.ForeColor = System.Drawing.Color.Black
        Me.RB中分有り.Location = New System.Drawing.Point(6, 18)
        Me.RB中分有り.Name = "RB中分有り"
        Me.RB中分有り.Size = New System.Drawing.Size(44, 16)
        Me.RB中分有り.TabIndex = 0
        Me.RB中分有り.Text = "有り"
        Me.ToolTip1.SetToolTip(Me.RB中分有り, "左・右幅員の実測データを入力します")
        '
        'ToolStrip2
        '
        Me.ToolStrip2.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator17, Me.TB最前へD2, Me.ToolStripSeparator12, Me.TB前へD2, Me.ToolStripSeparator13, Me.TB番号D2, Me.ToolStripSeparator14, Me.TB次へD2, Me.ToolStripSeparator15, Me.TB最終へD2, Me.ToolStripSeparator16, Me.ToolStripLabel3, Me.L図面数D2})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(928, 41)
        Me.ToolStrip2.TabIndex = 170
        Me.ToolStrip2.Text = "ToolStrip2"
        Me.ToolTip1.SetToolTip(Me.ToolStrip2, "最前の測点を表示")
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(6, 41)
        '
        'TB最前へD2
        '
        Me.TB最前へD2.AutoSize = False
        Me.TB最前へD2.Image = CType(resources.GetObject("TB最前へD2.Image"), System.Drawing.Image)
        Me.TB最前へD2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TB最前へD2.Name = "TB最前へD2"
        Me.TB最前へD2.Size = New System.Drawing.Size(60, 38)
        Me.TB最前へD2.Text = "最前へ"
        Me.TB最前へD2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(6, 41)
        '
        'TB前へD2
        '
        Me.TB前へD2.AutoSize = False
        Me.TB前へD2.Image = CType(resources.GetObject("TB前へD2.Image"), System.Drawing.Image)
        Me.TB前へD2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TB前へD2.Name = "TB前へD2"
        Me.TB前へD2.Size = New System.Drawing.Size(60, 38)
        Me.TB前へD2.Text = "前へ"
        Me.TB前へD2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.TB前へD2.ToolTipText = "１つ前の測点を表示"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(6, 41)
        '
        'TB番号D2
        '
        Me.TB番号D2.AutoSize = False
        Me.TB番号D2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TB番号D2.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.TB番号D2.Name = "TB番号D2"
        Me.TB番号D2.Size = New System.Drawing.Size(40, 23)
        Me.TB番号D2.Text = "1"
        Me.TB番号D2.TextBoxTextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(6, 41)
        '
        'TB次へD2
        '
        Me.TB次へD2.AutoSize = False
        Me.TB次へD2.Image = CType(resources.GetObject("TB次へD2.Image"), System.Drawing.Image)
        Me.TB次へD2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TB次へD2.Name = "TB次へD2"
        Me.TB次へD2.Size = New System.Drawing.Size(60, 38)
        Me.TB次へD2.Text = "次へ"
        Me.TB次へD2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.TB次へD2.ToolTipText = "次の測点を表示"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(6, 41)
        '
        'TB最終へD2
        '
        Me.TB最終へD2.AutoSize = False
        Me.TB最終へD2.Image = CType(resources.GetObject("TB最終へD2.Image"), System.Drawing.Image)
        Me.TB最終へD2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TB最終へD2.Name = "TB最終へD2"
        Me.TB最終へD2.Size = New System.Drawing.Size(60, 38)
        Me.TB最終へD2.Text = "最終へ"
        Me.TB最終へD2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.TB最終へD2.ToolTipText = "最終の測点を表示"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(6, 41)
        '
        'ToolStripLabel3
        '
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        Me.ToolStripLabel3.Size = New System.Drawing.Size(19, 38)
        Me.ToolStripLabel3.Text = "／"
        '
        'L図面数D2
        '
        Me.L図面数D2.AutoSize = False
        Me.L図面数D2.Name = "L図面数D2"
        Me.L図面数D2.Size = New System.Drawing.Size(40, 23)
        Me.L図面数D2.Text = "1"
        Me.L図面数D2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PBoxH2
        '
        Me.PBoxH2.BackColor = System.Drawing.Color.White
        Me.PBoxH2.Image = CType(resources.GetObject("PBoxH2.Image"), System.Drawing.Image)
        Me.PBoxH2.Location = New System.Drawing.Point(204, 525)
        Me.PBoxH2.Name = "PBoxH2"
        Me.PBoxH2.Size = New System.Drawing.Size(16, 12)
        Me.PBoxH2.TabIndex = 134
        Me.PBoxH2.TabStop = False
        '
        'GroupBox71
        '
        Me.GroupBox71.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox71.Controls.Add(Me.Label121)
        Me.GroupBox71.Controls.Add(Me.ComboM7)
        Me.GroupBox71.Controls.Add(Me.Label119)
        Me.GroupBox71.Controls.Add(Me.ComboM6)
        Me.GroupBox71.Controls.Add(Me.ComboM5)
        Me.GroupBox71.Controls.Add(Me.Label120)
        Me.GroupBox71.ForeColor = System.Drawing.Color.Black
        Me.GroupBox71.Location = New System.Drawing.Point(748, 332)
        Me.GroupBox71.Name = "GroupBox71"
        Me.GroupBox71.Size = New System.Drawing.Size(84, 82)
        Me.GroupBox71.TabIndex = 133
        Me.GroupBox71.TabStop = False
        Me.GroupBox71.Text = "小数点桁数"
        '
        'Label121
        '
        Me.Label121.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label121.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label121.Location = New System.Drawing.Point(8, 58)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(30, 16)
        Me.Label121.TabIndex = 38
        Me.Label121.Text = "面積"
        '
        'ComboM7
        '
        Me.ComboM7.Items.AddRange(New Object() {"0", "1", "2", "3"})
        Me.ComboM7.Location = New System.Drawing.Point(42, 56)
        Me.ComboM7.Name = "ComboM7"
        Me.ComboM7.Size = New System.Drawing.Size(38, 20)
        Me.ComboM7.TabIndex = 37
        Me.ComboM7.Text = "3"
        '
        'Label119
        '
        Me.Label119.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label119.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label119.Location = New System.Drawing.Point(8, 38)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(30, 16)
        Me.Label119.TabIndex = 36
        Me.Label119.Text = "延長"
        '
        'ComboM6
        '
        Me.ComboM6.Items.AddRange(New Object() {"0", "1", "2", "3"})
        Me.ComboM6.Location = New System.Drawing.Point(42, 36)
        Me.ComboM6.Name = "ComboM6"
        Me.ComboM6.Size = New System.Drawing.Size(38, 20)
        Me.ComboM6.TabIndex = 35
        Me.ComboM6.Text = "3"
        '
        'ComboM5
        '
        Me.ComboM5.Items.AddRange(New Object() {"0", "1", "2", "3"})
        Me.ComboM5.Location = New System.Drawing.Point(42, 16)
        Me.ComboM5.Name = "ComboM5"
        Me.ComboM5.Size = New System.Drawing.Size(38, 20)
        Me.ComboM5.TabIndex = 33
        Me.ComboM5.Text = "3"
        '
        'Label120
        '
        Me.Label120.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label120.ForeColor = System.Drawing.Color.Black
        Me.Label120.Location = New System.Drawing.Point(8, 18)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(30, 16)
        Me.Label120.TabIndex = 34
        Me.Label120.Text = "幅員"
        '
        'GroupBox25
        '
        Me.GroupBox25.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox25.Controls.Add(Me.TB縮尺縦)
        Me.GroupBox25.Controls.Add(Me.Label126)
        Me.GroupBox25.Controls.Add(Me.TB縮尺横)
        Me.GroupBox25.Controls.Add(Me.Label127)
        Me.GroupBox25.Location = New System.Drawing.Point(772, 268)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Size = New System.Drawing.Size(134, 62)
        Me.GroupBox25.TabIndex = 131
        Me.GroupBox25.TabStop = False
        Me.GroupBox25.Text = "展開図の縮尺"
        '
        'TB縮尺縦
        '
        Me.TB縮尺縦.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TB縮尺縦.Location = New System.Drawing.Point(82, 36)
        Me.TB縮尺縦.Name = "TB縮尺縦"
        Me.TB縮尺縦.Size = New System.Drawing.Size(40, 19)
        Me.TB縮尺縦.TabIndex = 64
        Me.TB縮尺縦.Text = "200"
        Me.TB縮尺縦.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label126
        '
        Me.Label126.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label126.Location = New System.Drawing.Point(10, 20)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(68, 16)
        Me.Label126.TabIndex = 63
        Me.Label126.Text = "縮尺横 １／"
        '
        'TB縮尺横
        '
        Me.TB縮尺横.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TB縮尺横.Location = New System.Drawing.Point(82, 16)
        Me.TB縮尺横.Name = "TB縮尺横"
        Me.TB縮尺横.Size = New System.Drawing.Size(40, 19)
        Me.TB縮尺横.TabIndex = 1
        Me.TB縮尺横.Text = "200"
        Me.TB縮尺横.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label127
        '
        Me.Label127.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label127.ForeColor = System.Drawing.Color.Black
        Me.Label127.Location = New System.Drawing.Point(10, 38)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(66, 16)
        Me.Label127.TabIndex = 47
        Me.Label127.Text = "縮尺縦 １／"
        '
        'GroupBox24
        '
        Me.GroupBox24.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox24.Controls.Add(Me.Label30)
        Me.GroupBox24.Controls.Add(Me.TB中分L)
        Me.GroupBox24.Controls.Add(Me.TB中分R)
        Me.GroupBox24.Controls.Add(Me.Label32)
        Me.GroupBox24.Controls.Add(Me.Label18)
        Me.GroupBox24.Controls.Add(Me.Lbl実幅員R)
        Me.GroupBox24.Controls.Add(Me.Lbl実幅員L)
        Me.GroupBox24.Controls.Add(Me.Lbl実単距離)
        Me.GroupBox24.Controls.Add(Me.Lbl実全幅員)
        Me.GroupBox24.Controls.Add(Me.Lbl全幅員)
        Me.GroupBox24.Controls.Add(Me.Label31)
        Me.GroupBox24.Controls.Add(Me.Label143T)
        Me.GroupBox24.Controls.Add(Me.Lbl面積R)
        Me.GroupBox24.Controls.Add(Me.Label125T)
        Me.GroupBox24.Controls.Add(Me.TBプラス距離)
        Me.GroupBox24.Controls.Add(Me.Label127T)
        Me.GroupBox24.Controls.Add(Me.Label128T)
        Me.GroupBox24.Controls.Add(Me.Lbl面積L)
        Me.GroupBox24.Controls.Add(Me.Lbl平均幅R)
        Me.GroupBox24.Controls.Add(Me.Lblプラス記号)
        Me.GroupBox24.Controls.Add(Me.TB幅員L)
        Me.GroupBox24.Controls.Add(Me.TB幅員R)
        Me.GroupBox24.Controls.Add(Me.Lbl測点記号)
        Me.GroupBox24.Controls.Add(Me.TB測点)
        Me.GroupBox24.Controls.Add(Me.Label133T)
        Me.GroupBox24.Controls.Add(Me.Label134T)
        Me.GroupBox24.Controls.Add(Me.Lbl平均幅L)
        Me.GroupBox24.Controls.Add(Me.Label136T)
        Me.GroupBox24.Controls.Add(Me.Lbl単距離)
        Me.GroupBox24.Controls.Add(Me.Label138T)
        Me.GroupBox24.Controls.Add(Me.Label1M)
        Me.GroupBox24.Controls.Add(Me.Label140T)
        Me.GroupBox24.Controls.Add(Me.Label124)
        Me.GroupBox24.Controls.Add(Me.TB座標X)
        Me.GroupBox24.Controls.Add(Me.Label125)
        Me.GroupBox24.Controls.Add(Me.TB座標Y)
        Me.GroupBox24.Controls.Add(Me.CBoxPage)
        Me.GroupBox24.Controls.Add(Me.Lbl実平均幅L)
        Me.GroupBox24.Controls.Add(Me.Lbl実平均幅R)
        Me.GroupBox24.Controls.Add(Me.Lbl実面積L)
        Me.GroupBox24.Controls.Add(Me.Lbl実面積R)
        Me.GroupBox24.Controls.Add(Me.Btn図番解除)
        Me.GroupBox24.Location = New System.Drawing.Point(0, 388)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Size = New System.Drawing.Size(736, 96)
        Me.GroupBox24.TabIndex = 127
        Me.GroupBox24.TabStop = False
        Me.GroupBox24.Text = "設　　計　　値　　（単位：ｍ）"
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.Green
        Me.Label30.ForeColor = System.Drawing.Color.White
        Me.Label30.Location = New System.Drawing.Point(680, 18)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(48, 24)
        Me.Label30.TabIndex = 151
        Me.Label30.Text = "（右）　　　中分幅"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TB中分L
        '
        Me.TB中分L.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TB中分L.Location = New System.Drawing.Point(630, 46)
        Me.TB中分L.Name = "TB中分L"
        Me.TB中分L.Size = New System.Drawing.Size(50, 19)
        Me.TB中分L.TabIndex = 148
        Me.TB中分L.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TB中分R
        '
        Me.TB中分R.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TB中分R.Location = New System.Drawing.Point(680, 46)
        Me.TB中分R.Name = "TB中分R"
        Me.TB中分R.Size = New System.Drawing.Size(50, 19)
        Me.TB中分R.TabIndex = 149
        Me.TB中分R.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.Green
        Me.Label32.ForeColor = System.Drawing.Color.White
        Me.Label32.Location = New System.Drawing.Point(630, 18)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(48, 24)
        Me.Label32.TabIndex = 150
        Me.Label32.Text = "（左）   中分幅"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.CornflowerBlue
        Me.Label18.ForeColor = System.Drawing.Color.White
        Me.Label18.Location = New System.Drawing.Point(204, 68)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(106, 20)
        Me.Label18.TabIndex = 147
        Me.Label18.Text = "実　測　値"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl実幅員R
        '
        Me.Lbl実幅員R.BackColor = System.Drawing.SystemColors.Control
        Me.Lbl実幅員R.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl実幅員R.ForeColor = System.Drawing.Color.Red
        Me.Lbl実幅員R.Location = New System.Drawing.Point(410, 68)
        Me.Lbl実幅員R.Name = "Lbl実幅員R"
        Me.Lbl実幅員R.Size = New System.Drawing.Size(50, 19)
        Me.Lbl実幅員R.TabIndex = 146
        Me.Lbl実幅員R.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lbl実幅員L
        '
        Me.Lbl実幅員L.BackColor = System.Drawing.SystemColors.Control
        Me.Lbl実幅員L.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl実幅員L.ForeColor = System.Drawing.Color.Red
        Me.Lbl実幅員L.Location = New System.Drawing.Point(360, 68)
        Me.Lbl実幅員L.Name = "Lbl実幅員L"
        Me.Lbl実幅員L.Size = New System.Drawing.Size(50, 19)
        Me.Lbl実幅員L.TabIndex = 145
        Me.Lbl実幅員L.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lbl実単距離
        '
        Me.Lbl実単距離.BackColor = System.Drawing.SystemColors.Control
        Me.Lbl実単距離.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl実単距離.ForeColor = System.Drawing.Color.Red
        Me.Lbl実単距離.Location = New System.Drawing.Point(310, 68)
        Me.Lbl実単距離.Name = "Lbl実単距離"
        Me.Lbl実単距離.Size = New System.Drawing.Size(50, 19)
        Me.Lbl実単距離.TabIndex = 144
        Me.Lbl実単距離.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lbl実全幅員
        '
        Me.Lbl実全幅員.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl実全幅員.Location = New System.Drawing.Point(580, 68)
        Me.Lbl実全幅員.Name = "Lbl実全幅員"
        Me.Lbl実全幅員.Size = New System.Drawing.Size(50, 19)
        Me.Lbl実全幅員.TabIndex = 143
        Me.Lbl実全幅員.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lbl全幅員
        '
        Me.Lbl全幅員.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl全幅員.Location = New System.Drawing.Point(580, 46)
        Me.Lbl全幅員.Name = "Lbl全幅員"
        Me.Lbl全幅員.Size = New System.Drawing.Size(50, 19)
        Me.Lbl全幅員.TabIndex = 142
        Me.Lbl全幅員.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label31.ForeColor = System.Drawing.Color.White
        Me.Label31.Location = New System.Drawing.Point(44, 18)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(34, 24)
        Me.Label31.TabIndex = 95
        Me.Label31.Text = "図番"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label143T
        '
        Me.Label143T.BackColor = System.Drawing.Color.Green
        Me.Label143T.ForeColor = System.Drawing.Color.White
        Me.Label143T.Location = New System.Drawing.Point(520, 18)
        Me.Label143T.Name = "Label143T"
        Me.Label143T.Size = New System.Drawing.Size(58, 24)
        Me.Label143T.TabIndex = 51
        Me.Label143T.Text = "(右)　　　面　積"
        Me.Label143T.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl面積R
        '
        Me.Lbl面積R.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl面積R.Location = New System.Drawing.Point(520, 46)
        Me.Lbl面積R.Name = "Lbl面積R"
        Me.Lbl面積R.Size = New System.Drawing.Size(60, 19)
        Me.Lbl面積R.TabIndex = 50
        Me.Lbl面積R.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label125T
        '
        Me.Label125T.BackColor = System.Drawing.Color.Green
        Me.Label125T.ForeColor = System.Drawing.Color.White
        Me.Label125T.Location = New System.Drawing.Point(412, 18)
        Me.Label125T.Name = "Label125T"
        Me.Label125T.Size = New System.Drawing.Size(46, 24)
        Me.Label125T.TabIndex = 40
        Me.Label125T.Text = "（右）　　　幅員"
        Me.Label125T.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TBプラス距離
        '
        Me.TBプラス距離.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TBプラス距離.Location = New System.Drawing.Point(260, 46)
        Me.TBプラス距離.Name = "TBプラス距離"
        Me.TBプラス距離.Size = New System.Drawing.Size(50, 19)
        Me.TBプラス距離.TabIndex = 2
        Me.TBプラス距離.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label127T
        '
        Me.Label127T.BackColor = System.Drawing.Color.Green
        Me.Label127T.ForeColor = System.Drawing.Color.White
        Me.Label127T.Location = New System.Drawing.Point(580, 18)
        Me.Label127T.Name = "Label127T"
        Me.Label127T.Size = New System.Drawing.Size(48, 24)
        Me.Label127T.TabIndex = 42
        Me.Label127T.Text = "全幅員"
        Me.Label127T.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label128T
        '
        Me.Label128T.BackColor = System.Drawing.Color.Green
        Me.Label128T.ForeColor = System.Drawing.Color.White
        Me.Label128T.Location = New System.Drawing.Point(460, 18)
        Me.Label128T.Name = "Label128T"
        Me.Label128T.Size = New System.Drawing.Size(58, 24)
        Me.Label128T.TabIndex = 43
        Me.Label128T.Text = "(左)　　　面　積"
        Me.Label128T.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl面積L
        '
        Me.Lbl面積L.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl面積L.Location = New System.Drawing.Point(460, 46)
        Me.Lbl面積L.Name = "Lbl面積L"
        Me.Lbl面積L.Size = New System.Drawing.Size(60, 19)
        Me.Lbl面積L.TabIndex = 18
        Me.Lbl面積L.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lbl平均幅R
        '
        Me.Lbl平均幅R.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl平均幅R.Location = New System.Drawing.Point(126, 74)
        Me.Lbl平均幅R.Name = "Lbl平均幅R"
        Me.Lbl平均幅R.Size = New System.Drawing.Size(6, 14)
        Me.Lbl平均幅R.TabIndex = 17
        Me.Lbl平均幅R.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Lbl平均幅R.Visible = False
        '
        'Lblプラス記号
        '
        Me.Lblプラス記号.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lblプラス記号.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lblプラス記号.Location = New System.Drawing.Point(244, 46)
        Me.Lblプラス記号.Name = "Lblプラス記号"
        Me.Lblプラス記号.Size = New System.Drawing.Size(16, 20)
        Me.Lblプラス記号.TabIndex = 16
        Me.Lblプラス記号.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TB幅員L
        '
        Me.TB幅員L.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TB幅員L.Location = New System.Drawing.Point(360, 46)
        Me.TB幅員L.Name = "TB幅員L"
        Me.TB幅員L.Size = New System.Drawing.Size(50, 19)
        Me.TB幅員L.TabIndex = 3
        Me.TB幅員L.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TB幅員R
        '
        Me.TB幅員R.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TB幅員R.Location = New System.Drawing.Point(410, 46)
        Me.TB幅員R.Name = "TB幅員R"
        Me.TB幅員R.Size = New System.Drawing.Size(50, 19)
        Me.TB幅員R.TabIndex = 6
        Me.TB幅員R.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl測点記号
        '
        Me.Lbl測点記号.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl測点記号.Location = New System.Drawing.Point(162, 46)
        Me.Lbl測点記号.Name = "Lbl測点記号"
        Me.Lbl測点記号.Size = New System.Drawing.Size(32, 20)
        Me.Lbl測点記号.TabIndex = 15
        Me.Lbl測点記号.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TB測点
        '
        Me.TB測点.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TB測点.Location = New System.Drawing.Point(194, 46)
        Me.TB測点.Name = "TB測点"
        Me.TB測点.Size = New System.Drawing.Size(50, 19)
        Me.TB測点.TabIndex = 1
        Me.TB測点.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label133T
        '
        Me.Label133T.BackColor = System.Drawing.Color.Green
        Me.Label133T.ForeColor = System.Drawing.Color.White
        Me.Label133T.Location = New System.Drawing.Point(8, 18)
        Me.Label133T.Name = "Label133T"
        Me.Label133T.Size = New System.Drawing.Size(34, 24)
        Me.Label133T.TabIndex = 44
        Me.Label133T.Text = "行"
        Me.Label133T.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label134T
        '
        Me.Label134T.BackColor = System.Drawing.Color.Green
        Me.Label134T.ForeColor = System.Drawing.Color.White
        Me.Label134T.Location = New System.Drawing.Point(162, 18)
        Me.Label134T.Name = "Label134T"
        Me.Label134T.Size = New System.Drawing.Size(84, 24)
        Me.Label134T.TabIndex = 36
        Me.Label134T.Text = "測　  点"
        Me.Label134T.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl平均幅L
        '
        Me.Lbl平均幅L.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl平均幅L.Location = New System.Drawing.Point(114, 74)
        Me.Lbl平均幅L.Name = "Lbl平均幅L"
        Me.Lbl平均幅L.Size = New System.Drawing.Size(8, 14)
        Me.Lbl平均幅L.TabIndex = 12
        Me.Lbl平均幅L.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Lbl平均幅L.Visible = False
        '
        'Label136T
        '
        Me.Label136T.BackColor = System.Drawing.Color.Green
        Me.Label136T.ForeColor = System.Drawing.Color.White
        Me.Label136T.Location = New System.Drawing.Point(246, 18)
        Me.Label136T.Name = "Label136T"
        Me.Label136T.Size = New System.Drawing.Size(62, 24)
        Me.Label136T.TabIndex = 37
        Me.Label136T.Text = "＋距離"
        Me.Label136T.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl単距離
        '
        Me.Lbl単距離.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl単距離.Location = New System.Drawing.Point(310, 46)
        Me.Lbl単距離.Name = "Lbl単距離"
        Me.Lbl単距離.Size = New System.Drawing.Size(50, 19)
        Me.Lbl単距離.TabIndex = 11
        Me.Lbl単距離.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label138T
        '
        Me.Label138T.BackColor = System.Drawing.Color.Green
        Me.Label138T.ForeColor = System.Drawing.Color.White
        Me.Label138T.Location = New System.Drawing.Point(310, 18)
        Me.Label138T.Name = "Label138T"
        Me.Label138T.Size = New System.Drawing.Size(50, 24)
        Me.Label138T.TabIndex = 38
        Me.Label138T.Text = "単距離"
        Me.Label138T.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1M
        '
        Me.Label1M.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1M.Location = New System.Drawing.Point(8, 46)
        Me.Label1M.Name = "Label1M"
        Me.Label1M.Size = New System.Drawing.Size(34, 19)
        Me.Label1M.TabIndex = 10
        Me.Label1M.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label140T
        '
        Me.Label140T.BackColor = System.Drawing.Color.Green
        Me.Label140T.ForeColor = System.Drawing.Color.White
        Me.Label140T.Location = New System.Drawing.Point(362, 18)
        Me.Label140T.Name = "Label140T"
        Me.Label140T.Size = New System.Drawing.Size(48, 24)
        Me.Label140T.TabIndex = 39
        Me.Label140T.Text = "（左）   幅員"
        Me.Label140T.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label124
        '
        Me.Label124.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label124.ForeColor = System.Drawing.Color.White
        Me.Label124.Location = New System.Drawing.Point(80, 18)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(40, 24)
        Me.Label124.TabIndex = 60
        Me.Label124.Text = "Ｘ座標"
        Me.Label124.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TB座標X
        '
        Me.TB座標X.Location = New System.Drawing.Point(78, 46)
        Me.TB座標X.Name = "TB座標X"
        Me.TB座標X.Size = New System.Drawing.Size(42, 19)
        Me.TB座標X.TabIndex = 58
        Me.TB座標X.Text = "300"
        Me.TB座標X.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label125
        '
        Me.Label125.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label125.ForeColor = System.Drawing.Color.White
        Me.Label125.Location = New System.Drawing.Point(122, 18)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(38, 24)
        Me.Label125.TabIndex = 61
        Me.Label125.Text = "Ｙ座標"
        Me.Label125.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TB座標Y
        '
        Me.TB座標Y.Location = New System.Drawing.Point(120, 46)
        Me.TB座標Y.Name = "TB座標Y"
        Me.TB座標Y.Size = New System.Drawing.Size(42, 19)
        Me.TB座標Y.TabIndex = 59
        Me.TB座標Y.Text = "450"
        Me.TB座標Y.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CBoxPage
        '
        Me.CBoxPage.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.CBoxPage.Location = New System.Drawing.Point(46, 46)
        Me.CBoxPage.Name = "CBoxPage"
        Me.CBoxPage.Size = New System.Drawing.Size(38, 20)
        Me.CBoxPage.TabIndex = 141
        Me.CBoxPage.Text = "1"
        '
        'Lbl実平均幅L
        '
        Me.Lbl実平均幅L.BackColor = System.Drawing.SystemColors.Control
        Me.Lbl実平均幅L.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl実平均幅L.ForeColor = System.Drawing.Color.Red
        Me.Lbl実平均幅L.Location = New System.Drawing.Point(138, 74)
        Me.Lbl実平均幅L.Name = "Lbl実平均幅L"
        Me.Lbl実平均幅L.Size = New System.Drawing.Size(8, 14)
        Me.Lbl実平均幅L.TabIndex = 93
        Me.Lbl実平均幅L.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Lbl実平均幅L.Visible = False
        '
        'Lbl実平均幅R
        '
        Me.Lbl実平均幅R.BackColor = System.Drawing.SystemColors.Control
        Me.Lbl実平均幅R.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl実平均幅R.ForeColor = System.Drawing.Color.Red
        Me.Lbl実平均幅R.Location = New System.Drawing.Point(152, 74)
        Me.Lbl実平均幅R.Name = "Lbl実平均幅R"
        Me.Lbl実平均幅R.Size = New System.Drawing.Size(8, 14)
        Me.Lbl実平均幅R.TabIndex = 92
        Me.Lbl実平均幅R.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Lbl実平均幅R.Visible = False
        '
        'Lbl実面積L
        '
        Me.Lbl実面積L.BackColor = System.Drawing.SystemColors.Control
        Me.Lbl実面積L.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl実面積L.ForeColor = System.Drawing.Color.Red
        Me.Lbl実面積L.Location = New System.Drawing.Point(460, 68)
        Me.Lbl実面積L.Name = "Lbl実面積L"
        Me.Lbl実面積L.Size = New System.Drawing.Size(60, 19)
        Me.Lbl実面積L.TabIndex = 91
        Me.Lbl実面積L.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lbl実面積R
        '
        Me.Lbl実面積R.BackColor = System.Drawing.SystemColors.Control
        Me.Lbl実面積R.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl実面積R.ForeColor = System.Drawing.Color.Red
        Me.Lbl実面積R.Location = New System.Drawing.Point(520, 68)
        Me.Lbl実面積R.Name = "Lbl実面積R"
        Me.Lbl実面積R.Size = New System.Drawing.Size(60, 19)
        Me.Lbl実面積R.TabIndex = 90
        Me.Lbl実面積R.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PBoxH3
        '
        Me.PBoxH3.Image = CType(resources.GetObject("PBoxH3.Image"), System.Drawing.Image)
        Me.PBoxH3.Location = New System.Drawing.Point(224, 525)
        Me.PBoxH3.Name = "PBoxH3"
        Me.PBoxH3.Size = New System.Drawing.Size(14, 12)
        Me.PBoxH3.TabIndex = 148
        Me.PBoxH3.TabStop = False
        '
        'PBoxH6
        '
        Me.PBoxH6.Image = CType(resources.GetObject("PBoxH6.Image"), System.Drawing.Image)
        Me.PBoxH6.Location = New System.Drawing.Point(222, 543)
        Me.PBoxH6.Name = "PBoxH6"
        Me.PBoxH6.Size = New System.Drawing.Size(14, 12)
        Me.PBoxH6.TabIndex = 147
        Me.PBoxH6.TabStop = False
        '
        'PBoxH5
        '
        Me.PBoxH5.Image = CType(resources.GetObject("PBoxH5.Image"), System.Drawing.Image)
        Me.PBoxH5.Location = New System.Drawing.Point(202, 543)
        Me.PBoxH5.Name = "PBoxH5"
        Me.PBoxH5.Size = New System.Drawing.Size(16, 12)
        Me.PBoxH5.TabIndex = 146
        Me.PBoxH5.TabStop = False
        '
        'PBoxH4
        '
        Me.PBoxH4.Image = CType(resources.GetObject("PBoxH4.Image"), System.Drawing.Image)
        Me.PBoxH4.Location = New System.Drawing.Point(240, 525)
        Me.PBoxH4.Name = "PBoxH4"
        Me.PBoxH4.Size = New System.Drawing.Size(16, 12)
        Me.PBoxH4.TabIndex = 145
        Me.PBoxH4.TabStop = False
        '
        'Label141T
        '
        Me.Label141T.Location = New System.Drawing.Point(772, 220)
        Me.Label141T.Name = "Label141T"
        Me.Label141T.Size = New System.Drawing.Size(66, 16)
        Me.Label141T.TabIndex = 129
        Me.Label141T.Text = "測 点 種 別"
        '
        'Label142T
        '
        Me.Label142T.Location = New System.Drawing.Point(772, 244)
        Me.Label142T.Name = "Label142T"
        Me.Label142T.Size = New System.Drawing.Size(66, 16)
        Me.Label142T.TabIndex = 128
        Me.Label142T.Text = "測点間距離"
        '
        'ListView3
        '
        Me.ListView3.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader146, Me.ColumnHeader1, Me.ColumnHeader27, Me.ColumnHeader28, Me.ColumnHeader147, Me.ColumnHeader148, Me.ColumnHeader149, Me.ColumnHeader150, Me.ColumnHeader151, Me.ColumnHeader152, Me.ColumnHeader153, Me.ColumnHeader154, Me.ColumnHeader155, Me.ColumnHeader156, Me.ColumnHeader157, Me.ColumnHeader158, Me.ColumnHeader6, Me.ColumnHeader30, Me.ColumnHeader31, Me.ColumnHeader159, Me.ColumnHeader160, Me.ColumnHeader161, Me.ColumnHeader162, Me.ColumnHeader163, Me.ColumnHeader164, Me.ColumnHeader165, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader7, Me.ColumnHeader32})
        Me.ListView3.FullRowSelect = True
        Me.ListView3.GridLines = True
        Me.ListView3.HideSelection = False
        Me.ListView3.Location = New System.Drawing.Point(4, 44)
        Me.ListView3.MultiSelect = False
        Me.ListView3.Name = "ListView3"
        Me.ListView3.Size = New System.Drawing.Size(740, 336)
        Me.ListView3.TabIndex = 121
        Me.ListView3.UseCompatibleStateImageBehavior = False
        Me.ListView3.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader146
        '
        Me.ColumnHeader146.Text = "行"
        Me.ColumnHeader146.Width = 35
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "図番"
        Me.ColumnHeader1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader1.Width = 36
        '
        'ColumnHeader27
        '
        Me.ColumnHeader27.Text = "X座標"
        Me.ColumnHeader27.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader27.Width = 43
        '
        'ColumnHeader28
        '
        Me.ColumnHeader28.Text = "Y座標"
        Me.ColumnHeader28.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader28.Width = 43
        '
        'ColumnHeader147
        '
        Me.ColumnHeader147.Text = "No."
        Me.ColumnHeader147.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader147.Width = 33
        '
        'ColumnHeader148
        '
        Me.ColumnHeader148.Text = ""
        Me.ColumnHeader148.Width = 0
        '
        'ColumnHeader149
        '
        Me.ColumnHeader149.Text = "測点"
        Me.ColumnHeader149.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader149.Width = 48
        '
        'ColumnHeader150
        '
        Me.ColumnHeader150.Text = ""
        Me.ColumnHeader150.Width = 18
        '
        'ColumnHeader151
        '
        Me.ColumnHeader151.Text = "＋距離"
        Me.ColumnHeader151.Width = 50
        '
        'ColumnHeader152
        '
        Me.ColumnHeader152.Text = "単距離"
        Me.ColumnHeader152.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader152.Width = 50
        '
        'ColumnHeader153
        '
        Me.ColumnHeader153.Text = "左幅員"
        Me.ColumnHeader153.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader153.Width = 48
        '
        'ColumnHeader154
        '
        Me.ColumnHeader154.Text = "右幅員"
        Me.ColumnHeader154.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader154.Width = 48
        '
        'ColumnHeader155
        '
        Me.ColumnHeader155.Text = "(左)平均幅員"
        Me.ColumnHeader155.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader155.Width = 0
        '
        'ColumnHeader156
        '
        Me.ColumnHeader156.Text = "(右)平均幅員"
        Me.ColumnHeader156.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader156.Width = 0
        '
        'ColumnHeader157
        '
        Me.ColumnHeader157.Text = "(左)面積"
        Me.ColumnHeader157.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ColumnHeader158
        '
        Me.ColumnHeader158.Text = "(右)面積"
        Me.ColumnHeader158.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "全幅員"
        Me.ColumnHeader6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader6.Width = 50
        '
        'ColumnHeader30
        '
        Me.ColumnHeader30.Text = "中分Ｌ"
        Me.ColumnHeader30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader30.Width = 50
        '
        'ColumnHeader31
        '
        Me.ColumnHeader31.Text = "中分Ｒ"
        Me.ColumnHeader31.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader31.Width = 50
        '
        'ColumnHeader159
        '
        Me.ColumnHeader159.Text = "実測単距離"
        Me.ColumnHeader159.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader159.Width = 50
        '
        'ColumnHeader160
        '
        Me.ColumnHeader160.Text = "実測(左)幅員"
        Me.ColumnHeader160.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader160.Width = 50
        '
        'ColumnHeader161
        '
        Me.ColumnHeader161.Text = "実測(右)幅員"
        Me.ColumnHeader161.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader161.Width = 50
        '
        'ColumnHeader162
        '
        Me.ColumnHeader162.Text = "実測(左)平均幅員"
        Me.ColumnHeader162.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader162.Width = 0
        '
        'ColumnHeader163
        '
        Me.ColumnHeader163.Text = "実測(右)平均幅員"
        Me.ColumnHeader163.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader163.Width = 0
        '
        'ColumnHeader164
        '
        Me.ColumnHeader164.Text = "実測(左)面積"
        Me.ColumnHeader164.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader164.Width = 0
        '
        'ColumnHeader165
        '
        Me.ColumnHeader165.Text = "実測(右)面積"
        Me.ColumnHeader165.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader165.Width = 0
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "差単距離"
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "差左幅員"
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "差右幅員"
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "差全幅員"
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "実測全幅員"
        '
        'ColumnHeader32
        '
        Me.ColumnHeader32.Text = "段替え用"
        Me.ColumnHeader32.Width = 50
        '
        'ComboBox1
        '
        Me.ComboBox1.Location = New System.Drawing.Point(42, 72)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(38, 20)
        Me.ComboBox1.TabIndex = 0
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(0, 2)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(936, 517)
        Me.TabControl1.TabIndex = 143
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.ToolStrip1)
        Me.TabPage1.Controls.Add(Me.GroupBox4)
        Me.TabPage1.Controls.Add(Me.Label19)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.Button2)
        Me.TabPage1.Controls.Add(Me.Lblカウント)
        Me.TabPage1.Controls.Add(Me.Button1)
        Me.TabPage1.Controls.Add(Me.ListView3)
        Me.TabPage1.Controls.Add(Me.Label141T)
        Me.TabPage1.Controls.Add(Me.ComboBox1M)
        Me.TabPage1.Controls.Add(Me.GroupBox71)
        Me.TabPage1.Controls.Add(Me.GroupBox26)
        Me.TabPage1.Controls.Add(Me.Label142T)
        Me.TabPage1.Controls.Add(Me.TB測点間距離)
        Me.TabPage1.Controls.Add(Me.GroupBox25)
        Me.TabPage1.Controls.Add(Me.GroupBox24)
        Me.TabPage1.Controls.Add(Me.PBoxH1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(928, 491)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "設計値の入力"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator18, Me.TB最前へD1, Me.ToolStripSeparator1, Me.TB前へD1, Me.ToolStripSeparator2, Me.TB番号D1, Me.ToolStripSeparator3, Me.TB次へD1, Me.ToolStripSeparator4, Me.TB最終へD1, Me.ToolStripSeparator5, Me.ToolStripLabel1, Me.L図面数D1, Me.ToolStripSeparator6, Me.TB新規追加D1, Me.ToolStripSeparator7, Me.TB１行挿入D1, Me.ToolStripSeparator8, Me.TB１行削除D1, Me.ToolStripSeparator9, Me.TB入力方法D1, Me.ToolStripSeparator10, Me.TB閉じるD1, Me.ToolStripSeparator11})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(928, 41)
        Me.ToolStrip1.TabIndex = 167
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(6, 41)
        '
        'TB最前へD1
        '
        Me.TB最前へD1.AutoSize = False
        Me.TB最前へD1.Image = CType(resources.GetObject("TB最前へD1.Image"), System.Drawing.Image)
        Me.TB最前へD1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TB最前へD1.Name = "TB最前へD1"
        Me.TB最前へD1.Size = New System.Drawing.Size(60, 38)
        Me.TB最前へD1.Text = "最前へ"
        Me.TB最前へD1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.TB最前へD1.ToolTipText = "最前の測点を表示"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 41)
        '
        'TB前へD1
        '
        Me.TB前へD1.AutoSize = False
        Me.TB前へD1.Image = CType(resources.GetObject("TB前へD1.Image"), System.Drawing.Image)
        Me.TB前へD1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TB前へD1.Name = "TB前へD1"
        Me.TB前へD1.Size = New System.Drawing.Size(60, 38)
        Me.TB前へD1.Text = "前へ"
        Me.TB前へD1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.TB前へD1.ToolTipText = "１つ前の測点を表示"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 41)
        '
        'TB番号D1
        '
        Me.TB番号D1.AutoSize = False
        Me.TB番号D1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TB番号D1.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.TB番号D1.Name = "TB番号D1"
        Me.TB番号D1.Size = New System.Drawing.Size(40, 23)
        Me.TB番号D1.Text = "1"
        Me.TB番号D1.TextBoxTextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 41)
        '
        'TB次へD1
        '
        Me.TB次へD1.AutoSize = False
        Me.TB次へD1.Image = CType(resources.GetObject("TB次へD1.Image"), System.Drawing.Image)
        Me.TB次へD1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TB次へD1.Name = "TB次へD1"
        Me.TB次へD1.Size = New System.Drawing.Size(60, 38)
        Me.TB次へD1.Text = "次へ"
        Me.TB次へD1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.TB次へD1.ToolTipText = "次の測点を表示"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 41)
        '
        'TB最終へD1
        '
        Me.TB最終へD1.AutoSize = False
        Me.TB最終へD1.Image = CType(resources.GetObject("TB最終へD1.Image"), System.Drawing.Image)
        Me.TB最終へD1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TB最終へD1.Name = "TB最終へD1"
        Me.TB最終へD1.Size = New System.Drawing.Size(60, 38)
        Me.TB最終へD1.Text = "最終へ"
        Me.TB最終へD1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.TB最終へD1.ToolTipText = "最終の測点を表示"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 41)
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(19, 38)
        Me.ToolStripLabel1.Text = "／"
        '
        'L図面数D1
        '
        Me.L図面数D1.AutoSize = False
        Me.L図面数D1.Name = "L図面数D1"
        Me.L図面数D1.Size = New System.Drawing.Size(40, 23)
        Me.L図面数D1.Text = "1"
        Me.L図面数D1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 41)
        '
        'TB新規追加D1
        '
        Me.TB新規追加D1.AutoSize = False
        Me.TB新規追加D1.Image = CType(resources.GetObject("TB新規追加D1.Image"), System.Drawing.Image)
        Me.TB新規追加D1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TB新規追加D1.Name = "TB新規追加D1"
        Me.TB新規追加D1.Size = New System.Drawing.Size(60, 38)
        Me.TB新規追加D1.Text = "新規追加"
        Me.TB新規追加D1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.TB新規追加D1.ToolTipText = "最終行に新規に１測点を追加"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 41)
        '
        'TB１行挿入D1
        '
        Me.TB１行挿入D1.AutoSize = False
        Me.TB１行挿入D1.Image = CType(resources.GetObject("TB１行挿入D1.Image"), System.Drawing.Image)
        Me.TB１行挿入D1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TB１行挿入D1.Name = "TB１行挿入D1"
        Me.TB１行挿入D1.Size = New System.Drawing.Size(60, 38)
        Me.TB１行挿入D1.Text = "１行挿入"
        Me.TB１行挿入D1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.TB１行挿入D1.ToolTipText = "指定行の１つ前に１測点を挿入"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 41)
        '
        'TB１行削除D1
        '
        Me.TB１行削除D1.AutoSize = False
        Me.TB１行削除D1.Image = CType(resources.GetObject("TB１行削除D1.Image"), System.Drawing.Image)
        Me.TB１行削除D1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TB１行削除D1.Name = "TB１行削除D1"
        Me.TB１行削除D1.Size = New System.Drawing.Size(60, 38)
        Me.TB１行削除D1.Text = "１行削除"
        Me.TB１行削除D1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.TB１行削除D1.ToolTipText = "指定行の測点を削除"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 41)
        '
        'TB入力方法D1
        '
        Me.TB入力方法D1.AutoSize = False
        Me.TB入力方法D1.Image = CType(resources.GetObject("TB入力方法D1.Image"), System.Drawing.Image)
        Me.TB入力方法D1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TB入力方法D1.Name = "TB入力方法D1"
        Me.TB入力方法D1.Size = New System.Drawing.Size(60, 38)
        Me.TB入力方法D1.Text = "入力方法"
        Me.TB入力方法D1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.TB入力方法D1.ToolTipText = "入力方法の説明を表示"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(6, 41)
        '
        'TB閉じるD1
        '
        Me.TB閉じるD1.AutoSize = False
        Me.TB閉じるD1.Image = CType(resources.GetObject("TB閉じるD1.Image"), System.Drawing.Image)
        Me.TB閉じるD1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TB閉じるD1.Name = "TB閉じるD1"
        Me.TB閉じるD1.Size = New System.Drawing.Size(60, 38)
        Me.TB閉じるD1.Text = "閉じる"
        Me.TB閉じるD1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.TB閉じるD1.ToolTipText = "画面を閉じる"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(6, 41)
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label19.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(744, 416)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(184, 12)
        Me.Label19.TabIndex = 140
        Me.Label19.Text = "幅員の小数点桁数は一括変更しません"
        '
        'Lblカウント
        '
        Me.Lblカウント.BackColor = System.Drawing.Color.White
        Me.Lblカウント.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lblカウント.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lblカウント.ForeColor = System.Drawing.Color.Green
        Me.Lblカウント.Location = New System.Drawing.Point(824, 188)
        Me.Lblカウント.Name = "Lblカウント"
        Me.Lblカウント.Size = New System.Drawing.Size(20, 16)
        Me.Lblカウント.TabIndex = 136
        Me.Lblカウント.Text = "0"
        Me.Lblカウント.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PBoxH1
        '
        Me.PBoxH1.BackColor = System.Drawing.Color.White
        Me.PBoxH1.Location = New System.Drawing.Point(748, 44)
        Me.PBoxH1.Name = "PBoxH1"
        Me.PBoxH1.Size = New System.Drawing.Size(180, 144)
        Me.PBoxH1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PBoxH1.TabIndex = 139
        Me.PBoxH1.TabStop = False
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.ToolStrip2)
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TabPage2.Controls.Add(Me.ListView2)
        Me.TabPage2.Controls.Add(Me.GroupBox3)
        Me.TabPage2.Controls.Add(Me.Btn設計実測WL)
        Me.TabPage2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(928, 491)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "実測値の入力"
        '
        'ListView2
        '
        Me.ListView2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader12, Me.ColumnHeader13, Me.ColumnHeader14, Me.ColumnHeader15, Me.ColumnHeader16, Me.ColumnHeader17, Me.ColumnHeader18, Me.ColumnHeader19, Me.ColumnHeader20, Me.ColumnHeader21, Me.ColumnHeader22, Me.ColumnHeader23, Me.ColumnHeader24, Me.ColumnHeader25})
        Me.ListView2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ListView2.FullRowSelect = True
        Me.ListView2.GridLines = True
        Me.ListView2.HideSelection = False
        Me.ListView2.Location = New System.Drawing.Point(0, 44)
        Me.ListView2.MultiSelect = False
        Me.ListView2.Name = "ListView2"
        Me.ListView2.Size = New System.Drawing.Size(772, 356)
        Me.ListView2.TabIndex = 147
        Me.ListView2.UseCompatibleStateImageBehavior = False
        Me.ListView2.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "行"
        Me.ColumnHeader12.Width = 30
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "   測　　　点"
        Me.ColumnHeader13.Width = 100
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "単距離"
        Me.ColumnHeader14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader14.Width = 54
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Text = "実測値"
        Me.ColumnHeader15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader15.Width = 54
        '
        'ColumnHeader16
        '
        Me.ColumnHeader16.Text = "差"
        Me.ColumnHeader16.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader16.Width = 46
        '
        'ColumnHeader17
        '
        Me.ColumnHeader17.Text = "左幅員"
        Me.ColumnHeader17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader17.Width = 54
        '
        'ColumnHeader18
        '
        Me.ColumnHeader18.Text = "実測値"
        Me.ColumnHeader18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader18.Width = 54
        '
        'ColumnHeader19
        '
        Me.ColumnHeader19.Text = "差"
        Me.ColumnHeader19.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader19.Width = 46
        '
        'ColumnHeader20
        '
        Me.ColumnHeader20.Text = "右幅員"
        Me.ColumnHeader20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader20.Width = 54
        '
        'ColumnHeader21
        '
        Me.ColumnHeader21.Text = "実測値"
        Me.ColumnHeader21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader21.Width = 54
        '
        'ColumnHeader22
        '
        Me.ColumnHeader22.Text = "差"
        Me.ColumnHeader22.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader22.Width = 46
        '
        'ColumnHeader23
        '
        Me.ColumnHeader23.Text = "全幅員"
        Me.ColumnHeader23.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader23.Width = 54
        '
        'ColumnHeader24
        '
        Me.ColumnHeader24.Text = "実測値"
        Me.ColumnHeader24.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader24.Width = 54
        '
        'ColumnHeader25
        '
        Me.ColumnHeader25.Text = "差"
        Me.ColumnHeader25.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader25.Width = 46
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.BtnK削除)
        Me.TabPage3.Controls.Add(Me.BtnK新規)
        Me.TabPage3.Controls.Add(Me.GroupBox5)
        Me.TabPage3.Controls.Add(Me.BtnK挿入)
        Me.TabPage3.Controls.Add(Me.GroupBox6)
        Me.TabPage3.Controls.Add(Me.LVM控除)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(928, 491)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "控除面積の入力"
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupBox5.Controls.Add(Me.Label20)
        Me.GroupBox5.Controls.Add(Me.TextBoxK6)
        Me.GroupBox5.Controls.Add(Me.Label22)
        Me.GroupBox5.Controls.Add(Me.TextBoxK5)
        Me.GroupBox5.Location = New System.Drawing.Point(608, 256)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(114, 64)
        Me.GroupBox5.TabIndex = 84
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "表示位置"
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(6, 20)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(40, 16)
        Me.Label20.TabIndex = 15
        Me.Label20.Text = "Ｘ座標"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBoxK6
        '
        Me.TextBoxK6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TextBoxK6.Location = New System.Drawing.Point(48, 40)
        Me.TextBoxK6.Name = "TextBoxK6"
        Me.TextBoxK6.Size = New System.Drawing.Size(56, 19)
        Me.TextBoxK6.TabIndex = 13
        Me.TextBoxK6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(6, 42)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(40, 16)
        Me.Label22.TabIndex = 16
        Me.Label22.Text = "Ｙ座標"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBoxK5
        '
        Me.TextBoxK5.Location = New System.Drawing.Point(48, 18)
        Me.TextBoxK5.Name = "TextBoxK5"
        Me.TextBoxK5.Size = New System.Drawing.Size(56, 19)
        Me.TextBoxK5.TabIndex = 14
        Me.TextBoxK5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label23)
        Me.GroupBox6.Controls.Add(Me.Label24)
        Me.GroupBox6.Controls.Add(Me.Label25)
        Me.GroupBox6.Controls.Add(Me.Label26)
        Me.GroupBox6.Controls.Add(Me.Label27)
        Me.GroupBox6.Controls.Add(Me.Label29)
        Me.GroupBox6.Controls.Add(Me.LabelK2)
        Me.GroupBox6.Controls.Add(Me.LabelK1)
        Me.GroupBox6.Controls.Add(Me.TextBoxK4)
        Me.GroupBox6.Controls.Add(Me.TextBoxK3)
        Me.GroupBox6.Controls.Add(Me.TextBoxK2)
        Me.GroupBox6.Controls.Add(Me.TextBoxK1)
        Me.GroupBox6.Location = New System.Drawing.Point(120, 400)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(472, 72)
        Me.GroupBox6.TabIndex = 79
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "控除明細"
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Blue
        Me.Label23.ForeColor = System.Drawing.Color.White
        Me.Label23.Location = New System.Drawing.Point(382, 18)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(80, 20)
        Me.Label23.TabIndex = 12
        Me.Label23.Text = "控除面積"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.Blue
        Me.Label24.ForeColor = System.Drawing.Color.White
        Me.Label24.Location = New System.Drawing.Point(322, 18)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(58, 20)
        Me.Label24.TabIndex = 11
        Me.Label24.Text = "単位面積"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Blue
        Me.Label25.ForeColor = System.Drawing.Color.White
        Me.Label25.Location = New System.Drawing.Point(260, 18)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(60, 20)
        Me.Label25.TabIndex = 10
        Me.Label25.Text = "控除数量"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.Blue
        Me.Label26.ForeColor = System.Drawing.Color.White
        Me.Label26.Location = New System.Drawing.Point(82, 18)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(176, 20)
        Me.Label26.TabIndex = 9
        Me.Label26.Text = "控除の名称"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.Blue
        Me.Label27.ForeColor = System.Drawing.Color.White
        Me.Label27.Location = New System.Drawing.Point(42, 18)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(38, 20)
        Me.Label27.TabIndex = 8
        Me.Label27.Text = "Ｎo．"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.Blue
        Me.Label29.ForeColor = System.Drawing.Color.White
        Me.Label29.Location = New System.Drawing.Point(6, 18)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(34, 20)
        Me.Label29.TabIndex = 7
        Me.Label29.Text = "行番"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelK2
        '
        Me.LabelK2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelK2.Location = New System.Drawing.Point(382, 42)
        Me.LabelK2.Name = "LabelK2"
        Me.LabelK2.Size = New System.Drawing.Size(80, 20)
        Me.LabelK2.TabIndex = 6
        Me.LabelK2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelK1
        '
        Me.LabelK1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelK1.Location = New System.Drawing.Point(4, 42)
        Me.LabelK1.Name = "LabelK1"
        Me.LabelK1.Size = New System.Drawing.Size(36, 20)
        Me.LabelK1.TabIndex = 5
        Me.LabelK1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBoxK4
        '
        Me.TextBoxK4.Location = New System.Drawing.Point(320, 42)
        Me.TextBoxK4.Name = "TextBoxK4"
        Me.TextBoxK4.Size = New System.Drawing.Size(62, 19)
        Me.TextBoxK4.TabIndex = 4
        Me.TextBoxK4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxK3
        '
        Me.TextBoxK3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TextBoxK3.Location = New System.Drawing.Point(258, 42)
        Me.TextBoxK3.Name = "TextBoxK3"
        Me.TextBoxK3.Size = New System.Drawing.Size(62, 19)
        Me.TextBoxK3.TabIndex = 3
        Me.TextBoxK3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxK2
        '
        Me.TextBoxK2.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBoxK2.Location = New System.Drawing.Point(80, 42)
        Me.TextBoxK2.Name = "TextBoxK2"
        Me.TextBoxK2.Size = New System.Drawing.Size(178, 19)
        Me.TextBoxK2.TabIndex = 2
        '
        'TextBoxK1
        '
        Me.TextBoxK1.Location = New System.Drawing.Point(40, 42)
        Me.TextBoxK1.Name = "TextBoxK1"
        Me.TextBoxK1.Size = New System.Drawing.Size(40, 19)
        Me.TextBoxK1.TabIndex = 1
        Me.TextBoxK1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LVM控除
        '
        Me.LVM控除.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader10, Me.ColumnHeader11, Me.ColumnHeader26, Me.ColumnHeader29})
        Me.LVM控除.FullRowSelect = True
        Me.LVM控除.GridLines = True
        Me.LVM控除.HideSelection = False
        Me.LVM控除.Location = New System.Drawing.Point(120, 16)
        Me.LVM控除.MultiSelect = False
        Me.LVM控除.Name = "LVM控除"
        Me.LVM控除.Size = New System.Drawing.Size(472, 376)
        Me.LVM控除.TabIndex = 78
        Me.LVM控除.UseCompatibleStateImageBehavior = False
        Me.LVM控除.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "行番"
        Me.ColumnHeader8.Width = 40
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "Ｎo．"
        Me.ColumnHeader9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader9.Width = 40
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "控　　除　　名"
        Me.ColumnHeader10.Width = 180
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "数　　　量"
        Me.ColumnHeader11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ColumnHeader26
        '
        Me.ColumnHeader26.Text = "単位面積"
        Me.ColumnHeader26.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ColumnHeader29
        '
        Me.ColumnHeader29.Text = "面　　　　　積"
        Me.ColumnHeader29.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader29.Width = 80
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "")
        Me.ImageList1.Images.SetKeyName(1, "")
        Me.ImageList1.Images.SetKeyName(2, "")
        Me.ImageList1.Images.SetKeyName(3, "")
        Me.ImageList1.Images.SetKeyName(4, "")
        Me.ImageList1.Images.SetKeyName(5, "")
        Me.ImageList1.Images.SetKeyName(6, "")
        Me.ImageList1.Images.SetKeyName(7, "")
        Me.ImageList1.Images.SetKeyName(8, "")
        '
        'PBoxH7
        '
        Me.PBoxH7.Image = CType(resources.GetObject("PBoxH7.Image"), System.Drawing.Image)
        Me.PBoxH7.Location = New System.Drawing.Point(242, 543)
        Me.PBoxH7.Name = "PBoxH7"
        Me.PBoxH7.Size = New System.Drawing.Size(14, 12)
        Me.PBoxH7.TabIndex = 149
        Me.PBoxH7.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.Location = New System.Drawing.Point(594, 530)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(336, 24)
        Me.Label3.TabIndex = 151
        Me.Label3.Text = "個々のデータ入力後は【Enter】キーで確定（カーソル移動）して下さい。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "（【Tab】キーは不可）"
        '
        'frmデータ入力
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(936, 574)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Btn自動段替)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Btn閉じる)
        Me.Controls.Add(Me.Btn決定WL)
        Me.Controls.Add(Me.PBoxH2)
        Me.Controls.Add(Me.PBoxH3)
        Me.Controls.Add(Me.PBoxH4)
        Me.Controls.Add(Me.PBoxH5)
        Me.Controls.Add(Me.PBoxH7)
        Me.Controls.Add(Me.PBoxH6)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmデータ入力"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "データ入力"
        Me.GroupBox26.ResumeLayout(False)
        Me.GroupBox26.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        CType(Me.PBoxH2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox71.ResumeLayout(False)
        Me.GroupBox25.ResumeLayout(False)
        Me.GroupBox25.PerformLayout()
        Me.GroupBox24.ResumeLayout(False)
        Me.GroupBox24.PerformLayout()
        CType(Me.PBoxH3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PBoxH6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PBoxH5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PBoxH4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.PBoxH1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        CType(Me.PBoxH7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class

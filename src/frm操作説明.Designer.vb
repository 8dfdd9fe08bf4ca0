<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm操作説明
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm操作説明))
        Me.BtnOK = New System.Windows.Forms.Button
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.Labelタイトル = New System.Windows.Forms.Label
        Me.LblMカウント = New System.Windows.Forms.TextBox
        Me.ButtonM2 = New System.Windows.Forms.Button
        Me.ButtonM1 = New System.Windows.Forms.Button
        Me.GroupBoxM1 = New System.Windows.Forms.GroupBox
        Me.PictureBoxM13 = New System.Windows.Forms.PictureBox
        Me.PictureBoxM12 = New System.Windows.Forms.PictureBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.PictureBoxM1 = New System.Windows.Forms.PictureBox
        Me.PictureBoxM8 = New System.Windows.Forms.PictureBox
        Me.PictureBoxM2 = New System.Windows.Forms.PictureBox
        Me.PictureBoxM3 = New System.Windows.Forms.PictureBox
        Me.PictureBoxM4 = New System.Windows.Forms.PictureBox
        Me.PictureBoxM5 = New System.Windows.Forms.PictureBox
        Me.PictureBoxM6 = New System.Windows.Forms.PictureBox
        Me.PictureBoxM7 = New System.Windows.Forms.PictureBox
        Me.PictureBoxM9 = New System.Windows.Forms.PictureBox
        Me.PictureBoxM10 = New System.Windows.Forms.PictureBox
        Me.PictureBoxM11 = New System.Windows.Forms.PictureBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.GroupBoxM1.SuspendLayout()
        CType(Me.PictureBoxM13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxM12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxM1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxM8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxM2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxM3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxM4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxM5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxM6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxM7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxM9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxM10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxM11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnOK
        '
        Me.BtnOK.BackColor = System.Drawing.SystemColors.Control
        Me.BtnOK.Location = New System.Drawing.Point(207, 514)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(52, 24)
        Me.BtnOK.TabIndex = 22
        Me.BtnOK.Text = "ＯＫ"
        Me.BtnOK.UseVisualStyleBackColor = False
        '
        'CheckBox1
        '
        Me.CheckBox1.BackColor = System.Drawing.Color.White
        Me.CheckBox1.Location = New System.Drawing.Point(39, 522)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(164, 16)
        Me.CheckBox1.TabIndex = 21
        Me.CheckBox1.Text = "今後この画面を表示しない"
        Me.CheckBox1.UseVisualStyleBackColor = False
        '
        'Labelタイトル
        '
        Me.Labelタイトル.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Labelタイトル.ForeColor = System.Drawing.Color.Green
        Me.Labelタイトル.Location = New System.Drawing.Point(176, 4)
        Me.Labelタイトル.Name = "Labelタイトル"
        Me.Labelタイトル.Size = New System.Drawing.Size(428, 20)
        Me.Labelタイトル.TabIndex = 29
        Me.Labelタイトル.Text = "タイトル"
        Me.Labelタイトル.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblMカウント
        '
        Me.LblMカウント.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblMカウント.ForeColor = System.Drawing.Color.Green
        Me.LblMカウント.Location = New System.Drawing.Point(372, 450)
        Me.LblMカウント.Name = "LblMカウント"
        Me.LblMカウント.Size = New System.Drawing.Size(28, 23)
        Me.LblMカウント.TabIndex = 28
        Me.LblMカウント.Text = "0"
        Me.LblMカウント.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonM2
        '
        Me.ButtonM2.Image = CType(resources.GetObject("ButtonM2.Image"), System.Drawing.Image)
        Me.ButtonM2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonM2.Location = New System.Drawing.Point(318, 450)
        Me.ButtonM2.Name = "ButtonM2"
        Me.ButtonM2.Size = New System.Drawing.Size(52, 24)
        Me.ButtonM2.TabIndex = 27
        Me.ButtonM2.Text = "戻る"
        Me.ButtonM2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ButtonM1
        '
        Me.ButtonM1.Image = CType(resources.GetObject("ButtonM1.Image"), System.Drawing.Image)
        Me.ButtonM1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ButtonM1.Location = New System.Drawing.Point(404, 450)
        Me.ButtonM1.Name = "ButtonM1"
        Me.ButtonM1.Size = New System.Drawing.Size(52, 24)
        Me.ButtonM1.TabIndex = 26
        Me.ButtonM1.Text = "進む"
        Me.ButtonM1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBoxM1
        '
        Me.GroupBoxM1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupBoxM1.Controls.Add(Me.PictureBoxM13)
        Me.GroupBoxM1.Controls.Add(Me.PictureBoxM12)
        Me.GroupBoxM1.Controls.Add(Me.Label6)
        Me.GroupBoxM1.Controls.Add(Me.Label5)
        Me.GroupBoxM1.Controls.Add(Me.PictureBoxM1)
        Me.GroupBoxM1.Controls.Add(Me.PictureBoxM8)
        Me.GroupBoxM1.Controls.Add(Me.PictureBoxM2)
        Me.GroupBoxM1.Controls.Add(Me.PictureBoxM3)
        Me.GroupBoxM1.Controls.Add(Me.PictureBoxM4)
        Me.GroupBoxM1.Controls.Add(Me.PictureBoxM5)
        Me.GroupBoxM1.Controls.Add(Me.PictureBoxM6)
        Me.GroupBoxM1.Controls.Add(Me.PictureBoxM7)
        Me.GroupBoxM1.Controls.Add(Me.PictureBoxM9)
        Me.GroupBoxM1.Controls.Add(Me.PictureBoxM10)
        Me.GroupBoxM1.Controls.Add(Me.PictureBoxM11)
        Me.GroupBoxM1.Controls.Add(Me.Label13)
        Me.GroupBoxM1.Controls.Add(Me.Label12)
        Me.GroupBoxM1.Controls.Add(Me.Label11)
        Me.GroupBoxM1.Controls.Add(Me.Label18)
        Me.GroupBoxM1.Controls.Add(Me.Label9)
        Me.GroupBoxM1.Controls.Add(Me.Label8)
        Me.GroupBoxM1.Controls.Add(Me.Label7)
        Me.GroupBoxM1.Controls.Add(Me.Label4)
        Me.GroupBoxM1.Controls.Add(Me.Label3)
        Me.GroupBoxM1.Controls.Add(Me.Label2)
        Me.GroupBoxM1.Controls.Add(Me.Label10)
        Me.GroupBoxM1.Controls.Add(Me.Label26)
        Me.GroupBoxM1.Controls.Add(Me.Label27)
        Me.GroupBoxM1.Controls.Add(Me.Label1)
        Me.GroupBoxM1.Location = New System.Drawing.Point(72, 32)
        Me.GroupBoxM1.Name = "GroupBoxM1"
        Me.GroupBoxM1.Size = New System.Drawing.Size(658, 400)
        Me.GroupBoxM1.TabIndex = 21
        Me.GroupBoxM1.TabStop = False
        '
        'PictureBoxM13
        '
        Me.PictureBoxM13.Image = CType(resources.GetObject("PictureBoxM13.Image"), System.Drawing.Image)
        Me.PictureBoxM13.Location = New System.Drawing.Point(588, 330)
        Me.PictureBoxM13.Name = "PictureBoxM13"
        Me.PictureBoxM13.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxM13.TabIndex = 47
        Me.PictureBoxM13.TabStop = False
        '
        'PictureBoxM12
        '
        Me.PictureBoxM12.Image = CType(resources.GetObject("PictureBoxM12.Image"), System.Drawing.Image)
        Me.PictureBoxM12.Location = New System.Drawing.Point(566, 310)
        Me.PictureBoxM12.Name = "PictureBoxM12"
        Me.PictureBoxM12.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxM12.TabIndex = 46
        Me.PictureBoxM12.TabStop = False
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.White
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(170, 190)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(270, 18)
        Me.Label6.TabIndex = 45
        Me.Label6.Text = "６．図面を複数枚に表示する"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.White
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(150, 170)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(270, 18)
        Me.Label5.TabIndex = 44
        Me.Label5.Text = "５．展開図をＸ・Ｙ座標で段変えする"
        '
        'PictureBoxM1
        '
        Me.PictureBoxM1.Image = CType(resources.GetObject("PictureBoxM1.Image"), System.Drawing.Image)
        Me.PictureBoxM1.Location = New System.Drawing.Point(350, 90)
        Me.PictureBoxM1.Name = "PictureBoxM1"
        Me.PictureBoxM1.Size = New System.Drawing.Size(18, 16)
        Me.PictureBoxM1.TabIndex = 43
        Me.PictureBoxM1.TabStop = False
        '
        'PictureBoxM8
        '
        Me.PictureBoxM8.Image = CType(resources.GetObject("PictureBoxM8.Image"), System.Drawing.Image)
        Me.PictureBoxM8.Location = New System.Drawing.Point(484, 230)
        Me.PictureBoxM8.Name = "PictureBoxM8"
        Me.PictureBoxM8.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxM8.TabIndex = 33
        Me.PictureBoxM8.TabStop = False
        '
        'PictureBoxM2
        '
        Me.PictureBoxM2.Image = CType(resources.GetObject("PictureBoxM2.Image"), System.Drawing.Image)
        Me.PictureBoxM2.Location = New System.Drawing.Point(366, 110)
        Me.PictureBoxM2.Name = "PictureBoxM2"
        Me.PictureBoxM2.Size = New System.Drawing.Size(18, 16)
        Me.PictureBoxM2.TabIndex = 34
        Me.PictureBoxM2.TabStop = False
        '
        'PictureBoxM3
        '
        Me.PictureBoxM3.Image = CType(resources.GetObject("PictureBoxM3.Image"), System.Drawing.Image)
        Me.PictureBoxM3.Location = New System.Drawing.Point(388, 130)
        Me.PictureBoxM3.Name = "PictureBoxM3"
        Me.PictureBoxM3.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxM3.TabIndex = 35
        Me.PictureBoxM3.TabStop = False
        '
        'PictureBoxM4
        '
        Me.PictureBoxM4.Image = CType(resources.GetObject("PictureBoxM4.Image"), System.Drawing.Image)
        Me.PictureBoxM4.Location = New System.Drawing.Point(404, 150)
        Me.PictureBoxM4.Name = "PictureBoxM4"
        Me.PictureBoxM4.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxM4.TabIndex = 38
        Me.PictureBoxM4.TabStop = False
        '
        'PictureBoxM5
        '
        Me.PictureBoxM5.Image = CType(resources.GetObject("PictureBoxM5.Image"), System.Drawing.Image)
        Me.PictureBoxM5.Location = New System.Drawing.Point(424, 168)
        Me.PictureBoxM5.Name = "PictureBoxM5"
        Me.PictureBoxM5.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxM5.TabIndex = 36
        Me.PictureBoxM5.TabStop = False
        '
        'PictureBoxM6
        '
        Me.PictureBoxM6.Image = CType(resources.GetObject("PictureBoxM6.Image"), System.Drawing.Image)
        Me.PictureBoxM6.Location = New System.Drawing.Point(446, 190)
        Me.PictureBoxM6.Name = "PictureBoxM6"
        Me.PictureBoxM6.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxM6.TabIndex = 37
        Me.PictureBoxM6.TabStop = False
        '
        'PictureBoxM7
        '
        Me.PictureBoxM7.Image = CType(resources.GetObject("PictureBoxM7.Image"), System.Drawing.Image)
        Me.PictureBoxM7.Location = New System.Drawing.Point(466, 210)
        Me.PictureBoxM7.Name = "PictureBoxM7"
        Me.PictureBoxM7.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxM7.TabIndex = 39
        Me.PictureBoxM7.TabStop = False
        '
        'PictureBoxM9
        '
        Me.PictureBoxM9.Image = CType(resources.GetObject("PictureBoxM9.Image"), System.Drawing.Image)
        Me.PictureBoxM9.Location = New System.Drawing.Point(506, 250)
        Me.PictureBoxM9.Name = "PictureBoxM9"
        Me.PictureBoxM9.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxM9.TabIndex = 40
        Me.PictureBoxM9.TabStop = False
        '
        'PictureBoxM10
        '
        Me.PictureBoxM10.Image = CType(resources.GetObject("PictureBoxM10.Image"), System.Drawing.Image)
        Me.PictureBoxM10.Location = New System.Drawing.Point(524, 270)
        Me.PictureBoxM10.Name = "PictureBoxM10"
        Me.PictureBoxM10.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxM10.TabIndex = 41
        Me.PictureBoxM10.TabStop = False
        '
        'PictureBoxM11
        '
        Me.PictureBoxM11.Image = CType(resources.GetObject("PictureBoxM11.Image"), System.Drawing.Image)
        Me.PictureBoxM11.Location = New System.Drawing.Point(542, 292)
        Me.PictureBoxM11.Name = "PictureBoxM11"
        Me.PictureBoxM11.Size = New System.Drawing.Size(18, 14)
        Me.PictureBoxM11.TabIndex = 42
        Me.PictureBoxM11.TabStop = False
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.White
        Me.Label13.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.Location = New System.Drawing.Point(310, 330)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(270, 18)
        Me.Label13.TabIndex = 13
        Me.Label13.Text = "１３．数量表を表示する"
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.White
        Me.Label12.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.Location = New System.Drawing.Point(290, 310)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(270, 18)
        Me.Label12.TabIndex = 12
        Me.Label12.Text = "１２．印刷する"
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.White
        Me.Label11.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(270, 290)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(270, 18)
        Me.Label11.TabIndex = 11
        Me.Label11.Text = "１１．ＨＯ_ＣＡＤpaoで表示・保存する"
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(128, 362)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(394, 24)
        Me.Label18.TabIndex = 10
        Me.Label18.Text = "下の[進む→]ボタンを押してください。説明が表示されます。"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.White
        Me.Label9.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(230, 250)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(270, 18)
        Me.Label9.TabIndex = 9
        Me.Label9.Text = "９．作図の詳細設定をする"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.White
        Me.Label8.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(210, 230)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(270, 18)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "８．展開図（等倍）を表示する"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.White
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(190, 210)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(270, 18)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "７．展開図（縮小）を表示する"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(130, 150)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(270, 18)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "４．データ入力画面の説明"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(110, 130)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(270, 18)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "３．データを入力する"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(90, 110)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(270, 18)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "２．データ入力画面を表示する"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.White
        Me.Label10.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.Location = New System.Drawing.Point(250, 270)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(270, 18)
        Me.Label10.TabIndex = 3
        Me.Label10.Text = "１０．斜線を反転する"
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label26.Location = New System.Drawing.Point(272, 34)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(288, 36)
        Me.Label26.TabIndex = 2
        Me.Label26.Text = "データ入力～印刷迄の簡単説明をします。詳細はヘルプファイルをご覧下さい。"
        '
        'Label27
        '
        Me.Label27.Font = New System.Drawing.Font("ＭＳ 明朝", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Blue
        Me.Label27.Location = New System.Drawing.Point(50, 42)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(204, 28)
        Me.Label27.TabIndex = 1
        Me.Label27.Text = "操作説明（基礎編）"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(70, 90)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(270, 18)
        Me.Label1.TabIndex = 30
        Me.Label1.Text = "１．新規ファイルを開く（図面サイズ選択）"
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Location = New System.Drawing.Point(4, 26)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(780, 418)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 25
        Me.PictureBox1.TabStop = False
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.ItemSize = New System.Drawing.Size(60, 17)
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(793, 508)
        Me.TabControl1.TabIndex = 33
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Labelタイトル)
        Me.TabPage2.Controls.Add(Me.LblMカウント)
        Me.TabPage2.Controls.Add(Me.ButtonM2)
        Me.TabPage2.Controls.Add(Me.ButtonM1)
        Me.TabPage2.Controls.Add(Me.GroupBoxM1)
        Me.TabPage2.Controls.Add(Me.PictureBox1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 21)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(785, 483)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "操作説明"
        '
        'frm操作説明
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.BackColor = System.Drawing.Color.Lavender
        Me.ClientSize = New System.Drawing.Size(793, 550)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.BtnOK)
        Me.Controls.Add(Me.CheckBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm操作説明"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm操作説明"
        Me.GroupBoxM1.ResumeLayout(False)
        CType(Me.PictureBoxM13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxM12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxM1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxM8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxM2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxM3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxM4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxM5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxM6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxM7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxM9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxM10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxM11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BtnOK As System.Windows.Forms.Button
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents LblMカウント As System.Windows.Forms.TextBox
    Friend WithEvents ButtonM2 As System.Windows.Forms.Button
    Friend WithEvents ButtonM1 As System.Windows.Forms.Button
    Friend WithEvents GroupBoxM1 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBoxM8 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxM2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxM3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxM4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxM5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxM6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxM7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxM9 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxM10 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxM11 As System.Windows.Forms.PictureBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Labelタイトル As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBoxM1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents PictureBoxM12 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxM13 As System.Windows.Forms.PictureBox
End Class

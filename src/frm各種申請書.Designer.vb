Partial Class frm各種申請書
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.Label題２ = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label新規件名 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TB新規名前 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TB新規アドレス = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label平成 = New System.Windows.Forms.Label()
        Me.TB新規年 = New System.Windows.Forms.TextBox()
        Me.Label年 = New System.Windows.Forms.Label()
        Me.TB新規月 = New System.Windows.Forms.TextBox()
        Me.Label月 = New System.Windows.Forms.Label()
        Me.TB新規日 = New System.Windows.Forms.TextBox()
        Me.Label日 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TB新規電話 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TB新規ＦＡＸ = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TB新規住所 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TB新規法人名 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TB新規仮パスワード = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TB新規要望 = New System.Windows.Forms.TextBox()
        Me.Btn新規送信 = New System.Windows.Forms.Button()
        Me.Btn新規リセット = New System.Windows.Forms.Button()
        Me.Label題３ = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label更新件名 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.TB更新名前 = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TB更新アドレス = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TB更新年 = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TB更新月 = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TB更新日 = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TB更新電話 = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TB更新ＦＡＸ = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TB更新住所 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TB更新法人名 = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.TB更新本パスワード旧 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TB更新仮パスワード新 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TB更新要望 = New System.Windows.Forms.TextBox()
        Me.Btn更新送信 = New System.Windows.Forms.Button()
        Me.Btn更新リセット = New System.Windows.Forms.Button()
        Me.Label題４ = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Labelアップ件名 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.TBアップ名前 = New System.Windows.Forms.TextBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.TBアップアドレス = New System.Windows.Forms.TextBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.TBアップ年 = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.TBアップ月 = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.TBアップ日 = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.TBアップ電話 = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.TBアップＦＡＸ = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.TBアップ住所 = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.TBアップ法人名 = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.TBアップ本パスワード旧 = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.TBアップ仮パスワード新 = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.TBアップ要望 = New System.Windows.Forms.TextBox()
        Me.Btnアップ送信 = New System.Windows.Forms.Button()
        Me.Btnアップリセット = New System.Windows.Forms.Button()
        Me.Label題5 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label再発行件名 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.TB再発行名前 = New System.Windows.Forms.TextBox()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.TB再発行アドレス = New System.Windows.Forms.TextBox()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.TB再発行年 = New System.Windows.Forms.TextBox()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.TB再発行月 = New System.Windows.Forms.TextBox()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.TB再発行日 = New System.Windows.Forms.TextBox()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.TB再発行電話 = New System.Windows.Forms.TextBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.TB再発行ＦＡＸ = New System.Windows.Forms.TextBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.TB再発行住所 = New System.Windows.Forms.TextBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.TB再発行法人名 = New System.Windows.Forms.TextBox()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.TB再発行本パスワード旧 = New System.Windows.Forms.TextBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.TB再発行仮パスワード新 = New System.Windows.Forms.TextBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.TB再発行要望 = New System.Windows.Forms.TextBox()
        Me.Btn再発行送信 = New System.Windows.Forms.Button()
        Me.Btn再発行リセット = New System.Windows.Forms.Button()
        Me.Label題6 = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Label登録件名 = New System.Windows.Forms.Label()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.TB登録名前 = New System.Windows.Forms.TextBox()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.TB登録アドレス = New System.Windows.Forms.TextBox()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.TB登録住所 = New System.Windows.Forms.TextBox()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.TB登録電話 = New System.Windows.Forms.TextBox()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.TB登録法人名 = New System.Windows.Forms.TextBox()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.TB登録本パスワード = New System.Windows.Forms.TextBox()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.TB登録要望 = New System.Windows.Forms.TextBox()
        Me.Btn登録送信 = New System.Windows.Forms.Button()
        Me.Btn登録リセット = New System.Windows.Forms.Button()
        Me.Label題7 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Label要望件名 = New System.Windows.Forms.Label()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.TB要望名前 = New System.Windows.Forms.TextBox()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.TB要望アドレス = New System.Windows.Forms.TextBox()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.TB要望意見 = New System.Windows.Forms.TextBox()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.TB要望要望 = New System.Windows.Forms.TextBox()
        Me.Btn要望送信 = New System.Windows.Forms.Button()
        Me.Btn要望リセット = New System.Windows.Forms.Button()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(540, 480)
        Me.TabControl1.TabIndex = 0
        '
        'Label題２
        '
        Me.Label題２.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label題２.ForeColor = System.Drawing.Color.Blue
        Me.Label題２.Location = New System.Drawing.Point(20, 12)
        Me.Label題２.Name = "Label題２"
        Me.Label題２.Size = New System.Drawing.Size(480, 20)
        Me.Label題２.TabIndex = 0
        Me.Label題２.Text = "ソフト購入申込書"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(20, 44)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(110, 16)
        Me.Label10.TabIndex = 1
        Me.Label10.Text = "件名"
        '
        'Label新規件名
        '
        Me.Label新規件名.Location = New System.Drawing.Point(140, 44)
        Me.Label新規件名.Name = "Label新規件名"
        Me.Label新規件名.Size = New System.Drawing.Size(370, 16)
        Me.Label新規件名.TabIndex = 2
        Me.Label新規件名.Text = "ＨＳ面積・展開図２　ソフト購入申込書"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(20, 75)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(110, 16)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "お名前"
        '
        'TB新規名前
        '
        Me.TB新規名前.Location = New System.Drawing.Point(140, 72)
        Me.TB新規名前.Name = "TB新規名前"
        Me.TB新規名前.Size = New System.Drawing.Size(200, 19)
        Me.TB新規名前.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(20, 101)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(110, 16)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "メールアドレス"
        '
        'TB新規アドレス
        '
        Me.TB新規アドレス.Location = New System.Drawing.Point(140, 98)
        Me.TB新規アドレス.Name = "TB新規アドレス"
        Me.TB新規アドレス.Size = New System.Drawing.Size(250, 19)
        Me.TB新規アドレス.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(20, 127)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(110, 16)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "送金予定日"
        '
        'Label平成
        '
        Me.Label平成.Location = New System.Drawing.Point(140, 127)
        Me.Label平成.Name = "Label平成"
        Me.Label平成.Size = New System.Drawing.Size(32, 16)
        Me.Label平成.TabIndex = 8
        Me.Label平成.Text = "平成"
        '
        'TB新規年
        '
        Me.TB新規年.Location = New System.Drawing.Point(174, 124)
        Me.TB新規年.Name = "TB新規年"
        Me.TB新規年.Size = New System.Drawing.Size(32, 19)
        Me.TB新規年.TabIndex = 9
        '
        'Label年
        '
        Me.Label年.Location = New System.Drawing.Point(208, 127)
        Me.Label年.Name = "Label年"
        Me.Label年.Size = New System.Drawing.Size(18, 16)
        Me.Label年.TabIndex = 10
        Me.Label年.Text = "年"
        '
        'TB新規月
        '
        Me.TB新規月.Location = New System.Drawing.Point(228, 124)
        Me.TB新規月.Name = "TB新規月"
        Me.TB新規月.Size = New System.Drawing.Size(26, 19)
        Me.TB新規月.TabIndex = 11
        '
        'Label月
        '
        Me.Label月.Location = New System.Drawing.Point(256, 127)
        Me.Label月.Name = "Label月"
        Me.Label月.Size = New System.Drawing.Size(18, 16)
        Me.Label月.TabIndex = 12
        Me.Label月.Text = "月"
        '
        'TB新規日
        '
        Me.TB新規日.Location = New System.Drawing.Point(276, 124)
        Me.TB新規日.Name = "TB新規日"
        Me.TB新規日.Size = New System.Drawing.Size(26, 19)
        Me.TB新規日.TabIndex = 13
        '
        'Label日
        '
        Me.Label日.Location = New System.Drawing.Point(304, 127)
        Me.Label日.Name = "Label日"
        Me.Label日.Size = New System.Drawing.Size(18, 16)
        Me.Label日.TabIndex = 14
        Me.Label日.Text = "日"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(20, 153)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(110, 16)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "電話番号"
        '
        'TB新規電話
        '
        Me.TB新規電話.Location = New System.Drawing.Point(140, 150)
        Me.TB新規電話.Name = "TB新規電話"
        Me.TB新規電話.Size = New System.Drawing.Size(160, 19)
        Me.TB新規電話.TabIndex = 16
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(20, 179)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(110, 16)
        Me.Label5.TabIndex = 17
        Me.Label5.Text = "ＦＡＸ番号"
        '
        'TB新規ＦＡＸ
        '
        Me.TB新規ＦＡＸ.Location = New System.Drawing.Point(140, 176)
        Me.TB新規ＦＡＸ.Name = "TB新規ＦＡＸ"
        Me.TB新規ＦＡＸ.Size = New System.Drawing.Size(160, 19)
        Me.TB新規ＦＡＸ.TabIndex = 18
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(20, 205)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(110, 16)
        Me.Label6.TabIndex = 19
        Me.Label6.Text = "住所"
        '
        'TB新規住所
        '
        Me.TB新規住所.Location = New System.Drawing.Point(140, 202)
        Me.TB新規住所.Name = "TB新規住所"
        Me.TB新規住所.Size = New System.Drawing.Size(360, 19)
        Me.TB新規住所.TabIndex = 20
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(20, 231)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(110, 16)
        Me.Label7.TabIndex = 21
        Me.Label7.Text = "法人名"
        '
        'TB新規法人名
        '
        Me.TB新規法人名.Location = New System.Drawing.Point(140, 228)
        Me.TB新規法人名.Name = "TB新規法人名"
        Me.TB新規法人名.Size = New System.Drawing.Size(250, 19)
        Me.TB新規法人名.TabIndex = 22
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(20, 257)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(110, 16)
        Me.Label8.TabIndex = 23
        Me.Label8.Text = "仮パスワード"
        '
        'TB新規仮パスワード
        '
        Me.TB新規仮パスワード.Location = New System.Drawing.Point(140, 254)
        Me.TB新規仮パスワード.Name = "TB新規仮パスワード"
        Me.TB新規仮パスワード.Size = New System.Drawing.Size(120, 19)
        Me.TB新規仮パスワード.TabIndex = 24
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(20, 283)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(500, 16)
        Me.Label11.TabIndex = 25
        Me.Label11.Text = "ソフト名：　ＨＳ面積・展開図２　　　ソフト代：　５，４００円"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(20, 309)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(110, 16)
        Me.Label9.TabIndex = 26
        Me.Label9.Text = "意見・質問"
        '
        'TB新規要望
        '
        Me.TB新規要望.Location = New System.Drawing.Point(140, 306)
        Me.TB新規要望.Multiline = True
        Me.TB新規要望.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TB新規要望.Name = "TB新規要望"
        Me.TB新規要望.Size = New System.Drawing.Size(370, 60)
        Me.TB新規要望.TabIndex = 27
        '
        'Btn新規送信
        '
        Me.Btn新規送信.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Btn新規送信.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn新規送信.Location = New System.Drawing.Point(320, 380)
        Me.Btn新規送信.Name = "Btn新規送信"
        Me.Btn新規送信.Size = New System.Drawing.Size(90, 28)
        Me.Btn新規送信.TabIndex = 28
        Me.Btn新規送信.Text = "送信"
        Me.Btn新規送信.UseVisualStyleBackColor = False
        '
        'Btn新規リセット
        '
        Me.Btn新規リセット.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Btn新規リセット.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn新規リセット.Location = New System.Drawing.Point(420, 380)
        Me.Btn新規リセット.Name = "Btn新規リセット"
        Me.Btn新規リセット.Size = New System.Drawing.Size(90, 28)
        Me.Btn新規リセット.TabIndex = 29
        Me.Btn新規リセット.Text = "リセット"
        Me.Btn新規リセット.UseVisualStyleBackColor = False
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label題２)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.Label新規件名)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.TB新規名前)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.TB新規アドレス)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.Label平成)
        Me.TabPage1.Controls.Add(Me.TB新規年)
        Me.TabPage1.Controls.Add(Me.Label年)
        Me.TabPage1.Controls.Add(Me.TB新規月)
        Me.TabPage1.Controls.Add(Me.Label月)
        Me.TabPage1.Controls.Add(Me.TB新規日)
        Me.TabPage1.Controls.Add(Me.Label日)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.TB新規電話)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.TB新規ＦＡＸ)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.TB新規住所)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.TB新規法人名)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.TB新規仮パスワード)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.TB新規要望)
        Me.TabPage1.Controls.Add(Me.Btn新規送信)
        Me.TabPage1.Controls.Add(Me.Btn新規リセット)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(532, 454)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "新規"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Label題３
        '
        Me.Label題３.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label題３.ForeColor = System.Drawing.Color.Blue
        Me.Label題３.Location = New System.Drawing.Point(20, 12)
        Me.Label題３.Name = "Label題３"
        Me.Label題３.Size = New System.Drawing.Size(480, 20)
        Me.Label題３.TabIndex = 0
        Me.Label題３.Text = "ライセンス（本パスワード）の更新依頼書"
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(20, 44)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(110, 16)
        Me.Label14.TabIndex = 1
        Me.Label14.Text = "件名"
        '
        'Label更新件名
        '
        Me.Label更新件名.Location = New System.Drawing.Point(140, 44)
        Me.Label更新件名.Name = "Label更新件名"
        Me.Label更新件名.Size = New System.Drawing.Size(370, 16)
        Me.Label更新件名.TabIndex = 2
        Me.Label更新件名.Text = "ＨＳ面積・展開図２　ライセンス更新依頼書"
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(20, 75)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(110, 16)
        Me.Label32.TabIndex = 3
        Me.Label32.Text = "お名前"
        '
        'TB更新名前
        '
        Me.TB更新名前.Location = New System.Drawing.Point(140, 72)
        Me.TB更新名前.Name = "TB更新名前"
        Me.TB更新名前.Size = New System.Drawing.Size(200, 19)
        Me.TB更新名前.TabIndex = 4
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(20, 101)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(110, 16)
        Me.Label25.TabIndex = 5
        Me.Label25.Text = "メールアドレス"
        '
        'TB更新アドレス
        '
        Me.TB更新アドレス.Location = New System.Drawing.Point(140, 98)
        Me.TB更新アドレス.Name = "TB更新アドレス"
        Me.TB更新アドレス.Size = New System.Drawing.Size(250, 19)
        Me.TB更新アドレス.TabIndex = 6
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(20, 127)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(110, 16)
        Me.Label24.TabIndex = 7
        Me.Label24.Text = "送金予定日"
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(140, 127)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(32, 16)
        Me.Label23.TabIndex = 8
        Me.Label23.Text = "平成"
        '
        'TB更新年
        '
        Me.TB更新年.Location = New System.Drawing.Point(174, 124)
        Me.TB更新年.Name = "TB更新年"
        Me.TB更新年.Size = New System.Drawing.Size(32, 19)
        Me.TB更新年.TabIndex = 9
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(208, 127)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(18, 16)
        Me.Label22.TabIndex = 10
        Me.Label22.Text = "年"
        '
        'TB更新月
        '
        Me.TB更新月.Location = New System.Drawing.Point(228, 124)
        Me.TB更新月.Name = "TB更新月"
        Me.TB更新月.Size = New System.Drawing.Size(26, 19)
        Me.TB更新月.TabIndex = 11
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(256, 127)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(18, 16)
        Me.Label21.TabIndex = 12
        Me.Label21.Text = "月"
        '
        'TB更新日
        '
        Me.TB更新日.Location = New System.Drawing.Point(276, 124)
        Me.TB更新日.Name = "TB更新日"
        Me.TB更新日.Size = New System.Drawing.Size(26, 19)
        Me.TB更新日.TabIndex = 13
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(304, 127)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(18, 16)
        Me.Label20.TabIndex = 14
        Me.Label20.Text = "日"
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(20, 153)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(110, 16)
        Me.Label19.TabIndex = 15
        Me.Label19.Text = "電話番号"
        '
        'TB更新電話
        '
        Me.TB更新電話.Location = New System.Drawing.Point(140, 150)
        Me.TB更新電話.Name = "TB更新電話"
        Me.TB更新電話.Size = New System.Drawing.Size(160, 19)
        Me.TB更新電話.TabIndex = 16
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(20, 179)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(110, 16)
        Me.Label18.TabIndex = 17
        Me.Label18.Text = "ＦＡＸ番号"
        '
        'TB更新ＦＡＸ
        '
        Me.TB更新ＦＡＸ.Location = New System.Drawing.Point(140, 176)
        Me.TB更新ＦＡＸ.Name = "TB更新ＦＡＸ"
        Me.TB更新ＦＡＸ.Size = New System.Drawing.Size(160, 19)
        Me.TB更新ＦＡＸ.TabIndex = 18
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(20, 205)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(110, 16)
        Me.Label17.TabIndex = 19
        Me.Label17.Text = "住所"
        '
        'TB更新住所
        '
        Me.TB更新住所.Location = New System.Drawing.Point(140, 202)
        Me.TB更新住所.Name = "TB更新住所"
        Me.TB更新住所.Size = New System.Drawing.Size(360, 19)
        Me.TB更新住所.TabIndex = 20
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(20, 231)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(110, 16)
        Me.Label16.TabIndex = 21
        Me.Label16.Text = "法人名"
        '
        'TB更新法人名
        '
        Me.TB更新法人名.Location = New System.Drawing.Point(140, 228)
        Me.TB更新法人名.Name = "TB更新法人名"
        Me.TB更新法人名.Size = New System.Drawing.Size(250, 19)
        Me.TB更新法人名.TabIndex = 22
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(20, 257)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(110, 16)
        Me.Label33.TabIndex = 23
        Me.Label33.Text = "本パスワード（旧）"
        '
        'TB更新本パスワード旧
        '
        Me.TB更新本パスワード旧.Location = New System.Drawing.Point(140, 254)
        Me.TB更新本パスワード旧.Name = "TB更新本パスワード旧"
        Me.TB更新本パスワード旧.Size = New System.Drawing.Size(120, 19)
        Me.TB更新本パスワード旧.TabIndex = 24
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(20, 283)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(110, 16)
        Me.Label13.TabIndex = 25
        Me.Label13.Text = "仮パスワード（新）"
        '
        'TB更新仮パスワード新
        '
        Me.TB更新仮パスワード新.Location = New System.Drawing.Point(140, 280)
        Me.TB更新仮パスワード新.Name = "TB更新仮パスワード新"
        Me.TB更新仮パスワード新.Size = New System.Drawing.Size(120, 19)
        Me.TB更新仮パスワード新.TabIndex = 26
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(20, 309)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(500, 16)
        Me.Label15.TabIndex = 27
        Me.Label15.Text = "ソフト名：　ＨＳ面積・展開図２　　　ソフト代：　３，２４０円"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(20, 335)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(110, 16)
        Me.Label12.TabIndex = 28
        Me.Label12.Text = "意見・質問"
        '
        'TB更新要望
        '
        Me.TB更新要望.Location = New System.Drawing.Point(140, 332)
        Me.TB更新要望.Multiline = True
        Me.TB更新要望.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TB更新要望.Name = "TB更新要望"
        Me.TB更新要望.Size = New System.Drawing.Size(370, 60)
        Me.TB更新要望.TabIndex = 29
        '
        'Btn更新送信
        '
        Me.Btn更新送信.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Btn更新送信.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn更新送信.Location = New System.Drawing.Point(320, 406)
        Me.Btn更新送信.Name = "Btn更新送信"
        Me.Btn更新送信.Size = New System.Drawing.Size(90, 28)
        Me.Btn更新送信.TabIndex = 30
        Me.Btn更新送信.Text = "送信"
        Me.Btn更新送信.UseVisualStyleBackColor = False
        '
        'Btn更新リセット
        '
        Me.Btn更新リセット.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Btn更新リセット.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn更新リセット.Location = New System.Drawing.Point(420, 406)
        Me.Btn更新リセット.Name = "Btn更新リセット"
        Me.Btn更新リセット.Size = New System.Drawing.Size(90, 28)
        Me.Btn更新リセット.TabIndex = 31
        Me.Btn更新リセット.Text = "リセット"
        Me.Btn更新リセット.UseVisualStyleBackColor = False
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Label題３)
        Me.TabPage2.Controls.Add(Me.Label14)
        Me.TabPage2.Controls.Add(Me.Label更新件名)
        Me.TabPage2.Controls.Add(Me.Label32)
        Me.TabPage2.Controls.Add(Me.TB更新名前)
        Me.TabPage2.Controls.Add(Me.Label25)
        Me.TabPage2.Controls.Add(Me.TB更新アドレス)
        Me.TabPage2.Controls.Add(Me.Label24)
        Me.TabPage2.Controls.Add(Me.Label23)
        Me.TabPage2.Controls.Add(Me.TB更新年)
        Me.TabPage2.Controls.Add(Me.Label22)
        Me.TabPage2.Controls.Add(Me.TB更新月)
        Me.TabPage2.Controls.Add(Me.Label21)
        Me.TabPage2.Controls.Add(Me.TB更新日)
        Me.TabPage2.Controls.Add(Me.Label20)
        Me.TabPage2.Controls.Add(Me.Label19)
        Me.TabPage2.Controls.Add(Me.TB更新電話)
        Me.TabPage2.Controls.Add(Me.Label18)
        Me.TabPage2.Controls.Add(Me.TB更新ＦＡＸ)
        Me.TabPage2.Controls.Add(Me.Label17)
        Me.TabPage2.Controls.Add(Me.TB更新住所)
        Me.TabPage2.Controls.Add(Me.Label16)
        Me.TabPage2.Controls.Add(Me.TB更新法人名)
        Me.TabPage2.Controls.Add(Me.Label33)
        Me.TabPage2.Controls.Add(Me.TB更新本パスワード旧)
        Me.TabPage2.Controls.Add(Me.Label13)
        Me.TabPage2.Controls.Add(Me.TB更新仮パスワード新)
        Me.TabPage2.Controls.Add(Me.Label15)
        Me.TabPage2.Controls.Add(Me.Label12)
        Me.TabPage2.Controls.Add(Me.TB更新要望)
        Me.TabPage2.Controls.Add(Me.Btn更新送信)
        Me.TabPage2.Controls.Add(Me.Btn更新リセット)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(532, 454)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "更新"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Label題４
        '
        Me.Label題４.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label題４.ForeColor = System.Drawing.Color.Blue
        Me.Label題４.Location = New System.Drawing.Point(20, 12)
        Me.Label題４.Name = "Label題４"
        Me.Label題４.Size = New System.Drawing.Size(480, 20)
        Me.Label題４.TabIndex = 0
        Me.Label題４.Text = "システムアップ申込書"
        '
        'Label37
        '
        Me.Label37.Location = New System.Drawing.Point(20, 44)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(110, 16)
        Me.Label37.TabIndex = 1
        Me.Label37.Text = "件名"
        '
        'Labelアップ件名
        '
        Me.Labelアップ件名.Location = New System.Drawing.Point(140, 44)
        Me.Labelアップ件名.Name = "Labelアップ件名"
        Me.Labelアップ件名.Size = New System.Drawing.Size(370, 16)
        Me.Labelアップ件名.TabIndex = 2
        Me.Labelアップ件名.Text = "ＨＳ面積・展開図２　システムアップ申込書"
        '
        'Label55
        '
        Me.Label55.Location = New System.Drawing.Point(20, 75)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(110, 16)
        Me.Label55.TabIndex = 3
        Me.Label55.Text = "お名前"
        '
        'TBアップ名前
        '
        Me.TBアップ名前.Location = New System.Drawing.Point(140, 72)
        Me.TBアップ名前.Name = "TBアップ名前"
        Me.TBアップ名前.Size = New System.Drawing.Size(200, 19)
        Me.TBアップ名前.TabIndex = 4
        '
        'Label48
        '
        Me.Label48.Location = New System.Drawing.Point(20, 101)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(110, 16)
        Me.Label48.TabIndex = 5
        Me.Label48.Text = "メールアドレス"
        '
        'TBアップアドレス
        '
        Me.TBアップアドレス.Location = New System.Drawing.Point(140, 98)
        Me.TBアップアドレス.Name = "TBアップアドレス"
        Me.TBアップアドレス.Size = New System.Drawing.Size(250, 19)
        Me.TBアップアドレス.TabIndex = 6
        '
        'Label47
        '
        Me.Label47.Location = New System.Drawing.Point(20, 127)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(110, 16)
        Me.Label47.TabIndex = 7
        Me.Label47.Text = "送金予定日"
        '
        'Label46
        '
        Me.Label46.Location = New System.Drawing.Point(140, 127)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(32, 16)
        Me.Label46.TabIndex = 8
        Me.Label46.Text = "平成"
        '
        'TBアップ年
        '
        Me.TBアップ年.Location = New System.Drawing.Point(174, 124)
        Me.TBアップ年.Name = "TBアップ年"
        Me.TBアップ年.Size = New System.Drawing.Size(32, 19)
        Me.TBアップ年.TabIndex = 9
        '
        'Label45
        '
        Me.Label45.Location = New System.Drawing.Point(208, 127)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(18, 16)
        Me.Label45.TabIndex = 10
        Me.Label45.Text = "年"
        '
        'TBアップ月
        '
        Me.TBアップ月.Location = New System.Drawing.Point(228, 124)
        Me.TBアップ月.Name = "TBアップ月"
        Me.TBアップ月.Size = New System.Drawing.Size(26, 19)
        Me.TBアップ月.TabIndex = 11
        '
        'Label44
        '
        Me.Label44.Location = New System.Drawing.Point(256, 127)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(18, 16)
        Me.Label44.TabIndex = 12
        Me.Label44.Text = "月"
        '
        'TBアップ日
        '
        Me.TBアップ日.Location = New System.Drawing.Point(276, 124)
        Me.TBアップ日.Name = "TBアップ日"
        Me.TBアップ日.Size = New System.Drawing.Size(26, 19)
        Me.TBアップ日.TabIndex = 13
        '
        'Label43
        '
        Me.Label43.Location = New System.Drawing.Point(304, 127)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(18, 16)
        Me.Label43.TabIndex = 14
        Me.Label43.Text = "日"
        '
        'Label42
        '
        Me.Label42.Location = New System.Drawing.Point(20, 153)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(110, 16)
        Me.Label42.TabIndex = 15
        Me.Label42.Text = "電話番号"
        '
        'TBアップ電話
        '
        Me.TBアップ電話.Location = New System.Drawing.Point(140, 150)
        Me.TBアップ電話.Name = "TBアップ電話"
        Me.TBアップ電話.Size = New System.Drawing.Size(160, 19)
        Me.TBアップ電話.TabIndex = 16
        '
        'Label41
        '
        Me.Label41.Location = New System.Drawing.Point(20, 179)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(110, 16)
        Me.Label41.TabIndex = 17
        Me.Label41.Text = "ＦＡＸ番号"
        '
        'TBアップＦＡＸ
        '
        Me.TBアップＦＡＸ.Location = New System.Drawing.Point(140, 176)
        Me.TBアップＦＡＸ.Name = "TBアップＦＡＸ"
        Me.TBアップＦＡＸ.Size = New System.Drawing.Size(160, 19)
        Me.TBアップＦＡＸ.TabIndex = 18
        '
        'Label40
        '
        Me.Label40.Location = New System.Drawing.Point(20, 205)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(110, 16)
        Me.Label40.TabIndex = 19
        Me.Label40.Text = "住所"
        '
        'TBアップ住所
        '
        Me.TBアップ住所.Location = New System.Drawing.Point(140, 202)
        Me.TBアップ住所.Name = "TBアップ住所"
        Me.TBアップ住所.Size = New System.Drawing.Size(360, 19)
        Me.TBアップ住所.TabIndex = 20
        '
        'Label39
        '
        Me.Label39.Location = New System.Drawing.Point(20, 231)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(110, 16)
        Me.Label39.TabIndex = 21
        Me.Label39.Text = "法人名"
        '
        'TBアップ法人名
        '
        Me.TBアップ法人名.Location = New System.Drawing.Point(140, 228)
        Me.TBアップ法人名.Name = "TBアップ法人名"
        Me.TBアップ法人名.Size = New System.Drawing.Size(250, 19)
        Me.TBアップ法人名.TabIndex = 22
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(20, 257)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(110, 16)
        Me.Label31.TabIndex = 23
        Me.Label31.Text = "本パスワード旧"
        '
        'TBアップ本パスワード旧
        '
        Me.TBアップ本パスワード旧.Location = New System.Drawing.Point(140, 254)
        Me.TBアップ本パスワード旧.Name = "TBアップ本パスワード旧"
        Me.TBアップ本パスワード旧.Size = New System.Drawing.Size(120, 19)
        Me.TBアップ本パスワード旧.TabIndex = 24
        '
        'Label36
        '
        Me.Label36.Location = New System.Drawing.Point(20, 283)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(110, 16)
        Me.Label36.TabIndex = 25
        Me.Label36.Text = "仮パスワード新"
        '
        'TBアップ仮パスワード新
        '
        Me.TBアップ仮パスワード新.Location = New System.Drawing.Point(140, 280)
        Me.TBアップ仮パスワード新.Name = "TBアップ仮パスワード新"
        Me.TBアップ仮パスワード新.Size = New System.Drawing.Size(120, 19)
        Me.TBアップ仮パスワード新.TabIndex = 26
        '
        'Label38
        '
        Me.Label38.Location = New System.Drawing.Point(20, 309)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(500, 16)
        Me.Label38.TabIndex = 27
        Me.Label38.Text = "ソフト名：　ＨＳ面積・展開図２　　　ソフト代：　２，２５０円"
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(20, 335)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(110, 16)
        Me.Label35.TabIndex = 28
        Me.Label35.Text = "意見・質問"
        '
        'TBアップ要望
        '
        Me.TBアップ要望.Location = New System.Drawing.Point(140, 332)
        Me.TBアップ要望.Multiline = True
        Me.TBアップ要望.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TBアップ要望.Name = "TBアップ要望"
        Me.TBアップ要望.Size = New System.Drawing.Size(370, 60)
        Me.TBアップ要望.TabIndex = 29
        '
        'Btnアップ送信
        '
        Me.Btnアップ送信.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Btnアップ送信.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btnアップ送信.Location = New System.Drawing.Point(320, 406)
        Me.Btnアップ送信.Name = "Btnアップ送信"
        Me.Btnアップ送信.Size = New System.Drawing.Size(90, 28)
        Me.Btnアップ送信.TabIndex = 30
        Me.Btnアップ送信.Text = "送信"
        Me.Btnアップ送信.UseVisualStyleBackColor = False
        '
        'Btnアップリセット
        '
        Me.Btnアップリセット.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Btnアップリセット.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btnアップリセット.Location = New System.Drawing.Point(420, 406)
        Me.Btnアップリセット.Name = "Btnアップリセット"
        Me.Btnアップリセット.Size = New System.Drawing.Size(90, 28)
        Me.Btnアップリセット.TabIndex = 31
        Me.Btnアップリセット.Text = "リセット"
        Me.Btnアップリセット.UseVisualStyleBackColor = False
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Label題４)
        Me.TabPage3.Controls.Add(Me.Label37)
        Me.TabPage3.Controls.Add(Me.Labelアップ件名)
        Me.TabPage3.Controls.Add(Me.Label55)
        Me.TabPage3.Controls.Add(Me.TBアップ名前)
        Me.TabPage3.Controls.Add(Me.Label48)
        Me.TabPage3.Controls.Add(Me.TBアップアドレス)
        Me.TabPage3.Controls.Add(Me.Label47)
        Me.TabPage3.Controls.Add(Me.Label46)
        Me.TabPage3.Controls.Add(Me.TBアップ年)
        Me.TabPage3.Controls.Add(Me.Label45)
        Me.TabPage3.Controls.Add(Me.TBアップ月)
        Me.TabPage3.Controls.Add(Me.Label44)
        Me.TabPage3.Controls.Add(Me.TBアップ日)
        Me.TabPage3.Controls.Add(Me.Label43)
        Me.TabPage3.Controls.Add(Me.Label42)
        Me.TabPage3.Controls.Add(Me.TBアップ電話)
        Me.TabPage3.Controls.Add(Me.Label41)
        Me.TabPage3.Controls.Add(Me.TBアップＦＡＸ)
        Me.TabPage3.Controls.Add(Me.Label40)
        Me.TabPage3.Controls.Add(Me.TBアップ住所)
        Me.TabPage3.Controls.Add(Me.Label39)
        Me.TabPage3.Controls.Add(Me.TBアップ法人名)
        Me.TabPage3.Controls.Add(Me.Label31)
        Me.TabPage3.Controls.Add(Me.TBアップ本パスワード旧)
        Me.TabPage3.Controls.Add(Me.Label36)
        Me.TabPage3.Controls.Add(Me.TBアップ仮パスワード新)
        Me.TabPage3.Controls.Add(Me.Label38)
        Me.TabPage3.Controls.Add(Me.Label35)
        Me.TabPage3.Controls.Add(Me.TBアップ要望)
        Me.TabPage3.Controls.Add(Me.Btnアップ送信)
        Me.TabPage3.Controls.Add(Me.Btnアップリセット)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(532, 454)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "アップ"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Label題5
        '
        Me.Label題5.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label題5.ForeColor = System.Drawing.Color.Blue
        Me.Label題5.Location = New System.Drawing.Point(20, 12)
        Me.Label題5.Name = "Label題5"
        Me.Label題5.Size = New System.Drawing.Size(480, 20)
        Me.Label題5.TabIndex = 0
        Me.Label題5.Text = "本パスワードの再発行申請書"
        '
        'Label58
        '
        Me.Label58.Location = New System.Drawing.Point(20, 44)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(110, 16)
        Me.Label58.TabIndex = 1
        Me.Label58.Text = "件名"
        '
        'Label再発行件名
        '
        Me.Label再発行件名.Location = New System.Drawing.Point(140, 44)
        Me.Label再発行件名.Name = "Label再発行件名"
        Me.Label再発行件名.Size = New System.Drawing.Size(370, 16)
        Me.Label再発行件名.TabIndex = 2
        Me.Label再発行件名.Text = "ＨＳ面積・展開図２　本パスワード再発行申請書"
        '
        'Label76
        '
        Me.Label76.Location = New System.Drawing.Point(20, 75)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(110, 16)
        Me.Label76.TabIndex = 3
        Me.Label76.Text = "お名前"
        '
        'TB再発行名前
        '
        Me.TB再発行名前.Location = New System.Drawing.Point(140, 72)
        Me.TB再発行名前.Name = "TB再発行名前"
        Me.TB再発行名前.Size = New System.Drawing.Size(200, 19)
        Me.TB再発行名前.TabIndex = 4
        '
        'Label69
        '
        Me.Label69.Location = New System.Drawing.Point(20, 101)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(110, 16)
        Me.Label69.TabIndex = 5
        Me.Label69.Text = "メールアドレス"
        '
        'TB再発行アドレス
        '
        Me.TB再発行アドレス.Location = New System.Drawing.Point(140, 98)
        Me.TB再発行アドレス.Name = "TB再発行アドレス"
        Me.TB再発行アドレス.Size = New System.Drawing.Size(250, 19)
        Me.TB再発行アドレス.TabIndex = 6
        '
        'Label68
        '
        Me.Label68.Location = New System.Drawing.Point(20, 127)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(110, 16)
        Me.Label68.TabIndex = 7
        Me.Label68.Text = "送金予定日"
        '
        'Label67
        '
        Me.Label67.Location = New System.Drawing.Point(140, 127)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(32, 16)
        Me.Label67.TabIndex = 8
        Me.Label67.Text = "平成"
        '
        'TB再発行年
        '
        Me.TB再発行年.Location = New System.Drawing.Point(174, 124)
        Me.TB再発行年.Name = "TB再発行年"
        Me.TB再発行年.Size = New System.Drawing.Size(32, 19)
        Me.TB再発行年.TabIndex = 9
        '
        'Label66
        '
        Me.Label66.Location = New System.Drawing.Point(208, 127)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(18, 16)
        Me.Label66.TabIndex = 10
        Me.Label66.Text = "年"
        '
        'TB再発行月
        '
        Me.TB再発行月.Location = New System.Drawing.Point(228, 124)
        Me.TB再発行月.Name = "TB再発行月"
        Me.TB再発行月.Size = New System.Drawing.Size(26, 19)
        Me.TB再発行月.TabIndex = 11
        '
        'Label65
        '
        Me.Label65.Location = New System.Drawing.Point(256, 127)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(18, 16)
        Me.Label65.TabIndex = 12
        Me.Label65.Text = "月"
        '
        'TB再発行日
        '
        Me.TB再発行日.Location = New System.Drawing.Point(276, 124)
        Me.TB再発行日.Name = "TB再発行日"
        Me.TB再発行日.Size = New System.Drawing.Size(26, 19)
        Me.TB再発行日.TabIndex = 13
        '
        'Label64
        '
        Me.Label64.Location = New System.Drawing.Point(304, 127)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(18, 16)
        Me.Label64.TabIndex = 14
        Me.Label64.Text = "日"
        '
        'Label63
        '
        Me.Label63.Location = New System.Drawing.Point(20, 153)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(110, 16)
        Me.Label63.TabIndex = 15
        Me.Label63.Text = "電話番号"
        '
        'TB再発行電話
        '
        Me.TB再発行電話.Location = New System.Drawing.Point(140, 150)
        Me.TB再発行電話.Name = "TB再発行電話"
        Me.TB再発行電話.Size = New System.Drawing.Size(160, 19)
        Me.TB再発行電話.TabIndex = 16
        '
        'Label62
        '
        Me.Label62.Location = New System.Drawing.Point(20, 179)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(110, 16)
        Me.Label62.TabIndex = 17
        Me.Label62.Text = "ＦＡＸ番号"
        '
        'TB再発行ＦＡＸ
        '
        Me.TB再発行ＦＡＸ.Location = New System.Drawing.Point(140, 176)
        Me.TB再発行ＦＡＸ.Name = "TB再発行ＦＡＸ"
        Me.TB再発行ＦＡＸ.Size = New System.Drawing.Size(160, 19)
        Me.TB再発行ＦＡＸ.TabIndex = 18
        '
        'Label61
        '
        Me.Label61.Location = New System.Drawing.Point(20, 205)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(110, 16)
        Me.Label61.TabIndex = 19
        Me.Label61.Text = "住所"
        '
        'TB再発行住所
        '
        Me.TB再発行住所.Location = New System.Drawing.Point(140, 202)
        Me.TB再発行住所.Name = "TB再発行住所"
        Me.TB再発行住所.Size = New System.Drawing.Size(360, 19)
        Me.TB再発行住所.TabIndex = 20
        '
        'Label60
        '
        Me.Label60.Location = New System.Drawing.Point(20, 231)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(110, 16)
        Me.Label60.TabIndex = 21
        Me.Label60.Text = "法人名"
        '
        'TB再発行法人名
        '
        Me.TB再発行法人名.Location = New System.Drawing.Point(140, 228)
        Me.TB再発行法人名.Name = "TB再発行法人名"
        Me.TB再発行法人名.Size = New System.Drawing.Size(250, 19)
        Me.TB再発行法人名.TabIndex = 22
        '
        'Label72
        '
        Me.Label72.Location = New System.Drawing.Point(20, 257)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(110, 16)
        Me.Label72.TabIndex = 23
        Me.Label72.Text = "本パスワード旧"
        '
        'TB再発行本パスワード旧
        '
        Me.TB再発行本パスワード旧.Location = New System.Drawing.Point(140, 254)
        Me.TB再発行本パスワード旧.Name = "TB再発行本パスワード旧"
        Me.TB再発行本パスワード旧.Size = New System.Drawing.Size(120, 19)
        Me.TB再発行本パスワード旧.TabIndex = 24
        '
        'Label57
        '
        Me.Label57.Location = New System.Drawing.Point(20, 283)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(110, 16)
        Me.Label57.TabIndex = 25
        Me.Label57.Text = "仮パスワード新"
        '
        'TB再発行仮パスワード新
        '
        Me.TB再発行仮パスワード新.Location = New System.Drawing.Point(140, 280)
        Me.TB再発行仮パスワード新.Name = "TB再発行仮パスワード新"
        Me.TB再発行仮パスワード新.Size = New System.Drawing.Size(120, 19)
        Me.TB再発行仮パスワード新.TabIndex = 26
        '
        'Label59
        '
        Me.Label59.Location = New System.Drawing.Point(20, 309)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(500, 16)
        Me.Label59.TabIndex = 27
        Me.Label59.Text = "ソフト名：　ＨＳ面積・展開図２　　　再発行代：　＝５，４００円／２４(月)ｘ使用月数ｘ０．６"
        '
        'Label56
        '
        Me.Label56.Location = New System.Drawing.Point(20, 335)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(110, 16)
        Me.Label56.TabIndex = 28
        Me.Label56.Text = "意見・質問"
        '
        'TB再発行要望
        '
        Me.TB再発行要望.Location = New System.Drawing.Point(140, 332)
        Me.TB再発行要望.Multiline = True
        Me.TB再発行要望.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TB再発行要望.Name = "TB再発行要望"
        Me.TB再発行要望.Size = New System.Drawing.Size(370, 60)
        Me.TB再発行要望.TabIndex = 29
        '
        'Btn再発行送信
        '
        Me.Btn再発行送信.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Btn再発行送信.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn再発行送信.Location = New System.Drawing.Point(320, 406)
        Me.Btn再発行送信.Name = "Btn再発行送信"
        Me.Btn再発行送信.Size = New System.Drawing.Size(90, 28)
        Me.Btn再発行送信.TabIndex = 30
        Me.Btn再発行送信.Text = "送信"
        Me.Btn再発行送信.UseVisualStyleBackColor = False
        '
        'Btn再発行リセット
        '
        Me.Btn再発行リセット.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Btn再発行リセット.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn再発行リセット.Location = New System.Drawing.Point(420, 406)
        Me.Btn再発行リセット.Name = "Btn再発行リセット"
        Me.Btn再発行リセット.Size = New System.Drawing.Size(90, 28)
        Me.Btn再発行リセット.TabIndex = 31
        Me.Btn再発行リセット.Text = "リセット"
        Me.Btn再発行リセット.UseVisualStyleBackColor = False
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Label題5)
        Me.TabPage4.Controls.Add(Me.Label58)
        Me.TabPage4.Controls.Add(Me.Label再発行件名)
        Me.TabPage4.Controls.Add(Me.Label76)
        Me.TabPage4.Controls.Add(Me.TB再発行名前)
        Me.TabPage4.Controls.Add(Me.Label69)
        Me.TabPage4.Controls.Add(Me.TB再発行アドレス)
        Me.TabPage4.Controls.Add(Me.Label68)
        Me.TabPage4.Controls.Add(Me.Label67)
        Me.TabPage4.Controls.Add(Me.TB再発行年)
        Me.TabPage4.Controls.Add(Me.Label66)
        Me.TabPage4.Controls.Add(Me.TB再発行月)
        Me.TabPage4.Controls.Add(Me.Label65)
        Me.TabPage4.Controls.Add(Me.TB再発行日)
        Me.TabPage4.Controls.Add(Me.Label64)
        Me.TabPage4.Controls.Add(Me.Label63)
        Me.TabPage4.Controls.Add(Me.TB再発行電話)
        Me.TabPage4.Controls.Add(Me.Label62)
        Me.TabPage4.Controls.Add(Me.TB再発行ＦＡＸ)
        Me.TabPage4.Controls.Add(Me.Label61)
        Me.TabPage4.Controls.Add(Me.TB再発行住所)
        Me.TabPage4.Controls.Add(Me.Label60)
        Me.TabPage4.Controls.Add(Me.TB再発行法人名)
        Me.TabPage4.Controls.Add(Me.Label72)
        Me.TabPage4.Controls.Add(Me.TB再発行本パスワード旧)
        Me.TabPage4.Controls.Add(Me.Label57)
        Me.TabPage4.Controls.Add(Me.TB再発行仮パスワード新)
        Me.TabPage4.Controls.Add(Me.Label59)
        Me.TabPage4.Controls.Add(Me.Label56)
        Me.TabPage4.Controls.Add(Me.TB再発行要望)
        Me.TabPage4.Controls.Add(Me.Btn再発行送信)
        Me.TabPage4.Controls.Add(Me.Btn再発行リセット)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(532, 454)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "再発行"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Label題6
        '
        Me.Label題6.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label題6.ForeColor = System.Drawing.Color.Blue
        Me.Label題6.Location = New System.Drawing.Point(20, 12)
        Me.Label題6.Name = "Label題6"
        Me.Label題6.Size = New System.Drawing.Size(480, 20)
        Me.Label題6.TabIndex = 0
        Me.Label題6.Text = "ユーザー登録依頼書"
        '
        'Label80
        '
        Me.Label80.Location = New System.Drawing.Point(20, 44)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(110, 16)
        Me.Label80.TabIndex = 1
        Me.Label80.Text = "件名"
        '
        'Label登録件名
        '
        Me.Label登録件名.Location = New System.Drawing.Point(140, 44)
        Me.Label登録件名.Name = "Label登録件名"
        Me.Label登録件名.Size = New System.Drawing.Size(370, 16)
        Me.Label登録件名.TabIndex = 2
        Me.Label登録件名.Text = "ＨＳ面積・展開図２　ユーザー登録依頼書"
        '
        'Label98
        '
        Me.Label98.Location = New System.Drawing.Point(20, 75)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(110, 16)
        Me.Label98.TabIndex = 3
        Me.Label98.Text = "お名前"
        '
        'TB登録名前
        '
        Me.TB登録名前.Location = New System.Drawing.Point(140, 72)
        Me.TB登録名前.Name = "TB登録名前"
        Me.TB登録名前.Size = New System.Drawing.Size(200, 19)
        Me.TB登録名前.TabIndex = 4
        '
        'Label91
        '
        Me.Label91.Location = New System.Drawing.Point(20, 101)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(110, 16)
        Me.Label91.TabIndex = 5
        Me.Label91.Text = "メールアドレス"
        '
        'TB登録アドレス
        '
        Me.TB登録アドレス.Location = New System.Drawing.Point(140, 98)
        Me.TB登録アドレス.Name = "TB登録アドレス"
        Me.TB登録アドレス.Size = New System.Drawing.Size(250, 19)
        Me.TB登録アドレス.TabIndex = 6
        '
        'Label83
        '
        Me.Label83.Location = New System.Drawing.Point(20, 127)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(110, 16)
        Me.Label83.TabIndex = 7
        Me.Label83.Text = "住所"
        '
        'TB登録住所
        '
        Me.TB登録住所.Location = New System.Drawing.Point(140, 124)
        Me.TB登録住所.Name = "TB登録住所"
        Me.TB登録住所.Size = New System.Drawing.Size(360, 19)
        Me.TB登録住所.TabIndex = 8
        '
        'Label85
        '
        Me.Label85.Location = New System.Drawing.Point(20, 153)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(110, 16)
        Me.Label85.TabIndex = 9
        Me.Label85.Text = "電話番号"
        '
        'TB登録電話
        '
        Me.TB登録電話.Location = New System.Drawing.Point(140, 150)
        Me.TB登録電話.Name = "TB登録電話"
        Me.TB登録電話.Size = New System.Drawing.Size(160, 19)
        Me.TB登録電話.TabIndex = 10
        '
        'Label82
        '
        Me.Label82.Location = New System.Drawing.Point(20, 179)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(110, 16)
        Me.Label82.TabIndex = 11
        Me.Label82.Text = "法人名"
        '
        'TB登録法人名
        '
        Me.TB登録法人名.Location = New System.Drawing.Point(140, 176)
        Me.TB登録法人名.Name = "TB登録法人名"
        Me.TB登録法人名.Size = New System.Drawing.Size(250, 19)
        Me.TB登録法人名.TabIndex = 12
        '
        'Label79
        '
        Me.Label79.Location = New System.Drawing.Point(20, 205)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(110, 16)
        Me.Label79.TabIndex = 13
        Me.Label79.Text = "本パスワード"
        '
        'TB登録本パスワード
        '
        Me.TB登録本パスワード.Location = New System.Drawing.Point(140, 202)
        Me.TB登録本パスワード.Name = "TB登録本パスワード"
        Me.TB登録本パスワード.Size = New System.Drawing.Size(120, 19)
        Me.TB登録本パスワード.TabIndex = 14
        '
        'Label81
        '
        Me.Label81.Location = New System.Drawing.Point(20, 231)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(500, 16)
        Me.Label81.TabIndex = 15
        Me.Label81.Text = "ソフト名：　ＨＳ面積・展開図２"
        '
        'Label78
        '
        Me.Label78.Location = New System.Drawing.Point(20, 257)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(110, 16)
        Me.Label78.TabIndex = 16
        Me.Label78.Text = "意見・質問"
        '
        'TB登録要望
        '
        Me.TB登録要望.Location = New System.Drawing.Point(140, 254)
        Me.TB登録要望.Multiline = True
        Me.TB登録要望.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TB登録要望.Name = "TB登録要望"
        Me.TB登録要望.Size = New System.Drawing.Size(370, 60)
        Me.TB登録要望.TabIndex = 17
        '
        'Btn登録送信
        '
        Me.Btn登録送信.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Btn登録送信.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn登録送信.Location = New System.Drawing.Point(320, 328)
        Me.Btn登録送信.Name = "Btn登録送信"
        Me.Btn登録送信.Size = New System.Drawing.Size(90, 28)
        Me.Btn登録送信.TabIndex = 18
        Me.Btn登録送信.Text = "送信"
        Me.Btn登録送信.UseVisualStyleBackColor = False
        '
        'Btn登録リセット
        '
        Me.Btn登録リセット.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Btn登録リセット.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn登録リセット.Location = New System.Drawing.Point(420, 328)
        Me.Btn登録リセット.Name = "Btn登録リセット"
        Me.Btn登録リセット.Size = New System.Drawing.Size(90, 28)
        Me.Btn登録リセット.TabIndex = 19
        Me.Btn登録リセット.Text = "リセット"
        Me.Btn登録リセット.UseVisualStyleBackColor = False
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.Label題6)
        Me.TabPage5.Controls.Add(Me.Label80)
        Me.TabPage5.Controls.Add(Me.Label登録件名)
        Me.TabPage5.Controls.Add(Me.Label98)
        Me.TabPage5.Controls.Add(Me.TB登録名前)
        Me.TabPage5.Controls.Add(Me.Label91)
        Me.TabPage5.Controls.Add(Me.TB登録アドレス)
        Me.TabPage5.Controls.Add(Me.Label83)
        Me.TabPage5.Controls.Add(Me.TB登録住所)
        Me.TabPage5.Controls.Add(Me.Label85)
        Me.TabPage5.Controls.Add(Me.TB登録電話)
        Me.TabPage5.Controls.Add(Me.Label82)
        Me.TabPage5.Controls.Add(Me.TB登録法人名)
        Me.TabPage5.Controls.Add(Me.Label79)
        Me.TabPage5.Controls.Add(Me.TB登録本パスワード)
        Me.TabPage5.Controls.Add(Me.Label81)
        Me.TabPage5.Controls.Add(Me.Label78)
        Me.TabPage5.Controls.Add(Me.TB登録要望)
        Me.TabPage5.Controls.Add(Me.Btn登録送信)
        Me.TabPage5.Controls.Add(Me.Btn登録リセット)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(532, 454)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "登録"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'Label題7
        '
        Me.Label題7.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label題7.ForeColor = System.Drawing.Color.Blue
        Me.Label題7.Location = New System.Drawing.Point(20, 12)
        Me.Label題7.Name = "Label題7"
        Me.Label題7.Size = New System.Drawing.Size(480, 20)
        Me.Label題7.TabIndex = 0
        Me.Label題7.Text = "意見・要望書"
        '
        'Label86
        '
        Me.Label86.Location = New System.Drawing.Point(20, 44)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(110, 16)
        Me.Label86.TabIndex = 1
        Me.Label86.Text = "件名"
        '
        'Label要望件名
        '
        Me.Label要望件名.Location = New System.Drawing.Point(140, 44)
        Me.Label要望件名.Name = "Label要望件名"
        Me.Label要望件名.Size = New System.Drawing.Size(370, 16)
        Me.Label要望件名.TabIndex = 2
        Me.Label要望件名.Text = "ＨＳ面積・展開図２　意見・要望書"
        '
        'Label105
        '
        Me.Label105.Location = New System.Drawing.Point(20, 75)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(110, 16)
        Me.Label105.TabIndex = 3
        Me.Label105.Text = "お名前"
        '
        'TB要望名前
        '
        Me.TB要望名前.Location = New System.Drawing.Point(140, 72)
        Me.TB要望名前.Name = "TB要望名前"
        Me.TB要望名前.Size = New System.Drawing.Size(200, 19)
        Me.TB要望名前.TabIndex = 4
        '
        'Label99
        '
        Me.Label99.Location = New System.Drawing.Point(20, 101)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(110, 16)
        Me.Label99.TabIndex = 5
        Me.Label99.Text = "メールアドレス"
        '
        'TB要望アドレス
        '
        Me.TB要望アドレス.Location = New System.Drawing.Point(140, 98)
        Me.TB要望アドレス.Name = "TB要望アドレス"
        Me.TB要望アドレス.Size = New System.Drawing.Size(250, 19)
        Me.TB要望アドレス.TabIndex = 6
        '
        'Label88
        '
        Me.Label88.Location = New System.Drawing.Point(20, 127)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(110, 16)
        Me.Label88.TabIndex = 7
        Me.Label88.Text = "意見・質問"
        '
        'TB要望意見
        '
        Me.TB要望意見.Location = New System.Drawing.Point(140, 124)
        Me.TB要望意見.Multiline = True
        Me.TB要望意見.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TB要望意見.Name = "TB要望意見"
        Me.TB要望意見.Size = New System.Drawing.Size(370, 100)
        Me.TB要望意見.TabIndex = 8
        '
        'Label84
        '
        Me.Label84.Location = New System.Drawing.Point(20, 235)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(110, 16)
        Me.Label84.TabIndex = 9
        Me.Label84.Text = "要望"
        '
        'TB要望要望
        '
        Me.TB要望要望.Location = New System.Drawing.Point(140, 232)
        Me.TB要望要望.Multiline = True
        Me.TB要望要望.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TB要望要望.Name = "TB要望要望"
        Me.TB要望要望.Size = New System.Drawing.Size(370, 100)
        Me.TB要望要望.TabIndex = 10
        '
        'Btn要望送信
        '
        Me.Btn要望送信.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Btn要望送信.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn要望送信.Location = New System.Drawing.Point(320, 346)
        Me.Btn要望送信.Name = "Btn要望送信"
        Me.Btn要望送信.Size = New System.Drawing.Size(90, 28)
        Me.Btn要望送信.TabIndex = 11
        Me.Btn要望送信.Text = "送信"
        Me.Btn要望送信.UseVisualStyleBackColor = False
        '
        'Btn要望リセット
        '
        Me.Btn要望リセット.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Btn要望リセット.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn要望リセット.Location = New System.Drawing.Point(420, 346)
        Me.Btn要望リセット.Name = "Btn要望リセット"
        Me.Btn要望リセット.Size = New System.Drawing.Size(90, 28)
        Me.Btn要望リセット.TabIndex = 12
        Me.Btn要望リセット.Text = "リセット"
        Me.Btn要望リセット.UseVisualStyleBackColor = False
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.Label題7)
        Me.TabPage6.Controls.Add(Me.Label86)
        Me.TabPage6.Controls.Add(Me.Label要望件名)
        Me.TabPage6.Controls.Add(Me.Label105)
        Me.TabPage6.Controls.Add(Me.TB要望名前)
        Me.TabPage6.Controls.Add(Me.Label99)
        Me.TabPage6.Controls.Add(Me.TB要望アドレス)
        Me.TabPage6.Controls.Add(Me.Label88)
        Me.TabPage6.Controls.Add(Me.TB要望意見)
        Me.TabPage6.Controls.Add(Me.Label84)
        Me.TabPage6.Controls.Add(Me.TB要望要望)
        Me.TabPage6.Controls.Add(Me.Btn要望送信)
        Me.TabPage6.Controls.Add(Me.Btn要望リセット)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(532, 454)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "要望"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'frm各種申請書
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(540, 480)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frm各種申請書"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "各種申請書"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class

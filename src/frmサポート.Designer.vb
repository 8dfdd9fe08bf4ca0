<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmサポート
    Inherits System.Windows.Forms.Form

    'Form はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents メール As System.Windows.Forms.Button
    Friend WithEvents ホームページ As System.Windows.Forms.Button
    Friend WithEvents 閉じる As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents SaiPass As System.Windows.Forms.Button
    Friend WithEvents ライセンス更新 As System.Windows.Forms.Button
    Friend WithEvents ソフト購入 As System.Windows.Forms.Button
    Friend WithEvents システムアップ As System.Windows.Forms.Button
    Friend WithEvents ユーザー登録 As System.Windows.Forms.Button

    'メソッド InitializeComponent はフォーム デザイナーで必要.
    'InitializeComponent() を使って変更してください.
    'コード エディターでは変更しないでください.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmサポート))
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.メール = New System.Windows.Forms.Button
        Me.ホームページ = New System.Windows.Forms.Button
        Me.閉じる = New System.Windows.Forms.Button
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.SaiPass = New System.Windows.Forms.Button
        Me.ユーザー登録 = New System.Windows.Forms.Button
        Me.ライセンス更新 = New System.Windows.Forms.Button
        Me.ソフト購入 = New System.Windows.Forms.Button
        Me.システムアップ = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(40, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(392, 32)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "本ソフトに関して、ご意見、ご要望、不明な点などがありましたら下記へお気軽にご連絡下さい。"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(32, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(216, 16)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "サンプル企画(ｻﾝﾌﾟﾙｷｶｸ)"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(32, 64)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(160, 16)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "〒０００－００００"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(32, 80)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(208, 16)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "サンプル県サンプル市見本町１丁目１番１号"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(357, 97)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(200, 16)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "MAIL：info＠sample．example"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(67, 250)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(241, 16)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "URL：http://www.sample.example/"
        '
        'メール
        '
        Me.メール.Cursor = System.Windows.Forms.Cursors.Hand
        Me.メール.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.メール.ForeColor = System.Drawing.SystemColors.ControlText
        Me.メール.Location = New System.Drawing.Point(357, 73)
        Me.メール.Name = "メール"
        Me.メール.Size = New System.Drawing.Size(209, 24)
        Me.メール.TabIndex = 7
        Me.メール.Text = "意　見　・　要　望　書"
        '
        'ホームページ
        '
        Me.ホームページ.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ホームページ.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ホームページ.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ホームページ.Location = New System.Drawing.Point(67, 225)
        Me.ホームページ.Name = "ホームページ"
        Me.ホームページ.Size = New System.Drawing.Size(216, 24)
        Me.ホームページ.TabIndex = 8
        Me.ホームページ.Text = "サンプル企画　のホームページ"
        '
        '閉じる
        '
        Me.閉じる.Cursor = System.Windows.Forms.Cursors.Hand
        Me.閉じる.Location = New System.Drawing.Point(244, 269)
        Me.閉じる.Name = "閉じる"
        Me.閉じる.Size = New System.Drawing.Size(64, 32)
        Me.閉じる.TabIndex = 9
        Me.閉じる.Text = "閉じる"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(32, 104)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(216, 16)
        Me.Label8.TabIndex = 10
        Me.Label8.Text = "ＴEL：000-000-0000 FAX：000-000-0000"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(88, 40)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(152, 16)
        Me.Label9.TabIndex = 11
        Me.Label9.Text = "担当者：山　田　太　郎"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(44, 73)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(264, 128)
        Me.GroupBox1.TabIndex = 12
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "問い合わせ先"
        '
        'SaiPass
        '
        Me.SaiPass.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SaiPass.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SaiPass.Location = New System.Drawing.Point(359, 152)
        Me.SaiPass.Name = "SaiPass"
        Me.SaiPass.Size = New System.Drawing.Size(209, 24)
        Me.SaiPass.TabIndex = 13
        Me.SaiPass.Text = "本ﾊﾟｽﾜｰﾄの再発行申請書"
        '
        'ユーザー登録
        '
        Me.ユーザー登録.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ユーザー登録.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ユーザー登録.Location = New System.Drawing.Point(357, 116)
        Me.ユーザー登録.Name = "ユーザー登録"
        Me.ユーザー登録.Size = New System.Drawing.Size(209, 24)
        Me.ユーザー登録.TabIndex = 14
        Me.ユーザー登録.Text = "ユーザー登録依頼書"
        '
        'ライセンス更新
        '
        Me.ライセンス更新.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ライセンス更新.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ライセンス更新.Location = New System.Drawing.Point(359, 188)
        Me.ライセンス更新.Name = "ライセンス更新"
        Me.ライセンス更新.Size = New System.Drawing.Size(209, 24)
        Me.ライセンス更新.TabIndex = 15
        Me.ライセンス更新.Text = "ライセンス（本パスワード）の更新依頼書"
        '
        'ソフト購入
        '
        Me.ソフト購入.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ソフト購入.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ソフト購入.Location = New System.Drawing.Point(357, 260)
        Me.ソフト購入.Name = "ソフト購入"
        Me.ソフト購入.Size = New System.Drawing.Size(209, 24)
        Me.ソフト購入.TabIndex = 19
        Me.ソフト購入.Text = "ソフト購入申込書"
        '
        'システムアップ
        '
        Me.システムアップ.Cursor = System.Windows.Forms.Cursors.Hand
        Me.システムアップ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.システムアップ.Location = New System.Drawing.Point(357, 224)
        Me.システムアップ.Name = "システムアップ"
        Me.システムアップ.Size = New System.Drawing.Size(209, 24)
        Me.システムアップ.TabIndex = 18
        Me.システムアップ.Text = "システムアップ申込書"
        '
        'frmサポート
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(613, 320)
        Me.Controls.Add(Me.ソフト購入)
        Me.Controls.Add(Me.システムアップ)
        Me.Controls.Add(Me.ライセンス更新)
        Me.Controls.Add(Me.ユーザー登録)
        Me.Controls.Add(Me.SaiPass)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.閉じる)
        Me.Controls.Add(Me.ホームページ)
        Me.Controls.Add(Me.メール)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmサポート"
        Me.Text = "frmサポート"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class

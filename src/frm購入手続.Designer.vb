<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm購入手続
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents 閉じる As System.Windows.Forms.Button
    Friend WithEvents Vector As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Btn銀行振込 As System.Windows.Forms.Button
    Friend WithEvents BtnＵＰ申込 As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frm購入手続))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.閉じる = New System.Windows.Forms.Button()
        Me.Vector = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Btn銀行振込 = New System.Windows.Forms.Button()
        Me.BtnＵＰ申込 = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(64, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(484, 28)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "ＨＳ面積・展開図２をお試し頂き有り難うございました"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(340, 140)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(116, 24)
        Me.Label4.TabIndex = 10
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(128, 144)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(208, 20)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "あなたの【仮パスワード】は"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(460, 144)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(68, 20)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "です。"
        '
        '閉じる
        '
        Me.閉じる.Cursor = System.Windows.Forms.Cursors.Hand
        Me.閉じる.Location = New System.Drawing.Point(368, 508)
        Me.閉じる.Name = "閉じる"
        Me.閉じる.Size = New System.Drawing.Size(96, 20)
        Me.閉じる.TabIndex = 5
        Me.閉じる.TabStop = False
        Me.閉じる.Text = "閉じる"
        Me.ToolTip1.SetToolTip(Me.閉じる, "画面を閉じます")
        '
        'Vector
        '
        Me.Vector.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Vector.ForeColor = System.Drawing.Color.Blue
        Me.Vector.Location = New System.Drawing.Point(44, 84)
        Me.Vector.Name = "Vector"
        Me.Vector.Size = New System.Drawing.Size(308, 24)
        Me.Vector.TabIndex = 15
        Me.Vector.Text = "（株）ベクターのレジサービスより新規購入する"
        Me.ToolTip1.SetToolTip(Me.Vector, "ＶｅｃｔｏｒのレジサービスをＷｅｂ表示します")
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(80, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(408, 32)
        Me.Label2.TabIndex = 21
        Me.Label2.Text = "本ソフトを充分ご試用頂き、購入を希望される方は下記のボタンをクリックしてお買い上げ願います。"
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox2.Location = New System.Drawing.Point(112, 136)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(432, 32)
        Me.GroupBox2.TabIndex = 22
        Me.GroupBox2.TabStop = False
        '
        'Btn銀行振込
        '
        Me.Btn銀行振込.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn銀行振込.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn銀行振込.ForeColor = System.Drawing.Color.Blue
        Me.Btn銀行振込.Location = New System.Drawing.Point(44, 108)
        Me.Btn銀行振込.Name = "Btn銀行振込"
        Me.Btn銀行振込.Size = New System.Drawing.Size(308, 24)
        Me.Btn銀行振込.TabIndex = 23
        Me.Btn銀行振込.Text = "直接弊社へ銀行振込で新規購入する"
        Me.ToolTip1.SetToolTip(Me.Btn銀行振込, "購入申込書（銀行振込用）を表示します")
        '
        'BtnＵＰ申込
        '
        Me.BtnＵＰ申込.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnＵＰ申込.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BtnＵＰ申込.ForeColor = System.Drawing.Color.Green
        Me.BtnＵＰ申込.Location = New System.Drawing.Point(356, 84)
        Me.BtnＵＰ申込.Name = "BtnＵＰ申込"
        Me.BtnＵＰ申込.Size = New System.Drawing.Size(276, 48)
        Me.BtnＵＰ申込.TabIndex = 24
        Me.BtnＵＰ申込.Text = "旧版（HS面積展開図）のライセンスキーをお持ちの方はこちらより　　　　　　" & _
            "　　　　　システムアップ購入する"
        Me.ToolTip1.SetToolTip(Me.BtnＵＰ申込, "システムアップ申込書（銀行振込用）を表示します")
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.White
        Me.GroupBox3.Controls.Add(Me.Label18)
        Me.GroupBox3.Controls.Add(Me.Label17)
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Controls.Add(Me.Label19)
        Me.GroupBox3.Controls.Add(Me.Label20)
        Me.GroupBox3.Controls.Add(Me.Label21)
        Me.GroupBox3.Controls.Add(Me.Label22)
        Me.GroupBox3.Controls.Add(Me.Label23)
        Me.GroupBox3.Controls.Add(Me.Label24)
        Me.GroupBox3.Controls.Add(Me.Label25)
        Me.GroupBox3.Controls.Add(Me.Label26)
        Me.GroupBox3.Controls.Add(Me.Label27)
        Me.GroupBox3.Controls.Add(Me.Label28)
        Me.GroupBox3.Location = New System.Drawing.Point(44, 172)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(564, 328)
        Me.GroupBox3.TabIndex = 25
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "購入に際しての注意事項"
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(64, 44)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(476, 16)
        Me.Label18.TabIndex = 14
        Me.Label18.Text = "ライセンス更新は本ソフト価格×６０％のお支払いでライセンス使用期限が２年間延長されます。"
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(64, 96)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(476, 16)
        Me.Label17.TabIndex = 13
        Me.Label17.Text = "６から始まり０で終わる８桁の数字が表示されていれば正常に機能していますのでご購入頂けます。"
        '
        'Label16
        '
        Me.Label16.ForeColor = System.Drawing.Color.Red
        Me.Label16.Location = New System.Drawing.Point(32, 24)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(380, 16)
        Me.Label16.TabIndex = 12
        Me.Label16.Text = "●　本パスワード（ライセンスキー）の使用期限は２年間（７３０日）です。"
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(64, 80)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(468, 16)
        Me.Label19.TabIndex = 11
        Me.Label19.Text = "仮パスワードは６から始まり０で終わる８桁の数字です。[ ６＊＊＊＊＊＊０ ] "
        '
        'Label20
        '
        Me.Label20.ForeColor = System.Drawing.Color.Blue
        Me.Label20.Location = New System.Drawing.Point(32, 64)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(352, 16)
        Me.Label20.TabIndex = 10
        Me.Label20.Text = "●　まず上記の仮パスワードをご確認願います。"
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(56, 288)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(368, 28)
        Me.Label21.TabIndex = 7
        Me.Label21.Text = "ＰＣの使用環境は千差万別にあり、全てに動作確認する事は不可能です。従いまして、動作確認を入念に行うことをお願い致します。"
        '
        'Label22
        '
        Me.Label22.ForeColor = System.Drawing.Color.Blue
        Me.Label22.Location = New System.Drawing.Point(32, 272)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(176, 12)
        Me.Label22.TabIndex = 6
        Me.Label22.Text = "●　動作確認について"
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(64, 240)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(468, 28)
        Me.Label23.TabIndex = 5
        Me.Label23.Text = "お各様が、本ソフト使用中のパソコンのシステム交換及びパソコンの買い換え等により本ソフトが使用できなくなった場合は、その種をお知らせ頂ければ、無償で本パスワード" & _
            "を再発行致します。"
        '
        'Label24
        '
        Me.Label24.ForeColor = System.Drawing.Color.Blue
        Me.Label24.Location = New System.Drawing.Point(40, 224)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(192, 16)
        Me.Label24.TabIndex = 4
        Me.Label24.Text = "★本パスワードの再発行について★"
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(64, 180)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(444, 40)
        Me.Label25.TabIndex = 3
        Me.Label25.Text = "本格使用するＰＣの仮パスワードを購入申し込み時に必ず入力して頂き、そして代金支払いが完了されますと、本格使用するＰＣの本パスワード（ライセンスキー）をお知らせ致" & _
            "します。（このＰＣで使用する場合は上記仮パスワードを入力してください。）"
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(64, 152)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(312, 24)
        Me.Label26.TabIndex = 2
        Me.Label26.Text = "上記仮パスワードはこのＰＣで作成された固有のものです。　　本パスワードはこの仮パスワードを元に生成されます。"
        '
        'Label27
        '
        Me.Label27.ForeColor = System.Drawing.Color.Blue
        Me.Label27.Location = New System.Drawing.Point(32, 136)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(260, 16)
        Me.Label27.TabIndex = 1
        Me.Label27.Text = "●　本パスワード（ライセンスキー）の発行について"
        '
        'Label28
        '
        Me.Label28.ForeColor = System.Drawing.Color.Blue
        Me.Label28.Location = New System.Drawing.Point(32, 116)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(352, 16)
        Me.Label28.TabIndex = 0
        Me.Label28.Text = "●　本ソフトはシェアウェア（１ライセンス／１パソコン）です。"
        '
        'frm購入手続
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(658, 536)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.BtnＵＰ申込)
        Me.Controls.Add(Me.Btn銀行振込)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Vector)
        Me.Controls.Add(Me.閉じる)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm購入手続"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "購入手続き"
        Me.GroupBox3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class

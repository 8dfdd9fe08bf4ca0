<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm登録情報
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
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents 仮パスワード As System.Windows.Forms.TextBox
    Friend WithEvents 本パスワード As System.Windows.Forms.TextBox
    Friend WithEvents 閉じる As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.仮パスワード = New System.Windows.Forms.TextBox()
        Me.本パスワード = New System.Windows.Forms.TextBox()
        Me.閉じる = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(40, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(320, 28)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "パスワードの確認"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(40, 64)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(160, 20)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "【仮パスワード】"
        '
        '仮パスワード
        '
        Me.仮パスワード.BackColor = System.Drawing.Color.White
        Me.仮パスワード.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.仮パスワード.Location = New System.Drawing.Point(208, 60)
        Me.仮パスワード.Name = "仮パスワード"
        Me.仮パスワード.ReadOnly = True
        Me.仮パスワード.Size = New System.Drawing.Size(116, 24)
        Me.仮パスワード.TabIndex = 0
        Me.仮パスワード.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(40, 100)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(160, 20)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "【本パスワード】"
        '
        '本パスワード
        '
        Me.本パスワード.BackColor = System.Drawing.Color.White
        Me.本パスワード.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.本パスワード.Location = New System.Drawing.Point(208, 96)
        Me.本パスワード.Name = "本パスワード"
        Me.本パスワード.ReadOnly = True
        Me.本パスワード.Size = New System.Drawing.Size(116, 24)
        Me.本パスワード.TabIndex = 1
        Me.本パスワード.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '閉じる
        '
        Me.閉じる.Cursor = System.Windows.Forms.Cursors.Hand
        Me.閉じる.Location = New System.Drawing.Point(152, 140)
        Me.閉じる.Name = "閉じる"
        Me.閉じる.Size = New System.Drawing.Size(96, 24)
        Me.閉じる.TabIndex = 2
        Me.閉じる.Text = "閉じる"
        Me.ToolTip1.SetToolTip(Me.閉じる, "画面を閉じます")
        '
        'frm登録情報
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(400, 180)
        Me.Controls.Add(Me.閉じる)
        Me.Controls.Add(Me.本パスワード)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.仮パスワード)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm登録情報"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "パスワードの確認"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class

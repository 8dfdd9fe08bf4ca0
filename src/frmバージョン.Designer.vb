<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmバージョン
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

    Friend WithEvents Label製品名 As System.Windows.Forms.Label
    Friend WithEvents Labelバージョン As System.Windows.Forms.Label
    Friend WithEvents 閉じる As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Label製品名 = New System.Windows.Forms.Label()
        Me.Labelバージョン = New System.Windows.Forms.Label()
        Me.閉じる = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'Label製品名
        '
        Me.Label製品名.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label製品名.Location = New System.Drawing.Point(24, 24)
        Me.Label製品名.Name = "Label製品名"
        Me.Label製品名.Size = New System.Drawing.Size(312, 28)
        Me.Label製品名.TabIndex = 1
        Me.Label製品名.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Labelバージョン
        '
        Me.Labelバージョン.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Labelバージョン.Location = New System.Drawing.Point(24, 64)
        Me.Labelバージョン.Name = "Labelバージョン"
        Me.Labelバージョン.Size = New System.Drawing.Size(312, 20)
        Me.Labelバージョン.TabIndex = 2
        Me.Labelバージョン.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '閉じる
        '
        Me.閉じる.Cursor = System.Windows.Forms.Cursors.Hand
        Me.閉じる.Location = New System.Drawing.Point(132, 104)
        Me.閉じる.Name = "閉じる"
        Me.閉じる.Size = New System.Drawing.Size(96, 24)
        Me.閉じる.TabIndex = 0
        Me.閉じる.Text = "閉じる"
        Me.ToolTip1.SetToolTip(Me.閉じる, "画面を閉じます")
        '
        'frmバージョン
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(360, 144)
        Me.Controls.Add(Me.閉じる)
        Me.Controls.Add(Me.Labelバージョン)
        Me.Controls.Add(Me.Label製品名)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmバージョン"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "バージョン情報"
        Me.ResumeLayout(False)

    End Sub

End Class

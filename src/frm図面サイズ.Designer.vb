<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm図面サイズ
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

    Friend WithEvents GroupBox73 As System.Windows.Forms.GroupBox
    Friend WithEvents Combo図面サイズ As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Btn決定 As System.Windows.Forms.Button

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm図面サイズ))
        Me.GroupBox73 = New System.Windows.Forms.GroupBox()
        Me.Combo図面サイズ = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Btn決定 = New System.Windows.Forms.Button()
        Me.GroupBox73.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox73
        '
        Me.GroupBox73.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupBox73.Controls.Add(Me.Combo図面サイズ)
        Me.GroupBox73.ForeColor = System.Drawing.Color.Red
        Me.GroupBox73.Location = New System.Drawing.Point(80, 48)
        Me.GroupBox73.Name = "GroupBox73"
        Me.GroupBox73.Size = New System.Drawing.Size(104, 48)
        Me.GroupBox73.TabIndex = 50
        Me.GroupBox73.TabStop = False
        Me.GroupBox73.Text = "図面のサイズ"
        '
        'Combo図面サイズ
        '
        Me.Combo図面サイズ.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Combo図面サイズ.Items.AddRange(New Object() {"A1", "A2", "A3", "A4"})
        Me.Combo図面サイズ.Location = New System.Drawing.Point(24, 16)
        Me.Combo図面サイズ.Name = "Combo図面サイズ"
        Me.Combo図面サイズ.Size = New System.Drawing.Size(56, 24)
        Me.Combo図面サイズ.TabIndex = 33
        Me.Combo図面サイズ.Text = "A1"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(48, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(184, 24)
        Me.Label1.TabIndex = 51
        Me.Label1.Text = "図面のサイズを選択してください"
        '
        'Btn決定
        '
        Me.Btn決定.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn決定.Location = New System.Drawing.Point(96, 112)
        Me.Btn決定.Name = "Btn決定"
        Me.Btn決定.Size = New System.Drawing.Size(64, 24)
        Me.Btn決定.TabIndex = 52
        Me.Btn決定.Text = "決　定"
        '
        'frm図面サイズ
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(264, 158)
        Me.Controls.Add(Me.Btn決定)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GroupBox73)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm図面サイズ"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm図面サイズ"
        Me.GroupBox73.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm線反転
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

    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton0 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents Btn決定 As System.Windows.Forms.Button
    Friend WithEvents Btn閉じる As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RadioButton0 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.Btn決定 = New System.Windows.Forms.Button()
        Me.Btn閉じる = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ListView1
        '
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.HideSelection = False
        Me.ListView1.Location = New System.Drawing.Point(12, 12)
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(200, 240)
        Me.ListView1.TabIndex = 0
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "行"
        Me.ColumnHeader1.Width = 36
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "測点"
        Me.ColumnHeader2.Width = 100
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "反転"
        Me.ColumnHeader3.Width = 40
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RadioButton0)
        Me.GroupBox1.Controls.Add(Me.RadioButton1)
        Me.GroupBox1.Controls.Add(Me.RadioButton2)
        Me.GroupBox1.Controls.Add(Me.RadioButton3)
        Me.GroupBox1.Controls.Add(Me.RadioButton4)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(224, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(236, 172)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "前の測点からの斜線"
        '
        'RadioButton0
        '
        Me.RadioButton0.ForeColor = System.Drawing.Color.Black
        Me.RadioButton0.Location = New System.Drawing.Point(16, 24)
        Me.RadioButton0.Name = "RadioButton0"
        Me.RadioButton0.Size = New System.Drawing.Size(212, 24)
        Me.RadioButton0.TabIndex = 0
        Me.RadioButton0.Tag = "0"
        Me.RadioButton0.Text = "反転しない"
        '
        'RadioButton1
        '
        Me.RadioButton1.ForeColor = System.Drawing.Color.Black
        Me.RadioButton1.Location = New System.Drawing.Point(16, 52)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(212, 24)
        Me.RadioButton1.TabIndex = 1
        Me.RadioButton1.Tag = "1"
        Me.RadioButton1.Text = "左側を反転（直線はこの測点の幅）"
        '
        'RadioButton2
        '
        Me.RadioButton2.ForeColor = System.Drawing.Color.Black
        Me.RadioButton2.Location = New System.Drawing.Point(16, 80)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(212, 24)
        Me.RadioButton2.TabIndex = 2
        Me.RadioButton2.Tag = "2"
        Me.RadioButton2.Text = "左側を反転（直線は前の測点の幅）"
        '
        'RadioButton3
        '
        Me.RadioButton3.ForeColor = System.Drawing.Color.Black
        Me.RadioButton3.Location = New System.Drawing.Point(16, 108)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(212, 24)
        Me.RadioButton3.TabIndex = 3
        Me.RadioButton3.Tag = "3"
        Me.RadioButton3.Text = "右側を反転（直線は前の測点の幅）"
        '
        'RadioButton4
        '
        Me.RadioButton4.ForeColor = System.Drawing.Color.Black
        Me.RadioButton4.Location = New System.Drawing.Point(16, 136)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(212, 24)
        Me.RadioButton4.TabIndex = 4
        Me.RadioButton4.Tag = "4"
        Me.RadioButton4.Text = "右側を反転（直線はこの測点の幅）"
        '
        'Btn決定
        '
        Me.Btn決定.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn決定.Location = New System.Drawing.Point(284, 228)
        Me.Btn決定.Name = "Btn決定"
        Me.Btn決定.Size = New System.Drawing.Size(80, 24)
        Me.Btn決定.TabIndex = 2
        Me.Btn決定.Text = "決　定"
        Me.ToolTip1.SetToolTip(Me.Btn決定, "変更データを確定します")
        '
        'Btn閉じる
        '
        Me.Btn閉じる.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn閉じる.Location = New System.Drawing.Point(380, 228)
        Me.Btn閉じる.Name = "Btn閉じる"
        Me.Btn閉じる.Size = New System.Drawing.Size(80, 24)
        Me.Btn閉じる.TabIndex = 3
        Me.Btn閉じる.Text = "閉じる"
        Me.ToolTip1.SetToolTip(Me.Btn閉じる, "画面を閉じます")
        '
        'frm線反転
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(476, 266)
        Me.Controls.Add(Me.Btn閉じる)
        Me.Controls.Add(Me.Btn決定)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ListView1)
        Me.Name = "frm線反転"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "斜線の反転"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class

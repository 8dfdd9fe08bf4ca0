' Designer half of a request form: the constructor builds its controls via InitializeComponent,
' and Dispose frees the component container before base cleanup.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm各種申請書
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components stay Nothing when no container-owned component exists, and are skipped
            ' during finalization.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' In Finally, so base cleanup still runs if releasing components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label100 As Label
    Friend WithEvents Label101 As Label
    Friend WithEvents Label要望件名 As Label
    Friend WithEvents TB要望意見 As TextBox
    Friend WithEvents TB要望名前 As TextBox
    Friend WithEvents Label105 As Label
    Friend WithEvents Label89 As Label
    Friend WithEvents Label29 As Label
    Friend WithEvents Label73 As Label
    Friend WithEvents Label90 As Label
    Friend WithEvents Label94 As Label
End Class

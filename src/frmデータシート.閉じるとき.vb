' When frmデータシート closes, fMain's toolbar state is reset: the ﾂｰﾙﾊﾞｰ図番1 item is unchecked,
' ToolBar図番1 is hidden and its buttons are disabled.
Option Strict Off
Option Explicit On
Partial Public Class frmデータシート
    Inherits System.Windows.Forms.Form

#Region "フォームが閉じられるとき"
    ''' <summary>
    ''' e.Cancel is never set, so the close always goes ahead after these resets run.
    ''' </summary>
    Private Sub frmデータシート_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        fMain.ﾂｰﾙﾊﾞｰ図番1.Checked = False
        fMain.ToolBar図番1.Visible = False
        ' Only Enabled is cleared on these buttons, so they stay on the toolbar but greyed out.
        fMain.TSB保存.Enabled = False
        fMain.TSBＤＸＦ.Enabled = False
        fMain.TSB印刷.Enabled = False
        fMain.TSBビュー.Enabled = False
        fMain.TSBﾍﾟｰｼﾞ設定.Enabled = False
        fMain.TSB入力.Enabled = False
        fMain.TSB設定.Enabled = False
        fMain.TSB線反転.Enabled = False
        fMain.TSB展開図.Enabled = False
        fMain.TSBエクセル.Enabled = False
        fMain.TSB数量表.Enabled = False
        fMain.TSBＣＡＤ.Enabled = False
    End Sub
#End Region

End Class

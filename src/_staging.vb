' 仮置き: 作業用の一時的な置き場（main には入れない）。各担当が本物を書いたら該当部分を消す。
Public Class frm線反転
    Inherits Form
End Class
Partial Public Class frmデータ入力
    Sub 自動段変用()
    End Sub
End Class
Partial Public Class frmMain
    ' 仮置き: frmMain.12.vb（HO_CAD）が入るまで frmMain.17.vb の呼び先。
    Private Sub ＨＯ_ＣＡＤpao作図1_Click(sender As Object, e As EventArgs)
    End Sub
    Private Sub ＨＯ_ＣＡＤ作図1_Click(sender As Object, e As EventArgs)
    End Sub
End Class

' 仮置き: 作業用の一時的な置き場（main には入れない）。各担当が本物を書いたら該当部分を消す。
Partial Public Class frmデータ入力
    Sub 自動段変用()
    End Sub
End Class

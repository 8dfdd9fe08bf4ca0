Partial Class frm図面詳細設定
    Inherits System.Windows.Forms.Form

End Class

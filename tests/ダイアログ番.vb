Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' テスト用: 処理の間に開いたモーダルのダイアログ（MessageBox と ShowDialog のフォーム）を記録して閉じます。
''' 応答が True を返したダイアログは応答の側で閉じたものとします。
''' </summary>
Public Class ダイアログ番
    Public ReadOnly 記録 As New List(Of String)
    Public ReadOnly 開いたフォーム As New List(Of Form)
    Public 応答 As Func(Of Form, Boolean)
    Public 既定の結果 As DialogResult = DialogResult.Cancel

    Public Shared Function 本文(f As Form) As String
        Dim fi = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        If fi Is Nothing Then Return f.Text
        Return f.Text & "|" & CStr(fi.GetValue(f))
    End Function

    Public Sub 実行(処理 As Action)
        Dim t As New Timer With {.Interval = 30}
        AddHandler t.Tick,
            Sub()
                Dim fs = Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal AndAlso x.Visible AndAlso Not 開いたフォーム.Contains(x)).ToList()
                If fs.Count = 0 Then Exit Sub
                Dim f = fs.Last()
                開いたフォーム.Add(f)
                記録.Add(本文(f))
                If 応答 IsNot Nothing AndAlso 応答(f) Then Exit Sub
                f.DialogResult = 既定の結果
            End Sub
        t.Start()
        Try
            処理()
        Finally
            t.Stop()
            t.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' 開いているフォームをすべて破棄します（Mono では、表示したまま破棄しないフォームのファイナライザーが落ちるため）。
    ''' </summary>
    Public Shared Sub 後片付け()
        For Each f In Application.OpenForms.Cast(Of Form)().Reverse().ToList()
            f.Dispose()
        Next
    End Sub

    ''' <summary>
    ''' Mono のファイルダイアログなら、ファイル名を入れて「Save」/「Open」を押します。
    ''' </summary>
    Public Shared Function ファイル名を入れる(d As Form, パス As String) As Boolean
        Dim 名前欄 = d.Controls.OfType(Of ComboBox)().FirstOrDefault(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
        Dim 決定 = d.Controls.OfType(Of Button)().FirstOrDefault(Function(b) b.Text = "Save" OrElse b.Text = "Open")
        If 名前欄 Is Nothing OrElse 決定 Is Nothing Then Return False
        名前欄.Text = パス
        決定.PerformClick()
        Return True
    End Function

    ''' <summary>
    ''' プログラムの起動（New frmMain と Show）から、新規作成 → 図面サイズの決定までを行い、2 測点の新しいシートを開きます。
    ''' 決定のあとに開いたままのデータ入力画面は閉じます。
    ''' </summary>
    Public Function 新規シート() As frmMain
        Dim f As New frmMain
        実行(Sub() f.Show())
        実行(Sub()
               f.新規1.PerformClick()
               Application.OpenForms.OfType(Of frm図面サイズ)().First().Btn決定.PerformClick()
           End Sub)
        For Each d In Application.OpenForms.OfType(Of frmデータ入力)().ToList()
            d.Close()
        Next
        Return f
    End Function

    Public Function 含む(語 As String) As Boolean
        Return 記録.Any(Function(x) x.Contains(語))
    End Function
End Class

''' <summary>テストクラスの基底: テストの後に開いているフォームをすべて破棄します。</summary>
Public MustInherit Class 画面テスト
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        ダイアログ番.後片付け()
    End Sub
End Class

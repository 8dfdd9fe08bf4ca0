Imports Microsoft.Win32
Imports System.Drawing.Imaging
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any runtime error jumps to L1 and ends the handler silently; for example, a missing
        ' registry key leaves KeyReg as Nothing, so the next GetValue raises an error and the
        ' toolbar buttons stay disabled.
        On Error GoTo L1
        Dim fm操作 As New frm操作説明
        Dim rn As New System.Random
        Dim R認証 As New frm認証
        Dim KensaK As String
        Dim strEndday As Date
        Dim intDay As Long
        Dim Hp番号 As String
        Dim kp番号 As String
        Dim s As String
        Dim keyPass As String
        fMain = Me
        IsMdiContainer = True
        ｽﾃｰﾀｽﾊﾞｰ1.Checked = True
        ﾂｰﾙﾊﾞｰ図番1.Checked = False
        ToolBar図番1.Visible = False
        ' These buttons start disabled, and nothing in this handler enables them again.
        TSBﾍﾟｰｼﾞ設定.Enabled = False
        TSB入力.Enabled = False
        TSB線反転.Enabled = False
        TSB印刷.Enabled = False
        TSB展開図.Enabled = False
        TSBビュー.Enabled = False
        TSB保存.Enabled = False
        TSBエクセル.Enabled = False
        TSB数量表.Enabled = False
        TSB設定.Enabled = False
        TSBＣＡＤ.Enabled = False
        TSBＤＸＦ.Enabled = False
        Dim KeyReg As RegistryKey
        KeyReg = Registry.CurrentUser
        KeyReg = KeyReg.OpenSubKey("Software\OBTARIX Office\tenkaizu2")
        keyPass = KeyReg.GetValue("仮PassNO")
        KensaK = KeyReg.GetValue("Ksetumei")
        KeyReg = Registry.CurrentUser
        KeyReg = KeyReg.OpenSubKey("Software\snd\ten2")
        strEndday = KeyReg.GetValue("EndDay")
        ' CInt then "/" gives a Double, which is turned back into a string. For example, "1000"
        ' becomes 1000 / 5 * 4 + 250025 = 251025, stored as "251025". It is later compared with
        ' HPNO as text.
        kp番号 = CStr(CInt(keyPass) / 5 * 4 + 250025)
        KeyReg = Registry.CurrentUser
        KeyReg = KeyReg.OpenSubKey("Software\snd\ten2")
        Hp番号 = KeyReg.GetValue("HPNO")
        KeyReg.Close()

        ' DateString is today's date. DateDiff counts the days from today to EndDay, so the result
        ' is positive while EndDay is still ahead; today Jan 1 and EndDay Jan 20 gives 19.
        intDay = DateDiff("d", DateString, strEndday)
        If intDay >= 31 And Hp番号 = kp番号 Then
            ライセンス認証Menu.Enabled = False
            Me.Text = "ＨＳ面積・展開図２"
            ToolStripLabel1.Visible = False
            ToolStripLabel2.Visible = False
        Else
            ' With 1 to 30 days left, the title stays the full one but a warning shows the count.
            If intDay >= 1 And intDay <= 30 Then
                ライセンス認証Menu.Enabled = True

                Me.Text = "ＨＳ面積・展開図２"
                ToolStripLabel1.Text = "ライセンス" & vbCrLf & "使用期限"
                ToolStripLabel2.Text = strEndday & vbCrLf & "（残り" & intDay & "日）"
                ToolStripLabel2.ForeColor = Color.Red
                MessageBox.Show("＜ライセンスの使用期限について＞" & vbCr & vbCr & vbCr & "　ライセンスの使用期限が 【 残り " & intDay & "日 】 となりました。" & vbCr & "　引き続きご使用を希望の方はライセンスキーを再取得してください。" & vbCr & vbCr & "　ライセンスキーを再取得済みの方はライセンス認証をして下さい。" & vbCr, "ライセンス再取得", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ElseIf intDay <= 0 And CDbl(Hp番号) > 48000000 Then
                ライセンス認証Menu.Enabled = True

                Me.Text = "ＨＳ面積・展開図２（サンプル版）"
                ToolStripLabel1.Text = "ライセンス" & vbCrLf & "使用期限"
                ToolStripLabel2.Text = "期限切れ" & vbCrLf & "（残り０日）"
                ToolStripLabel2.ForeColor = Color.Red
                MessageBox.Show("＜ライセンスの使用期限が切れました＞" & vbCr & vbCr & vbCr & "　ライセンスの使用期限が切れましたので引き続き" & vbCr & "　ご使用を希望の方はライセンスキーを再取得してください。" & vbCr & vbCr & "　ライセンスキーを再取得済みの方はライセンス認証をして下さい。" & vbCr, "ライセンス再取得", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ElseIf Hp番号 Is Nothing Then
                ライセンス認証Menu.Enabled = True
                Me.Text = "ＨＳ面積・展開図２（サンプル版）"
                ToolStripLabel1.Text = "ライセンス" & vbCrLf & "使用期限"
                ToolStripLabel2.Text = "未取得" & vbCrLf & "（残り０日）"
                ToolStripLabel2.ForeColor = Color.Red

                ' After the dialog, control jumps to L0, skipping the stored-number renewal.
                R認証.ShowDialog()
                GoTo L0
            End If

            If Hp番号 = kp番号 Then
                ' Next returns 6000000 to 6999998. Multiplying by ten gives 60000000 to 69999980,
                ' so s / 5 * 4 in a later run is a whole number within Int32.
                s = rn.Next(6000000, 6999999) * 10
                KeyReg = Registry.CurrentUser
                KeyReg = KeyReg.CreateSubKey("software\OBTARIX Office\tenkaizu2")
                KeyReg.SetValue("仮PassNO", s)
                KeyReg = Registry.CurrentUser
                KeyReg = KeyReg.CreateSubKey("software\snd\ten2")
                KeyReg.SetValue("KPNO", s)
                KeyReg.Close()

            Else
                R認証.ShowDialog()
                Exit Sub
            End If
        End If
L0:
        ' The operating guide appears when Ksetumei is absent or "2".
        If KensaK Is Nothing Or KensaK = "2" Then
            fm操作.ShowDialog()
        End If
        Exit Sub
' Reached only through an error.
L1:
    End Sub

    Private Sub frmMain_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        On Error GoTo L0
        ' The hint labels are rewritten on every repaint, and errors are ignored.
        StatusLabel1.Text = "操作ヒント"
        StatusLabel2.Text = "F1 キーでヘルプ表示"
        StatusLabel3.Text = "新規または既存のファイルを読み込んで下さい"
L0:
    End Sub

End Class

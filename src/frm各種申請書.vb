' Collects the details for several kinds of application on tabbed pages and sends each one as a
' plain-text e-mail. On load, the form picks its starting tab from a text value read off fMain.
' Each page follows the same pattern: its send button builds a fresh SMTP client and message,
' fills the body from that page's text boxes, sends it and disposes both objects, and its reset
' button clears the same text boxes after a Yes/No confirmation. Buttons share a hover highlight
' through MouseEnter/MouseLeave pairs, and the first page chains its text boxes so that Enter
' moves focus to the next field. The handlers share no state beyond the controls, so the pages can
' be used in any order.
Partial Public Class frm各種申請書
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Chooses the tab shown when the form opens by reading the text of fMain.TSL申請書 when this form
    ''' loads, so the caller must set that text before showing the form.
    ''' </summary>
    Private Sub frm各種申請書_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Any runtime error in this handler jumps straight to the empty label at the end, so a
        ' failure here never stops the form from opening; it simply stays on whatever tab is
        ' already selected.
        On Error GoTo ERR_Renamed

        ' Only the exact strings "0" to "5" map to tab indexes 0 to 5. Any other text, including
        ' an empty string or " 1" with a space, matches no branch and leaves the current tab
        ' unchanged.
        If fMain.TSL申請書.Text = "0" Then
            TabControl1.SelectedIndex = 0
        ElseIf fMain.TSL申請書.Text = "1" Then
            TabControl1.SelectedIndex = 1
        ElseIf fMain.TSL申請書.Text = "2" Then
            TabControl1.SelectedIndex = 2
        ElseIf fMain.TSL申請書.Text = "3" Then
            TabControl1.SelectedIndex = 3
        ElseIf fMain.TSL申請書.Text = "4" Then
            TabControl1.SelectedIndex = 4
        ElseIf fMain.TSL申請書.Text = "5" Then
            TabControl1.SelectedIndex = 5
        End If
        Exit Sub
' The label does nothing and the handler ends, so errors are silently discarded instead of being
' reported.
ERR_Renamed:
    End Sub

    ''' <summary>
    ''' Sends the first page's entries as one e-mail. A new client and message are created on every
    ''' click and released in Finally, so nothing carries over between sends and a second click
    ''' repeats the whole process.
    ''' </summary>
    Private Sub Btn新規送信_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn新規送信.Click
        'パラメータにSMTPサーバのホスト名を指定し、SmtpClientオブジェクトを初期化
        Dim sc As New System.Net.Mail.SmtpClient("smtp.mail.example")
        ' Requests an encrypted connection to the server; if the server cannot provide one, Send
        ' fails with an SmtpException, which is shown below.
        sc.EnableSsl = True

        '送信者を指定
        Dim fromAddress As String = "info@mail.example"

        '宛先を指定
        Dim toAddress As String = "info@mail.example"

        'MailMessageオブジェクトの作成
        'メールアドレスだけでなく名前も同時に指定することもできる
        Dim msg As New System.Net.Mail.MailMessage( _
        fromAddress, _
        toAddress)

        '件名を設定
        msg.Subject = Label新規件名.Text

        'メール本文を設定
        '改行コードは\r\nとする
        Dim sBuf As String = ""
        sBuf = sBuf & "◇[お名前]　" & TB新規名前.Text & vbCrLf
        sBuf = sBuf & "◇[メールアドレス]　" & TB新規アドレス.Text & vbCrLf
        ' The planned payment date is built by joining the three boxes with fixed era and unit
        ' characters and is not parsed, so blank year, month and day boxes yield "平成年月日".
        sBuf = sBuf & "◇[送金予定日]　" & "平成" & TB新規年.Text & "年" & TB新規月.Text & "月" & TB新規日.Text & "日" & vbCrLf
        sBuf = sBuf & "◇[電話番号]　" & TB新規電話.Text & vbCrLf
        sBuf = sBuf & "◇[ＦＡＸ番号]　" & TB新規ＦＡＸ.Text & vbCrLf
        sBuf = sBuf & "◇[住所]　" & TB新規住所.Text & vbCrLf
        sBuf = sBuf & "◇[法人名]　" & TB新規法人名.Text & vbCrLf
        sBuf = sBuf & "◇[仮パスワード]　" & TB新規仮パスワード.Text & vbCrLf
        ' These two lines are fixed text, not user input, so the software name and the fee on this
        ' page change only by editing the code.
        sBuf = sBuf & "◇[ソフト名]　ＨＳ面積・展開図２" & vbCrLf
        sBuf = sBuf & "◇[ソフト代]　５，４００円" & vbCrLf
        sBuf = sBuf & "◇[意見・質問]　" & TB新規要望.Text & vbCrLf
        msg.Body = sBuf

        'メッセージを送信する
        Try
            ' Send blocks the UI thread until the server answers, so the form does not respond
            ' while mail is being sent.
            sc.Send(msg)
            System.Windows.Forms.MessageBox.Show("送信しました")
        Catch ex As System.Net.Mail.SmtpException
            ' Only SmtpException is caught and its message shown; any other exception type raised
            ' by Send leaves this handler after Finally has run.
            System.Windows.Forms.MessageBox.Show(ex.Message)
        Finally
            ' Finally runs on success and on failure alike, so the message and client are always
            ' released before the handler exits.
            msg.Dispose()
            sc.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Clears every input box on the first page, but only after the user confirms in a Yes/No
    ''' dialog.
    ''' </summary>
    Private Sub Btn新規リセット_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn新規リセット.Click
        Dim a As Object
        a = MessageBox.Show("入力データをリセットしますか？", "HS切削＆オーバーレイ", _
   MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        ' The result is held in an Object but is still compared with the DialogResult values; with
        ' Yes/No buttons only these two cases can occur, and No leaves all fields as they were.
        Select Case (a)
            Case DialogResult.Yes
                TB新規名前.Text = ""
                TB新規アドレス.Text = ""
                TB新規年.Text = ""
                TB新規月.Text = ""
                TB新規日.Text = ""
                TB新規電話.Text = ""
                TB新規ＦＡＸ.Text = ""
                TB新規住所.Text = ""
                TB新規法人名.Text = ""
                TB新規仮パスワード.Text = ""
                TB新規要望.Text = ""
            Case DialogResult.No
                Exit Sub
        End Select
    End Sub

    ''' <summary>
    ''' Highlights the send button while the pointer is over it; the paired MouseLeave handler
    ''' resets it to WhiteSmoke, so any other BackColor given to this button is lost after the first
    ''' hover.
    ''' </summary>
    Private Sub btn新規送信_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn新規送信.MouseEnter
        Btn新規送信.BackColor = Color.LightSkyBlue
    End Sub

    ''' <summary>
    ''' Restores the resting colour used by every button on this form.
    ''' </summary>
    Private Sub btn新規送信_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn新規送信.MouseLeave
        Btn新規送信.BackColor = Color.WhiteSmoke
    End Sub

    Private Sub btn新規リセット_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn新規リセット.MouseEnter
        Btn新規リセット.BackColor = Color.LightSkyBlue
    End Sub

    Private Sub btn新規リセット_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn新規リセット.MouseLeave
        Btn新規リセット.BackColor = Color.WhiteSmoke
    End Sub

    ''' <summary>
    ''' Enter (character 13) moves focus from the name box to the address box. The handlers that
    ''' follow walk the fields in on-screen order: address, year, month, day, phone, fax, address
    ''' line, company name, temporary password.
    ''' </summary>
    Private Sub TB新規名前_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TB新規名前.KeyPress
        ' e.Handled is not set, so the key press still reaches the text box as usual after focus
        ' has moved.
        If e.KeyChar = Chr(13) Then
            TB新規アドレス.Focus()
        End If
    End Sub

    Private Sub TB新規アドレス_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TB新規アドレス.KeyPress
        If e.KeyChar = Chr(13) Then
            TB新規年.Focus()
        End If
    End Sub

    Private Sub TB新規年_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TB新規年.KeyPress
        If e.KeyChar = Chr(13) Then
            TB新規月.Focus()
        End If
    End Sub

    Private Sub TB新規月_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TB新規月.KeyPress
        If e.KeyChar = Chr(13) Then
            TB新規日.Focus()
        End If
    End Sub

    Private Sub TB新規日_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TB新規日.KeyPress
        If e.KeyChar = Chr(13) Then
            TB新規電話.Focus()
        End If
    End Sub

    Private Sub TB新規電話_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TB新規電話.KeyPress
        If e.KeyChar = Chr(13) Then
            TB新規ＦＡＸ.Focus()
        End If
    End Sub

    Private Sub TB新規ＦＡＸ_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TB新規ＦＡＸ.KeyPress
        If e.KeyChar = Chr(13) Then
            TB新規住所.Focus()
        End If
    End Sub

    Private Sub TB新規住所_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TB新規住所.KeyPress
        If e.KeyChar = Chr(13) Then
            TB新規法人名.Focus()
        End If
    End Sub

    Private Sub TB新規法人名_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TB新規法人名.KeyPress
        If e.KeyChar = Chr(13) Then
            TB新規仮パスワード.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The temporary-password box is the end of the chain and sends focus back to the name box, so
    ''' pressing Enter repeatedly cycles through the fields. The comment box is not part of this
    ''' chain.
    ''' </summary>
    Private Sub TB新規仮パスワード_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TB新規仮パスワード.KeyPress
        If e.KeyChar = Chr(13) Then
            TB新規名前.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Sends the update page's entries with the same connect, build, send and dispose steps as the
    ''' first page's send handler, and with the same sender, recipient and server.
    ''' </summary>
    Private Sub Btn更新送信_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn更新送信.Click
        'パラメータにSMTPサーバのホスト名を指定し、SmtpClientオブジェクトを初期化
        Dim sc As New System.Net.Mail.SmtpClient("smtp.mail.example")
        sc.EnableSsl = True

        '送信者を指定
        Dim fromAddress As String = "info@mail.example"

        '宛先を指定
        Dim toAddress As String = "info@mail.example"

        'MailMessageオブジェクトの作成
        'メールアドレスだけでなく名前も同時に指定することもできる
        Dim msg As New System.Net.Mail.MailMessage( _
        fromAddress, _
        toAddress)

        '件名を設定
        msg.Subject = Label更新件名.Text

        'メール本文を設定
        '改行コードは\r\nとする
        Dim sBuf As String = ""
        sBuf = sBuf & "◇[お名前]　" & TB更新名前.Text & vbCrLf
        sBuf = sBuf & "◇[メールアドレス]　" & TB更新アドレス.Text & vbCrLf
        sBuf = sBuf & "◇[送金予定日]　" & "平成" & TB更新年.Text & "年" & TB更新月.Text & "月" & TB更新日.Text & "日" & vbCrLf
        sBuf = sBuf & "◇[電話番号]　" & TB更新電話.Text & vbCrLf
        sBuf = sBuf & "◇[ＦＡＸ番号]　" & TB更新ＦＡＸ.Text & vbCrLf
        sBuf = sBuf & "◇[住所]　" & TB更新住所.Text & vbCrLf
        sBuf = sBuf & "◇[法人名]　" & TB更新法人名.Text & vbCrLf
        ' Unlike the first page, this body carries both an old main password and a new temporary
        ' password, each taken as typed.
        sBuf = sBuf & "◇[本パスワード（旧）]　" & TB更新本パスワード旧.Text & vbCrLf
        sBuf = sBuf & "◇[仮パスワード（新）]　" & TB更新仮パスワード新.Text & vbCrLf
        sBuf = sBuf & "◇[ソフト名]　ＨＳ面積・展開図２" & vbCrLf
        ' The fee line is fixed text and differs from the first page's amount, so each page
        ' carries its own price.
        sBuf = sBuf & "◇[ソフト代]　３，２４０円" & vbCrLf
        sBuf = sBuf & "◇[意見・質問]　" & TB更新要望.Text & vbCrLf
        msg.Body = sBuf

        'メッセージを送信する
        Try
            sc.Send(msg)
            System.Windows.Forms.MessageBox.Show("送信しました")
        Catch ex As System.Net.Mail.SmtpException
            System.Windows.Forms.MessageBox.Show(ex.Message)
        Finally
            msg.Dispose()
            sc.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Confirms and then clears the update page, including both password boxes; choosing No keeps
    ''' everything.
    ''' </summary>
    Private Sub Btn更新リセット_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn更新リセット.Click
        Dim a As Object
        a = MessageBox.Show("入力データをリセットしますか？", "HS切削＆オーバーレイ", _
   MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        Select Case (a)
            Case DialogResult.Yes
                TB更新名前.Text = ""
                TB更新アドレス.Text = ""
                TB更新年.Text = ""
                TB更新月.Text = ""
                TB更新日.Text = ""
                TB更新電話.Text = ""
                TB更新ＦＡＸ.Text = ""
                TB更新住所.Text = ""
                TB更新法人名.Text = ""
                TB更新本パスワード旧.Text = ""
                TB更新仮パスワード新.Text = ""
                TB更新要望.Text = ""
            Case DialogResult.No
                Exit Sub
        End Select
    End Sub

    ''' <summary>
    ''' Hover highlight for the update page's send button, matching the other pages.
    ''' </summary>
    Private Sub btn更新送信_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn更新送信.MouseEnter
        Btn更新送信.BackColor = Color.LightSkyBlue
    End Sub

    Private Sub btn更新送信_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn更新送信.MouseLeave
        Btn更新送信.BackColor = Color.WhiteSmoke
    End Sub

    Private Sub btn更新リセット_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn更新リセット.MouseEnter
        Btn更新リセット.BackColor = Color.LightSkyBlue
    End Sub

    Private Sub btn更新リセット_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn更新リセット.MouseLeave
        Btn更新リセット.BackColor = Color.WhiteSmoke
    End Sub

    ''' <summary>
    ''' Sends the third page's entries using the same field set as the update page, but with its own
    ''' subject label and its own fixed fee line.
    ''' </summary>
    Private Sub Btnアップ送信_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnアップ送信.Click
        'パラメータにSMTPサーバのホスト名を指定し、SmtpClientオブジェクトを初期化
        Dim sc As New System.Net.Mail.SmtpClient("smtp.mail.example")
        sc.EnableSsl = True

        '送信者を指定
        Dim fromAddress As String = "info@mail.example"

        '宛先を指定
        Dim toAddress As String = "info@mail.example"

        'MailMessageオブジェクトの作成
        'メールアドレスだけでなく名前も同時に指定することもできる
        Dim msg As New System.Net.Mail.MailMessage( _
        fromAddress, _
        toAddress)

        '件名を設定
        msg.Subject = Labelアップ件名.Text

        'メール本文を設定
        '改行コードは\r\nとする
        Dim sBuf As String = ""
        sBuf = sBuf & "◇[お名前]　" & TBアップ名前.Text & vbCrLf
        sBuf = sBuf & "◇[メールアドレス]　" & TBアップアドレス.Text & vbCrLf
        sBuf = sBuf & "◇[送金予定日]　" & "平成" & TBアップ年.Text & "年" & TBアップ月.Text & "月" & TBアップ日.Text & "日" & vbCrLf
        sBuf = sBuf & "◇[電話番号]　" & TBアップ電話.Text & vbCrLf
        sBuf = sBuf & "◇[ＦＡＸ番号]　" & TBアップＦＡＸ.Text & vbCrLf
        sBuf = sBuf & "◇[住所]　" & TBアップ住所.Text & vbCrLf
        sBuf = sBuf & "◇[法人名]　" & TBアップ法人名.Text & vbCrLf
        ' The password labels here leave out the full-width brackets used on the update page, so
        ' text that searches the received mail for label strings must allow for both forms.
        sBuf = sBuf & "◇[本パスワード旧]　" & TBアップ本パスワード旧.Text & vbCrLf
        sBuf = sBuf & "◇[仮パスワード新]　" & TBアップ仮パスワード新.Text & vbCrLf
        sBuf = sBuf & "◇[ソフト名]　ＨＳ面積・展開図２" & vbCrLf
        ' Fixed fee text for this page; it is not calculated from any input.
        sBuf = sBuf & "◇[ソフト代]　２，２５０円" & vbCrLf
        sBuf = sBuf & "◇[意見・質問]　" & TBアップ要望.Text & vbCrLf
        msg.Body = sBuf

        'メッセージを送信する
        Try
            sc.Send(msg)
            System.Windows.Forms.MessageBox.Show("送信しました")
        Catch ex As System.Net.Mail.SmtpException
            System.Windows.Forms.MessageBox.Show(ex.Message)
        Finally
            msg.Dispose()
            sc.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Confirms and then clears every input box on the third page.
    ''' </summary>
    Private Sub Btnアップリセット_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnアップリセット.Click
        Dim a As Object
        a = MessageBox.Show("入力データをリセットしますか？", "HS切削＆オーバーレイ", _
   MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        Select Case (a)
            Case DialogResult.Yes
                TBアップ名前.Text = ""
                TBアップアドレス.Text = ""
                TBアップ年.Text = ""
                TBアップ月.Text = ""
                TBアップ日.Text = ""
                TBアップ電話.Text = ""
                TBアップＦＡＸ.Text = ""
                TBアップ住所.Text = ""
                TBアップ法人名.Text = ""
                TBアップ本パスワード旧.Text = ""
                TBアップ仮パスワード新.Text = ""
                TBアップ要望.Text = ""
            Case DialogResult.No
                Exit Sub
        End Select
    End Sub

    ''' <summary>
    ''' Hover highlight for the third page's send button.
    ''' </summary>
    Private Sub btnアップ送信_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btnアップ送信.MouseEnter
        Btnアップ送信.BackColor = Color.LightSkyBlue
    End Sub

    Private Sub btnアップ送信_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btnアップ送信.MouseLeave
        Btnアップ送信.BackColor = Color.WhiteSmoke
    End Sub

    Private Sub btnアップリセット_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btnアップリセット.MouseEnter
        Btnアップリセット.BackColor = Color.LightSkyBlue
    End Sub

    Private Sub btnアップリセット_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btnアップリセット.MouseLeave
        Btnアップリセット.BackColor = Color.WhiteSmoke
    End Sub

    ''' <summary>
    ''' Sends the reissue page's entries. The fields match the update page's, but the fee line holds
    ''' a formula instead of an amount.
    ''' </summary>
    Private Sub Btn再発行送信_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn再発行送信.Click
        'パラメータにSMTPサーバのホスト名を指定し、SmtpClientオブジェクトを初期化
        Dim sc As New System.Net.Mail.SmtpClient("smtp.mail.example")
        sc.EnableSsl = True

        '送信者を指定
        Dim fromAddress As String = "info@mail.example"

        '宛先を指定
        Dim toAddress As String = "info@mail.example"

        'MailMessageオブジェクトの作成
        'メールアドレスだけでなく名前も同時に指定することもできる
        Dim msg As New System.Net.Mail.MailMessage( _
        fromAddress, _
        toAddress)

        '件名を設定
        msg.Subject = Label再発行件名.Text

        'メール本文を設定
        '改行コードは\r\nとする
        Dim sBuf As String = ""
        sBuf = sBuf & "◇[お名前]　" & TB再発行名前.Text & vbCrLf
        sBuf = sBuf & "◇[メールアドレス]　" & TB再発行アドレス.Text & vbCrLf
        sBuf = sBuf & "◇[送金予定日]　" & "平成" & TB再発行年.Text & "年" & TB再発行月.Text & "月" & TB再発行日.Text & "日" & vbCrLf
        sBuf = sBuf & "◇[電話番号]　" & TB再発行電話.Text & vbCrLf
        sBuf = sBuf & "◇[ＦＡＸ番号]　" & TB再発行ＦＡＸ.Text & vbCrLf
        sBuf = sBuf & "◇[住所]　" & TB再発行住所.Text & vbCrLf
        sBuf = sBuf & "◇[法人名]　" & TB再発行法人名.Text & vbCrLf
        sBuf = sBuf & "◇[本パスワード旧]　" & TB再発行本パスワード旧.Text & vbCrLf
        sBuf = sBuf & "◇[仮パスワード新]　" & TB再発行仮パスワード新.Text & vbCrLf
        sBuf = sBuf & "◇[ソフト名]　ＨＳ面積・展開図２" & vbCrLf
        ' The fee formula is sent as literal text and nothing here evaluates it; for 12 months of
        ' use it would read 5,400 ÷ 24 × 12 × 0.6 = 1,620 yen, left for the recipient to work out.
        sBuf = sBuf & "◇[再発行代]　＝５，４００円／２４(月)ｘ使用月数ｘ０．６" & vbCrLf
        sBuf = sBuf & "◇[意見・質問]　" & TB再発行要望.Text & vbCrLf
        msg.Body = sBuf

        'メッセージを送信する
        Try
            sc.Send(msg)
            System.Windows.Forms.MessageBox.Show("送信しました")
        Catch ex As System.Net.Mail.SmtpException
            System.Windows.Forms.MessageBox.Show(ex.Message)
        Finally
            msg.Dispose()
            sc.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Confirms and then clears every input box on the reissue page.
    ''' </summary>
    Private Sub Btn再発行リセット_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn再発行リセット.Click
        Dim a As Object
        a = MessageBox.Show("入力データをリセットしますか？", "HS切削＆オーバーレイ", _
   MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        Select Case (a)
            Case DialogResult.Yes
                TB再発行名前.Text = ""
                TB再発行アドレス.Text = ""
                TB再発行年.Text = ""
                TB再発行月.Text = ""
                TB再発行日.Text = ""
                TB再発行電話.Text = ""
                TB再発行ＦＡＸ.Text = ""
                TB再発行住所.Text = ""
                TB再発行法人名.Text = ""
                TB再発行本パスワード旧.Text = ""
                TB再発行仮パスワード新.Text = ""
                TB再発行要望.Text = ""
            Case DialogResult.No
                Exit Sub
        End Select
    End Sub

    ''' <summary>
    ''' Hover highlight for the reissue page's send button.
    ''' </summary>
    Private Sub btn再発行送信_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn再発行送信.MouseEnter
        Btn再発行送信.BackColor = Color.LightSkyBlue
    End Sub

    Private Sub btn再発行送信_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn再発行送信.MouseLeave
        Btn再発行送信.BackColor = Color.WhiteSmoke
    End Sub

    Private Sub btn再発行リセット_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn再発行リセット.MouseEnter
        Btn再発行リセット.BackColor = Color.LightSkyBlue
    End Sub

    Private Sub btn再発行リセット_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn再発行リセット.MouseLeave
        Btn再発行リセット.BackColor = Color.WhiteSmoke
    End Sub

    ''' <summary>
    ''' Sends the registration page's entries. This body has no payment date, fax or fee line, and
    ''' puts the address before the phone number.
    ''' </summary>
    Private Sub Btn登録送信_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn登録送信.Click
        'パラメータにSMTPサーバのホスト名を指定し、SmtpClientオブジェクトを初期化
        Dim sc As New System.Net.Mail.SmtpClient("smtp.mail.example")
        sc.EnableSsl = True

        '送信者を指定
        Dim fromAddress As String = "info@mail.example"

        '宛先を指定
        Dim toAddress As String = "info@mail.example"

        'MailMessageオブジェクトの作成
        'メールアドレスだけでなく名前も同時に指定することもできる
        Dim msg As New System.Net.Mail.MailMessage( _
        fromAddress, _
        toAddress)

        '件名を設定
        msg.Subject = Label登録件名.Text

        'メール本文を設定
        '改行コードは\r\nとする
        Dim sBuf As String = ""
        sBuf = sBuf & "◇[お名前]　" & TB登録名前.Text & vbCrLf
        sBuf = sBuf & "◇[メールアドレス]　" & TB登録アドレス.Text & vbCrLf
        sBuf = sBuf & "◇[住所]　" & TB登録住所.Text & vbCrLf
        sBuf = sBuf & "◇[電話番号]　" & TB登録電話.Text & vbCrLf
        sBuf = sBuf & "◇[法人名]　" & TB登録法人名.Text & vbCrLf
        ' The main password is placed in the body exactly as entered.
        sBuf = sBuf & "◇[本パスワード]　" & TB登録本パスワード.Text & vbCrLf
        sBuf = sBuf & "◇[ソフト名]　ＨＳ面積・展開図２" & vbCrLf
        sBuf = sBuf & "◇[意見・質問]　" & TB登録要望.Text & vbCrLf
        msg.Body = sBuf

        'メッセージを送信する
        Try
            sc.Send(msg)
            System.Windows.Forms.MessageBox.Show("送信しました")
        Catch ex As System.Net.Mail.SmtpException
            System.Windows.Forms.MessageBox.Show(ex.Message)
        Finally
            msg.Dispose()
            sc.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Confirms and then clears the seven registration fields; choosing No leaves them untouched.
    ''' </summary>
    Private Sub Btn登録リセット_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn登録リセット.Click
        Dim a As Object
        a = MessageBox.Show("入力データをリセットしますか？", "HS切削＆オーバーレイ", _
   MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        Select Case (a)
            Case DialogResult.Yes
                TB登録名前.Text = ""
                TB登録アドレス.Text = ""
                TB登録住所.Text = ""
                TB登録電話.Text = ""
                TB登録法人名.Text = ""
                TB登録本パスワード.Text = ""
                TB登録要望.Text = ""
            Case DialogResult.No
                Exit Sub
        End Select
    End Sub

    ''' <summary>
    ''' Hover highlight for the registration page's send button.
    ''' </summary>
    Private Sub btn登録送信_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn登録送信.MouseEnter
        Btn登録送信.BackColor = Color.LightSkyBlue
    End Sub

    Private Sub btn登録送信_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn登録送信.MouseLeave
        Btn登録送信.BackColor = Color.WhiteSmoke
    End Sub

    Private Sub btn登録リセット_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn登録リセット.MouseEnter
        Btn登録リセット.BackColor = Color.LightSkyBlue
    End Sub

    Private Sub btn登録リセット_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn登録リセット.MouseLeave
        Btn登録リセット.BackColor = Color.WhiteSmoke
    End Sub

    ''' <summary>
    ''' Sends the request page's entries, which hold only a name, an address and two free-text
    ''' fields; it has no product or fee lines.
    ''' </summary>
    Private Sub Btn要望送信_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn要望送信.Click
        'パラメータにSMTPサーバのホスト名を指定し、SmtpClientオブジェクトを初期化
        Dim sc As New System.Net.Mail.SmtpClient("smtp.mail.example")
        sc.EnableSsl = True

        '送信者を指定
        Dim fromAddress As String = "info@mail.example"

        '宛先を指定
        Dim toAddress As String = "info@mail.example"

        'MailMessageオブジェクトの作成
        'メールアドレスだけでなく名前も同時に指定することもできる
        Dim msg As New System.Net.Mail.MailMessage( _
        fromAddress, _
        toAddress)

        '件名を設定
        msg.Subject = Label要望件名.Text

        'メール本文を設定
        '改行コードは\r\nとする
        Dim sBuf As String = ""
        sBuf = sBuf & "◇[お名前]　" & TB要望名前.Text & vbCrLf
        sBuf = sBuf & "◇[メールアドレス]　" & TB要望アドレス.Text & vbCrLf
        sBuf = sBuf & "◇[意見・質問]　" & TB要望意見.Text & vbCrLf
        ' Multi-line text typed in these boxes is copied unchanged, so any line breaks it contains
        ' also split the body after the label.
        sBuf = sBuf & "◇[要望]　" & TB要望要望.Text & vbCrLf
        msg.Body = sBuf

        'メッセージを送信する
        Try
            sc.Send(msg)
            System.Windows.Forms.MessageBox.Show("送信しました")
        Catch ex As System.Net.Mail.SmtpException
            System.Windows.Forms.MessageBox.Show(ex.Message)
        Finally
            msg.Dispose()
            sc.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Confirms and then clears the request page's four boxes.
    ''' </summary>
    Private Sub Btn要望リセット_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn要望リセット.Click
        Dim a As Object
        a = MessageBox.Show("入力データをリセットしますか？", "HS切削＆オーバーレイ", _
   MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        Select Case (a)
            Case DialogResult.Yes
                TB要望名前.Text = ""
                TB要望アドレス.Text = ""
                TB要望意見.Text = ""
                TB要望要望.Text = ""
            Case DialogResult.No
                Exit Sub
        End Select
    End Sub

    ''' <summary>
    ''' Hover highlight for the request page's send button.
    ''' </summary>
    Private Sub btn要望送信_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn要望送信.MouseEnter
        Btn要望送信.BackColor = Color.LightSkyBlue
    End Sub

    Private Sub btn要望送信_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn要望送信.MouseLeave
        Btn要望送信.BackColor = Color.WhiteSmoke
    End Sub

    Private Sub btn要望リセット_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn要望リセット.MouseEnter
        Btn要望リセット.BackColor = Color.LightSkyBlue
    End Sub

    ''' <summary>
    ''' Returns the request page's reset button to the resting colour when the pointer leaves it.
    ''' </summary>
    Private Sub btn要望リセット_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn要望リセット.MouseLeave
        Btn要望リセット.BackColor = Color.WhiteSmoke
    End Sub
End Class

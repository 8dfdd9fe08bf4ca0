''' <summary>
''' Shows a thirteen-step quick operating guide by filling one display picture box and title label
''' from thirteen hidden source picture boxes and labels. Two buttons move forward and back through
''' the steps. The current step is kept both in the field nM and in the text of LblMカウント. The
''' forward button advances nM and writes it to the label, while the back button reads the label
''' back into nM, so the two must stay in step. Step 0 is the intro group box rather than a picture,
''' and the OK button records in the current user's registry whether the guide should appear again
''' before closing the form.
''' </summary>
Public Class frm操作説明
    ''' <summary>
    ''' Current step, from 0 to 13; as an Integer field it starts at 0, so the first forward click
    ''' shows step 1.
    ''' </summary>
    Dim nM As Integer
    Dim ﾌｫﾝﾄ11MSPG As New Font("ＭＳ Ｐゴシック", 11)
    Dim ﾌｫﾝﾄ11MSPM As New Font("ＭＳ Ｐ明朝", 11)
    Dim ﾌｫﾝﾄ10MSPG As New Font("ＭＳ Ｐゴシック", 10)
    Dim ﾌｫﾝﾄ10MSPM As New Font("ＭＳ Ｐ明朝", 10)
    Dim ﾌｫﾝﾄ9MSPG As New Font("ＭＳ Ｐゴシック", 9)
    Dim ﾌｫﾝﾄ9MSPM As New Font("ＭＳ Ｐ明朝", 9)

    ''' <summary>
    ''' The thirteen PictureBoxM controls only hold the step images that get copied into
    ''' PictureBox1, so they are hidden at load and never shown themselves.
    ''' </summary>
    Private Sub frm操作説明_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'ヘルプ
        PictureBoxM1.Visible = False
        PictureBoxM2.Visible = False
        PictureBoxM3.Visible = False
        PictureBoxM4.Visible = False
        PictureBoxM5.Visible = False
        PictureBoxM6.Visible = False
        PictureBoxM7.Visible = False
        PictureBoxM8.Visible = False
        PictureBoxM9.Visible = False
        PictureBoxM10.Visible = False
        PictureBoxM11.Visible = False
        PictureBoxM12.Visible = False
        PictureBoxM13.Visible = False
    End Sub
    ''' <summary>
    ''' Hover highlight: light blue while the pointer is over the button, then back to the standard
    ''' control grey on leave; both navigation buttons use the same pair of colours.
    ''' </summary>
    Private Sub BtnOK_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.MouseEnter
        BtnOK.BackColor = Color.FromArgb(181, 218, 255)
    End Sub
    Private Sub BtnOK_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.MouseLeave
        BtnOK.BackColor = Color.FromArgb(240, 240, 240)
    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        'Thisアプリケーションの情報を記録しておくため、
        'レジストリキーのサブキーをオープンする
        Dim regkey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser
        'アプリケーション用のキーを開く
        regkey = regkey.CreateSubKey("software" + "\" + "OBTARIX Office" + "\" + "tenkaizu2")
        ' The question is only asked when the box is ticked, and there Yes writes "1" and No
        ' writes "2" to Ksetumei; an unticked box writes "2" without asking.
        If Me.CheckBox1.Checked Then
            Select Case MessageBox.Show("今後この画面を表示しないようにしますか？" & ControlChars.CrLf & _
            "（[メニュー]－[ヘルプ]－[簡易説明]からも表示出来ます。）", _
           "ＨＳ面積・展開図２", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                Case System.Windows.Forms.DialogResult.Yes
                    regkey.SetValue("Ksetumei", "1")
                Case System.Windows.Forms.DialogResult.No
                    regkey.SetValue("Ksetumei", "2")
                Case Else
            End Select
        Else
            regkey.SetValue("Ksetumei", "2")
        End If
        'レジストリキーを閉じる
        regkey.Close()

        ' The registry key is already closed at this point, so closing the form leaves no key
        ' open.
        Me.Close()

    End Sub

    '〈次へ進む〉
    Private Sub ButtonM1_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonM1.MouseEnter
        ButtonM1.BackColor = Color.FromArgb(181, 218, 255)
    End Sub
    Private Sub ButtonM1_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonM1.MouseLeave
        ButtonM1.BackColor = Color.FromArgb(240, 240, 240)
    End Sub
    ''' <summary>
    ''' Moves forward one step. For example, with nM at 3 the click makes it 4, sets the label to
    ''' "4", and shows PictureBoxM4's image with Label4's text as the title. At 13 the counter stays
    ''' where it is, and after the end message the chain below shows step 13 again.
    ''' </summary>
    Private Sub ButtonM1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonM1.Click
        Dim f As New frmMain
        GroupBoxM1.Visible = False
        PictureBox1.Visible = True

        If nM = 13 Then
            MessageBox.Show("簡易操作説明は終わりました、それでは新規よりお始め下さい。", "ＨＳ面積・展開図２", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            GoTo nextL0
        Else
            nM += 1
            LblMカウント.Text = nM
        End If

nextL0:

        ' The step is chosen by the label text rather than by nM, so this relies on the label
        ' holding the number just written above.
        If LblMカウント.Text = "1" Then
            PictureBox1.Image = PictureBoxM1.Image
            Labelタイトル.Text = Label1.Text
        ElseIf LblMカウント.Text = "2" Then
            PictureBox1.Image = PictureBoxM2.Image
            Labelタイトル.Text = Label2.Text
        ElseIf LblMカウント.Text = "3" Then
            PictureBox1.Image = PictureBoxM3.Image
            Labelタイトル.Text = Label3.Text
        ElseIf LblMカウント.Text = "4" Then
            PictureBox1.Image = PictureBoxM4.Image
            Labelタイトル.Text = Label4.Text
        ElseIf LblMカウント.Text = "5" Then
            PictureBox1.Image = PictureBoxM5.Image
            Labelタイトル.Text = Label5.Text
        ElseIf LblMカウント.Text = "6" Then
            PictureBox1.Image = PictureBoxM6.Image
            Labelタイトル.Text = Label6.Text
        ElseIf LblMカウント.Text = "7" Then
            PictureBox1.Image = PictureBoxM7.Image
            Labelタイトル.Text = Label7.Text
        ElseIf LblMカウント.Text = "8" Then
            PictureBox1.Image = PictureBoxM8.Image
            Labelタイトル.Text = Label8.Text
        ElseIf LblMカウント.Text = "9" Then
            PictureBox1.Image = PictureBoxM9.Image
            Labelタイトル.Text = Label9.Text
        ElseIf LblMカウント.Text = "10" Then
            PictureBox1.Image = PictureBoxM10.Image
            Labelタイトル.Text = Label10.Text
        ElseIf LblMカウント.Text = "11" Then
            PictureBox1.Image = PictureBoxM11.Image
            Labelタイトル.Text = Label11.Text
        ElseIf LblMカウント.Text = "12" Then
            PictureBox1.Image = PictureBoxM12.Image
            Labelタイトル.Text = Label12.Text
        ElseIf LblMカウント.Text = "13" Then
            PictureBox1.Image = PictureBoxM13.Image
            Labelタイトル.Text = Label13.Text
            GoTo nextL1
        End If
nextL1:

    End Sub
    '〈前に戻る〉
    Private Sub ButtonM2_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonM2.MouseEnter
        ButtonM2.BackColor = Color.FromArgb(181, 218, 255)
    End Sub
    Private Sub ButtonM2_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonM2.MouseLeave
        ButtonM2.BackColor = Color.FromArgb(240, 240, 240)
    End Sub
    Private Sub ButtonM2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonM2.Click
        GroupBoxM1.Visible = False
        PictureBox1.Visible = True

        ' The step is read back from the label here, so the label must hold an integer string, or
        ' CInt throws.
        nM = CInt(LblMカウント.Text)
        ' At step 0 there is no earlier step. The message is shown and the intro group box is
        ' restored, which undoes the two visibility changes just above.
        If nM = 0 Then
            MessageBox.Show("これより前はありません。", "ＨＳ面積・展開図２", MessageBoxButtons.OK, MessageBoxIcon.Question)
            PictureBox1.Visible = False
            GroupBoxM1.Visible = True
            GoTo L2
        Else
            nM -= 1

            LblMカウント.Text = nM
            ' Going back from step 1 lands on 0, which hides the picture and shows the group box.
            ' No branch below matches "0", so PictureBox1 keeps step 1's image and title while it
            ' is hidden.
            PictureBox1.Visible = (nM > 0)
            GroupBoxM1.Visible = (nM = 0)
        End If

        ' For steps 1 to 13 this chain matches the one in the forward handler, so each step number
        ' always maps to the same image and title in both directions.
        If LblMカウント.Text = "1" Then
            PictureBox1.Image = PictureBoxM1.Image
            Labelタイトル.Text = Label1.Text
        ElseIf LblMカウント.Text = "2" Then
            PictureBox1.Image = PictureBoxM2.Image
            Labelタイトル.Text = Label2.Text
        ElseIf LblMカウント.Text = "3" Then
            PictureBox1.Image = PictureBoxM3.Image
            Labelタイトル.Text = Label3.Text
        ElseIf LblMカウント.Text = "4" Then
            PictureBox1.Image = PictureBoxM4.Image
            Labelタイトル.Text = Label4.Text
        ElseIf LblMカウント.Text = "5" Then
            PictureBox1.Image = PictureBoxM5.Image
            Labelタイトル.Text = Label5.Text
        ElseIf LblMカウント.Text = "6" Then
            PictureBox1.Image = PictureBoxM6.Image
            Labelタイトル.Text = Label6.Text
        ElseIf LblMカウント.Text = "7" Then
            PictureBox1.Image = PictureBoxM7.Image
            Labelタイトル.Text = Label7.Text
        ElseIf LblMカウント.Text = "8" Then
            PictureBox1.Image = PictureBoxM8.Image
            Labelタイトル.Text = Label8.Text
        ElseIf LblMカウント.Text = "9" Then
            PictureBox1.Image = PictureBoxM9.Image
            Labelタイトル.Text = Label9.Text
        ElseIf LblMカウント.Text = "10" Then
            PictureBox1.Image = PictureBoxM10.Image
            Labelタイトル.Text = Label10.Text
        ElseIf LblMカウント.Text = "11" Then
            PictureBox1.Image = PictureBoxM11.Image
            Labelタイトル.Text = Label11.Text
        ElseIf LblMカウント.Text = "12" Then
            PictureBox1.Image = PictureBoxM12.Image
            Labelタイトル.Text = Label12.Text
        ElseIf LblMカウント.Text = "13" Then
            PictureBox1.Image = PictureBoxM13.Image
            Labelタイトル.Text = Label13.Text
        End If
L2:
    End Sub
End Class

' Edits a set of settings kept as text in the cells of the list view fＨデータ.LVＨ基本, which serves as
' the shared store between this form and fＨデータ. On load, each control is filled from a fixed row
' and subitem. Btn決定 writes the same cells back, turning two-state controls into "1" or "2" text,
' then resets fＨデータ's panels and closes. Pressing Enter in TextBox7 to TextBox15 stores that one
' box at once and moves focus along a ring, so those cells can change even when the form is later
' closed with Btn閉じる. Two default buttons refill groups of controls without storing anything, and
' the CheckM1 to CheckM5 handlers show or hide parts of the form to match their boxes.
Partial Public Class frm図面詳細設定
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies the stored cells into the controls. Rows 1, 2, 5, 7 and 10 must exist, and row 10
    ''' needs subitems up to index 25, or the ListView indexers throw here because this handler has
    ''' no error trap. Setting Checked raises the CheckM handlers only when the value actually
    ''' changes, so the group boxes follow the loaded flags whenever they differ from the current
    ''' state.
    ''' </summary>
    Private Sub frmヘロン詳細設定_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' ComboM1 to ComboM3 map to row 5 subitems 11 to 13, but ComboM4 lives in row 7 subitem 4.
        ' Btn決定 writes back to these same cells.
        ComboM1.Text = fＨデータ.LVＨ基本.Items.Item(5).SubItems(11).Text
        ComboM2.Text = fＨデータ.LVＨ基本.Items.Item(5).SubItems(12).Text
        ComboM3.Text = fＨデータ.LVＨ基本.Items.Item(5).SubItems(13).Text
        ComboM4.Text = fＨデータ.LVＨ基本.Items.Item(7).SubItems(4).Text
        Combo図面サイズ.Text = fＨデータ.LVＨ基本.Items.Item(1).SubItems(11).Text
        ' TextBox7 to TextBox12 map to row 1 subitems 1 to 6. The same pairs are written by Btn決定
        ' and by each box's Enter handler.
        TextBox7.Text = fＨデータ.LVＨ基本.Items.Item(1).SubItems(1).Text
        TextBox8.Text = fＨデータ.LVＨ基本.Items.Item(1).SubItems(2).Text
        TextBox9.Text = fＨデータ.LVＨ基本.Items.Item(1).SubItems(3).Text
        TextBox10.Text = fＨデータ.LVＨ基本.Items.Item(1).SubItems(4).Text
        TextBox11.Text = fＨデータ.LVＨ基本.Items.Item(1).SubItems(5).Text
        TextBox12.Text = fＨデータ.LVＨ基本.Items.Item(1).SubItems(6).Text
        ' These break the row 1 pattern: TextBox13 uses row 2 subitem 11, TextBox14 uses row 7
        ' subitem 7, and TextBox15 uses row 1 subitem 9.
        TextBox13.Text = fＨデータ.LVＨ基本.Items.Item(2).SubItems(11).Text
        TextBox14.Text = fＨデータ.LVＨ基本.Items.Item(7).SubItems(7).Text
        TextBox15.Text = fＨデータ.LVＨ基本.Items.Item(1).SubItems(9).Text
        ' Flags count as checked only for the exact text "1", so "2", an empty string or any other
        ' text unchecks. CheckM1 to CheckM5 read row 5 subitems 1 to 5.
        If fＨデータ.LVＨ基本.Items.Item(5).SubItems(1).Text = "1" Then
            CheckM1.Checked = True
        Else
            CheckM1.Checked = False
        End If
        If fＨデータ.LVＨ基本.Items.Item(5).SubItems(2).Text = "1" Then
            CheckM2.Checked = True
        Else
            CheckM2.Checked = False
        End If
        If fＨデータ.LVＨ基本.Items.Item(5).SubItems(3).Text = "1" Then
            CheckM3.Checked = True
        Else
            CheckM3.Checked = False
        End If
        If fＨデータ.LVＨ基本.Items.Item(5).SubItems(4).Text = "1" Then
            CheckM4.Checked = True
        Else
            CheckM4.Checked = False
        End If
        If fＨデータ.LVＨ基本.Items.Item(5).SubItems(5).Text = "1" Then
            CheckM5.Checked = True
        Else
            CheckM5.Checked = False
        End If
        ' Subitems 6 and 7 choose which label set is shown. When both are "1", the second block
        ' runs last and wins, leaving only Label51 and Label54 visible. When neither is "1", the
        ' labels keep their designer visibility. Nothing on this form writes these two cells back.
        If fＨデータ.LVＨ基本.Items.Item(5).SubItems(6).Text = "1" Then
            Label49.Visible = True
            Label50.Visible = True
            Label52.Visible = True
            Label53.Visible = True
            Label51.Visible = False
            Label54.Visible = False
        End If
        If fＨデータ.LVＨ基本.Items.Item(5).SubItems(7).Text = "1" Then
            Label51.Visible = True
            Label54.Visible = True
            Label49.Visible = False
            Label50.Visible = False
            Label52.Visible = False
            Label53.Visible = False
        End If
        ' Only "1", "2" or "3" select a radio button; any other text leaves all three as they
        ' were.
        If fＨデータ.LVＨ基本.Items.Item(5).SubItems(10).Text = "1" Then
            RadioM1.Checked = True
            RadioM2.Checked = False
            RadioM3.Checked = False
        ElseIf fＨデータ.LVＨ基本.Items.Item(5).SubItems(10).Text = "2" Then
            RadioM1.Checked = False
            RadioM2.Checked = True
            RadioM3.Checked = False
        ElseIf fＨデータ.LVＨ基本.Items.Item(5).SubItems(10).Text = "3" Then
            RadioM1.Checked = False
            RadioM2.Checked = False
            RadioM3.Checked = True
        End If
        ' CheckM9 is stored apart from the other checkboxes, in row 7 subitem 3.
        If fＨデータ.LVＨ基本.Items.Item(7).SubItems(3).Text = "1" Then
            CheckM9.Checked = True
        Else
            CheckM9.Checked = False
        End If
        ' Row 10 holds fifteen combo values in subitems 1 to 15, followed by ten numeric values in
        ' subitems 16 to 25. So NUpDownM n reads subitem n + 15; for example, NUpDownM10 reads
        ' subitem 25.
        ComboBoxM1.Text = fＨデータ.LVＨ基本.Items.Item(10).SubItems(1).Text
        ComboBoxM2.Text = fＨデータ.LVＨ基本.Items.Item(10).SubItems(2).Text
        ComboBoxM3.Text = fＨデータ.LVＨ基本.Items.Item(10).SubItems(3).Text
        ComboBoxM4.Text = fＨデータ.LVＨ基本.Items.Item(10).SubItems(4).Text
        ComboBoxM5.Text = fＨデータ.LVＨ基本.Items.Item(10).SubItems(5).Text
        ComboBoxM6.Text = fＨデータ.LVＨ基本.Items.Item(10).SubItems(6).Text
        ComboBoxM7.Text = fＨデータ.LVＨ基本.Items.Item(10).SubItems(7).Text
        ComboBoxM8.Text = fＨデータ.LVＨ基本.Items.Item(10).SubItems(8).Text
        ComboBoxM9.Text = fＨデータ.LVＨ基本.Items.Item(10).SubItems(9).Text
        ComboBoxM10.Text = fＨデータ.LVＨ基本.Items.Item(10).SubItems(10).Text
        ComboBoxM11.Text = fＨデータ.LVＨ基本.Items.Item(10).SubItems(11).Text
        ComboBoxM12.Text = fＨデータ.LVＨ基本.Items.Item(10).SubItems(12).Text
        ComboBoxM13.Text = fＨデータ.LVＨ基本.Items.Item(10).SubItems(13).Text
        ComboBoxM14.Text = fＨデータ.LVＨ基本.Items.Item(10).SubItems(14).Text
        ComboBoxM15.Text = fＨデータ.LVＨ基本.Items.Item(10).SubItems(15).Text
        NUpDownM1.Text = fＨデータ.LVＨ基本.Items.Item(10).SubItems(16).Text
        NUpDownM2.Text = fＨデータ.LVＨ基本.Items.Item(10).SubItems(17).Text
        NUpDownM3.Text = fＨデータ.LVＨ基本.Items.Item(10).SubItems(18).Text
        NUpDownM4.Text = fＨデータ.LVＨ基本.Items.Item(10).SubItems(19).Text
        NUpDownM5.Text = fＨデータ.LVＨ基本.Items.Item(10).SubItems(20).Text
        NUpDownM6.Text = fＨデータ.LVＨ基本.Items.Item(10).SubItems(21).Text
        NUpDownM7.Text = fＨデータ.LVＨ基本.Items.Item(10).SubItems(22).Text
        NUpDownM8.Text = fＨデータ.LVＨ基本.Items.Item(10).SubItems(23).Text
        NUpDownM9.Text = fＨデータ.LVＨ基本.Items.Item(10).SubItems(24).Text
        NUpDownM10.Text = fＨデータ.LVＨ基本.Items.Item(10).SubItems(25).Text
    End Sub

    ''' <summary>
    ''' Writes every control back to the cell it was loaded from, then refreshes fＨデータ's panels and
    ''' closes. Each write targets a distinct cell, so the order of the writes does not affect the
    ''' stored result.
    ''' </summary>
    Private Sub Btn決定_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Btn決定.Click
        Dim a As New frmデータシート

        fＨデータ.LVＨ基本.Items.Item(5).SubItems(11).Text = ComboM1.Text
        fＨデータ.LVＨ基本.Items.Item(5).SubItems(12).Text = ComboM2.Text
        fＨデータ.LVＨ基本.Items.Item(5).SubItems(13).Text = ComboM3.Text
        fＨデータ.LVＨ基本.Items.Item(7).SubItems(4).Text = ComboM4.Text
        fＨデータ.LVＨ基本.Items.Item(1).SubItems(1).Text = TextBox7.Text
        fＨデータ.LVＨ基本.Items.Item(1).SubItems(2).Text = TextBox8.Text
        fＨデータ.LVＨ基本.Items.Item(1).SubItems(3).Text = TextBox9.Text
        fＨデータ.LVＨ基本.Items.Item(1).SubItems(4).Text = TextBox10.Text
        fＨデータ.LVＨ基本.Items.Item(1).SubItems(5).Text = TextBox11.Text
        fＨデータ.LVＨ基本.Items.Item(1).SubItems(6).Text = TextBox12.Text
        fＨデータ.LVＨ基本.Items.Item(2).SubItems(11).Text = TextBox13.Text
        fＨデータ.LVＨ基本.Items.Item(7).SubItems(7).Text = TextBox14.Text
        fＨデータ.LVＨ基本.Items.Item(1).SubItems(9).Text = TextBox15.Text
        ' Unchecked boxes are stored as "2", not as an empty string or "0". Load tests only for
        ' "1", so the round trip still gives unchecked.
        If CheckM1.Checked = True Then
            fＨデータ.LVＨ基本.Items.Item(5).SubItems(1).Text = "1"
        Else
            fＨデータ.LVＨ基本.Items.Item(5).SubItems(1).Text = "2"
        End If
        If CheckM2.Checked = True Then
            fＨデータ.LVＨ基本.Items.Item(5).SubItems(2).Text = "1"
        Else
            fＨデータ.LVＨ基本.Items.Item(5).SubItems(2).Text = "2"
        End If
        If CheckM3.Checked = True Then
            fＨデータ.LVＨ基本.Items.Item(5).SubItems(3).Text = "1"
        Else
            fＨデータ.LVＨ基本.Items.Item(5).SubItems(3).Text = "2"
        End If
        If CheckM4.Checked = True Then
            fＨデータ.LVＨ基本.Items.Item(5).SubItems(4).Text = "1"
        Else
            fＨデータ.LVＨ基本.Items.Item(5).SubItems(4).Text = "2"
        End If
        If CheckM5.Checked = True Then
            fＨデータ.LVＨ基本.Items.Item(5).SubItems(5).Text = "1"
        Else
            fＨデータ.LVＨ基本.Items.Item(5).SubItems(5).Text = "2"
        End If
        ' If no radio button is checked, subitem 10 keeps its previous text.
        If RadioM1.Checked = True Then
            fＨデータ.LVＨ基本.Items.Item(5).SubItems(10).Text = "1"
        ElseIf RadioM2.Checked = True Then
            fＨデータ.LVＨ基本.Items.Item(5).SubItems(10).Text = "2"
        ElseIf RadioM3.Checked = True Then
            fＨデータ.LVＨ基本.Items.Item(5).SubItems(10).Text = "3"
        End If
        If CheckM9.Checked = True Then
            fＨデータ.LVＨ基本.Items.Item(7).SubItems(3).Text = "1"
        Else
            fＨデータ.LVＨ基本.Items.Item(7).SubItems(3).Text = "2"
        End If
        ' Same mapping as in Load: ComboBoxM n goes to subitem n, and NUpDownM n goes to subitem n
        ' + 15.
        fＨデータ.LVＨ基本.Items.Item(10).SubItems(1).Text = ComboBoxM1.Text
        fＨデータ.LVＨ基本.Items.Item(10).SubItems(2).Text = ComboBoxM2.Text
        fＨデータ.LVＨ基本.Items.Item(10).SubItems(3).Text = ComboBoxM3.Text
        fＨデータ.LVＨ基本.Items.Item(10).SubItems(4).Text = ComboBoxM4.Text
        fＨデータ.LVＨ基本.Items.Item(10).SubItems(5).Text = ComboBoxM5.Text
        fＨデータ.LVＨ基本.Items.Item(10).SubItems(6).Text = ComboBoxM6.Text
        fＨデータ.LVＨ基本.Items.Item(10).SubItems(7).Text = ComboBoxM7.Text
        fＨデータ.LVＨ基本.Items.Item(10).SubItems(8).Text = ComboBoxM8.Text
        fＨデータ.LVＨ基本.Items.Item(10).SubItems(9).Text = ComboBoxM9.Text
        fＨデータ.LVＨ基本.Items.Item(10).SubItems(10).Text = ComboBoxM10.Text
        fＨデータ.LVＨ基本.Items.Item(10).SubItems(11).Text = ComboBoxM11.Text
        fＨデータ.LVＨ基本.Items.Item(10).SubItems(12).Text = ComboBoxM12.Text
        fＨデータ.LVＨ基本.Items.Item(10).SubItems(13).Text = ComboBoxM13.Text
        fＨデータ.LVＨ基本.Items.Item(10).SubItems(14).Text = ComboBoxM14.Text
        fＨデータ.LVＨ基本.Items.Item(10).SubItems(15).Text = ComboBoxM15.Text
        fＨデータ.LVＨ基本.Items.Item(10).SubItems(16).Text = NUpDownM1.Text
        fＨデータ.LVＨ基本.Items.Item(10).SubItems(17).Text = NUpDownM2.Text
        fＨデータ.LVＨ基本.Items.Item(10).SubItems(18).Text = NUpDownM3.Text
        fＨデータ.LVＨ基本.Items.Item(10).SubItems(19).Text = NUpDownM4.Text
        fＨデータ.LVＨ基本.Items.Item(10).SubItems(20).Text = NUpDownM5.Text
        fＨデータ.LVＨ基本.Items.Item(10).SubItems(21).Text = NUpDownM6.Text
        fＨデータ.LVＨ基本.Items.Item(10).SubItems(22).Text = NUpDownM7.Text
        fＨデータ.LVＨ基本.Items.Item(10).SubItems(23).Text = NUpDownM8.Text
        fＨデータ.LVＨ基本.Items.Item(10).SubItems(24).Text = NUpDownM9.Text
        fＨデータ.LVＨ基本.Items.Item(10).SubItems(25).Text = NUpDownM10.Text
        ' The drawing-size combo goes back to row 1 subitem 11, the cell Load read it from.
        fＨデータ.LVＨ基本.Items.Item(1).SubItems(11).Text = Combo図面サイズ.Text

        ' Panel1 is hidden and then shown again, so it passes through a hidden-to-visible change
        ' even if it was already visible. Panel3 ends hidden.
        fＨデータ.Panel1.Visible = False
        fＨデータ.Panel3.Visible = False
        fＨデータ.Panel1.Visible = True
        ' The form closes only after every cell has been written, so fＨデータ already holds the new
        ' values when it regains focus.
        Close()
    End Sub

    ''' <summary>
    ''' Restores defaults for the first group in the controls only; nothing reaches the list view
    ''' until Btn決定. Setting each CheckM box to True raises its CheckedChanged handler if it was
    ''' off, so the matching group boxes and labels reappear.
    ''' </summary>
    Private Sub btnM標準設定_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnM標準設定.Click
        CheckM1.Checked = True
        CheckM2.Checked = True
        CheckM3.Checked = True
        CheckM4.Checked = True
        CheckM5.Checked = True
        RadioM1.Checked = True
        RadioM2.Checked = False
        RadioM3.Checked = False
        ComboM1.Text = "1"
        ComboM2.Text = "1"
        ComboM3.Text = "5"
        ComboM4.Text = "1"
        CheckM9.Checked = False
    End Sub

    ''' <summary>
    ''' Fills the fifteen ComboBoxM and ten NUpDownM controls with default text. Like the other
    ''' default button, it changes only the form until Btn決定 stores the values in row 10.
    ''' </summary>
    Private Sub btn標準設定HO２_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn標準設定HO２.Click
        ComboBoxM1.Text = "2"
        ComboBoxM2.Text = "5"
        ComboBoxM3.Text = "2"
        ComboBoxM4.Text = "2"
        ComboBoxM5.Text = "4"
        ComboBoxM6.Text = "1"
        ComboBoxM7.Text = "3"
        ComboBoxM8.Text = "1"
        ComboBoxM9.Text = "4"
        ComboBoxM10.Text = "1"
        ComboBoxM11.Text = "2"
        ComboBoxM12.Text = "2"
        ComboBoxM13.Text = "4"
        ComboBoxM14.Text = "4"
        ComboBoxM15.Text = "2"
        NUpDownM1.Text = "3.0"
        NUpDownM2.Text = "3.0"
        NUpDownM3.Text = "3.0"
        NUpDownM4.Text = "3.0"
        NUpDownM5.Text = "3.5"
        NUpDownM6.Text = "3.5"
        NUpDownM7.Text = "8.0"
        NUpDownM8.Text = "8.0"
        NUpDownM9.Text = "4.0"
        NUpDownM10.Text = "4.0"

    End Sub

    ''' <summary>
    ''' Enter (character 13) stores this box in row 1 subitem 1 right away and moves focus to
    ''' TextBox8; other keys are ignored here. On Error jumps to the end label, so any failure in
    ''' the write or the focus change is dropped silently.
    ''' </summary>
    Private Sub TextBox7_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox7.KeyPress
        On Error GoTo L0
        If e.KeyChar = Convert.ToChar(13) Then
            fＨデータ.LVＨ基本.Items.Item(1).SubItems(1).Text = TextBox7.Text
            TextBox8.Focus()
        End If
L0:
    End Sub

    ''' <summary>
    ''' Same Enter pattern as TextBox7: stores row 1 subitem 2 and moves on to TextBox9.
    ''' </summary>
    Private Sub TextBox8_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox8.KeyPress
        On Error GoTo L0
        If e.KeyChar = Convert.ToChar(13) Then
            fＨデータ.LVＨ基本.Items.Item(1).SubItems(2).Text = TextBox8.Text
            TextBox9.Focus()
        End If
L0:
    End Sub

    Private Sub TextBox9_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox9.KeyPress
        On Error GoTo L0
        If e.KeyChar = Convert.ToChar(13) Then
            fＨデータ.LVＨ基本.Items.Item(1).SubItems(3).Text = TextBox9.Text
            TextBox10.Focus()
        End If
L0:
    End Sub

    Private Sub TextBox10_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox10.KeyPress
        On Error GoTo L0
        If e.KeyChar = Convert.ToChar(13) Then
            fＨデータ.LVＨ基本.Items.Item(1).SubItems(4).Text = TextBox10.Text
            TextBox11.Focus()
        End If
L0:
    End Sub

    Private Sub TextBox11_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox11.KeyPress
        On Error GoTo L0
        If e.KeyChar = Convert.ToChar(13) Then
            fＨデータ.LVＨ基本.Items.Item(1).SubItems(5).Text = TextBox11.Text
            TextBox12.Focus()
        End If
L0:
    End Sub

    Private Sub TextBox12_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox12.KeyPress
        On Error GoTo L0
        If e.KeyChar = Convert.ToChar(13) Then
            fＨデータ.LVＨ基本.Items.Item(1).SubItems(6).Text = TextBox12.Text
            TextBox13.Focus()
        End If
L0:
    End Sub

    ''' <summary>
    ''' The Enter chain continues here, but the cell is row 2 subitem 11 rather than a row 1 cell.
    ''' </summary>
    Private Sub TextBox13_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox13.KeyPress
        On Error GoTo L0
        If e.KeyChar = Convert.ToChar(13) Then
            fＨデータ.LVＨ基本.Items.Item(2).SubItems(11).Text = TextBox13.Text
            TextBox14.Focus()
        End If
L0:
    End Sub

    ''' <summary>
    ''' Stores row 7 subitem 7, matching the cell Load reads for TextBox14.
    ''' </summary>
    Private Sub TextBox14_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox14.KeyPress
        On Error GoTo L0
        If e.KeyChar = Convert.ToChar(13) Then
            fＨデータ.LVＨ基本.Items.Item(7).SubItems(7).Text = TextBox14.Text
            TextBox15.Focus()
        End If
L0:
    End Sub

    ''' <summary>
    ''' Last box of the Enter chain: after storing row 1 subitem 9, focus wraps back to TextBox7, so
    ''' Enter cycles TextBox7 through TextBox15 in a ring.
    ''' </summary>
    Private Sub TextBox15_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox15.KeyPress
        On Error GoTo L0
        If e.KeyChar = Convert.ToChar(13) Then
            fＨデータ.LVＨ基本.Items.Item(1).SubItems(9).Text = TextBox15.Text
            TextBox7.Focus()
        End If
L0:
    End Sub

    ''' <summary>
    ''' Closes without writing back. Edits made in the controls are discarded, except the text boxes
    ''' already stored by pressing Enter.
    ''' </summary>
    Private Sub Btn閉じる_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Btn閉じる.Click
        Close()
    End Sub

    ''' <summary>
    ''' Each CheckM handler shows or hides its own controls. These run on user clicks and also when
    ''' Load or btnM標準設定 changes Checked.
    ''' </summary>
    Private Sub CheckM1_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckM1.CheckedChanged

        If CheckM1.Checked = True Then
            GroupBox37.Visible = True
        Else
            GroupBox37.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' CheckM2 controls four group boxes together, GroupBox9 to GroupBox12.
    ''' </summary>
    Private Sub CheckM2_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckM2.CheckedChanged
        If CheckM2.Checked = True Then
            GroupBox9.Visible = True
            GroupBox10.Visible = True
            GroupBox11.Visible = True
            GroupBox12.Visible = True
        Else
            GroupBox9.Visible = False
            GroupBox10.Visible = False
            GroupBox11.Visible = False
            GroupBox12.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' CheckM3 controls six group boxes together, GroupBox13 to GroupBox18.
    ''' </summary>
    Private Sub CheckM3_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckM3.CheckedChanged
        If CheckM3.Checked = True Then
            GroupBox13.Visible = True
            GroupBox14.Visible = True
            GroupBox15.Visible = True
            GroupBox16.Visible = True
            GroupBox17.Visible = True
            GroupBox18.Visible = True
        Else
            GroupBox13.Visible = False
            GroupBox14.Visible = False
            GroupBox15.Visible = False
            GroupBox16.Visible = False
            GroupBox17.Visible = False
            GroupBox18.Visible = False
        End If
    End Sub

    Private Sub CheckM4_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckM4.CheckedChanged
        If CheckM4.Checked = True Then
            Label48.Visible = True
        Else
            Label48.Visible = False
        End If
    End Sub

    Private Sub CheckM5_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckM5.CheckedChanged
        If CheckM5.Checked = True Then
            Label55.Visible = True
        Else
            Label55.Visible = False
            Label56.Visible = False
        End If
    End Sub

End Class

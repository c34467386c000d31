''' <summary>
''' Modal editor dialog for a question's text: the caller reads DialogResult, which becomes OK only
''' when the save checks pass and becomes Cancel through the cancel button. The English radio button
''' sets the text box direction and calls the matching language routine. Escape and F2 reuse the
''' cancel and save handlers.
''' </summary>
Public Class frm_edit

    Private Sub RDB_english_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RDB_english.CheckedChanged
        ' Unchecking English falls to the right-to-left branch, so direction always follows the
        ' radio state.
        If RDB_english.Checked = True Then
            Txt_matn.RightToLeft = Windows.Forms.RightToLeft.No
            En_language()
        Else

            Txt_matn.RightToLeft = Windows.Forms.RightToLeft.Yes
            Fa_language()
        End If

    End Sub


    Private Sub btn_new_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_new.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub btn_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_save.Click
        ' Each failed check exits before DialogResult is set, so the dialog stays open for
        ' correction.
        If Me.Txt_matn.TrimText = vbNullString Then MsgBox("صورت مسئله را وارد کنید", MsgBoxStyle.Information, "متن خالی است") : Exit Sub
        If GradeComboBox.SelectedIndex = -1 Then
            MsgBox("سطح سوال را انتخاب کنید" & vbNewLine & "سخت" & vbNewLine & "متوسط" & vbNewLine & "آسان", MsgBoxStyle.Information, "سطح سوال")
            Exit Sub
        End If
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub frm_edit_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' The handlers are called directly with the key arguments, which they ignore.
    ''' </summary>
    Private Sub frm_edit_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Windows.Forms.Keys.Escape
                btn_new_Click(sender, e)
            Case Windows.Forms.Keys.F2
                btn_save_Click(sender, e)

        End Select
    End Sub
End Class

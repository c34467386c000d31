''' <summary>
''' A question-picker form that passes selected questions to its owner through Form1.insert, and
''' edits a question through a modal frm_edit dialog. The owner is cast to Form1 in several
''' handlers, so the form must be shown with a Form1 owner or those calls fail. Language radio
''' buttons set the text direction of Txt_matn. Function keys in frm_questions_KeyDown reuse the
''' button handlers, so shortcuts and buttons follow the same paths.
''' </summary>
Public Class frm_questions
    Private Sub btn_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub frm_questions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub txt_gid_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_gid.TextChanged

    End Sub

    Private Sub TextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged

    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged

    End Sub


    Private Sub RDB_english_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RDB_english.CheckedChanged

        ' CheckedChanged fires on both checking and unchecking, so the Else branch runs whenever
        ' English loses its selection and switches to right-to-left with Fa_language.
        If RDB_english.Checked Then
            Txt_matn.RightToLeft = Windows.Forms.RightToLeft.No
            En_language()
        Else
            Txt_matn.RightToLeft = Windows.Forms.RightToLeft.Yes
            Fa_language()
        End If
    End Sub

    Private Sub DataGridView2_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView2.CellDoubleClick

        ' Negative indices come from header cells and are skipped; the values sent are Txt_matn
        ' and the two labels, not the cells of the clicked row.
        If e.ColumnIndex >= 0 And e.RowIndex >= 0 Then
            Dim frmasli As Form1 = Me.Owner
            frmasli.insert(Txt_matn.Text, lbl_barom.Text, lbl_fasele.Text)

        End If
    End Sub

    Private Sub btn_print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_print.Click

        ' Commits a pending checkbox edit so the cell being edited reports its new value in the
        ' loop below.
        DataGridView2.EndEdit()
        Dim asli As Form1 = Me.Owner
        For i As Integer = 0 To DataGridView2.RowCount - 1
            ' Convert.ToBoolean of Nothing gives False, so rows whose checkbox was never set are
            ' skipped.
            Dim value As Boolean = Convert.ToBoolean(DataGridView2.Rows(i).Cells("ch_soal").Value)
            If value = True Then
                ' Columns 1, 2 and 3 go in the same order as the double-click insert: text, then
                ' the barom and fasele values.
                asli.insert(DataGridView2.Rows(i).Cells(1).Value, DataGridView2.Rows(i).Cells(2).Value, DataGridView2.Rows(i).Cells(3).Value)
            End If
        Next

    End Sub

    Private Sub btn_del_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_del.Click

        If DataGridView2.RowCount > 0 Then
            ' The style flags are added together to combine Yes/No buttons, the question icon and
            ' right-to-left, right-aligned layout.
            Dim res As MsgBoxResult = MsgBox("برای حذف اطمینان دارید؟", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.MsgBoxRtlReading + MsgBoxStyle.MsgBoxRight, "حذف")

            If res = MsgBoxResult.Yes Then

            End If
        End If
    End Sub

    Private Sub btn_edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_edit.Click
        If DataGridView2.RowCount > 0 Then
            Dim frm As New frm_edit
            frm.Text = "ویرایش سوال"
            ' Tag is 1 here and 2 in btn_new_Click, so the two ways of opening frm_edit carry
            ' different values.
            frm.Tag = 1

            frm.Txt_matn.Text = Txt_matn.Text.Trim
            frm.Numeric_barom.Value = Convert.ToDouble(lbl_barom.Text)
            frm.Numeric_line.Value = Convert.ToInt32(lbl_fasele.Text)
            ' Val yields 0 for non-numeric text, so a bad grade label selects the first item.
            frm.GradeComboBox.SelectedIndex = Val(lbl_grade.Text)
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim tmp As String = frm.Txt_matn.Text
                ' The bound is inclusive, so the loop runs Value + 1 times; a value of 2 appends
                ' three line breaks.
                For i As Integer = 0 To frm.Numeric_line.Value
                    tmp = tmp + vbCrLf
                Next
            End If
            ' A form shown with ShowDialog is not disposed when it closes, so it is released here.
            frm.Dispose()
        End If
    End Sub

    Private Sub ListBox1_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListBox1.MouseDoubleClick

        If ListBox1.Items.Count > 0 Then

            Dim new_gname As String = InputBox("نام گروه درسی جدید را وارد کنید", "ویرایش نام گروه", ListBox1.Text)
            If new_gname.Trim <> "" Then

            End If

        End If
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click

        Dim new_gname As String = InputBox("نام گروه درسی جدید را وارد کنید", "گروه جدید")
        If new_gname.Trim <> "" Then

        End If
    End Sub

    Private Sub frm_questions_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' Each shortcut passes the KeyEventArgs on as the EventArgs of the matching handler.
        Select Case e.KeyCode
            Case Keys.F3 'ویرایش
                btn_edit_Click(sender, e)
            Case Keys.F2 'گروه جدید
                ToolStripButton1_Click(sender, e)
            Case Keys.F4 'درج
                btn_print_Click(sender, e)
            Case Keys.Delete 'حذف
                btn_del_Click(sender, e)
            Case Keys.F5 'ویرایش گروه
                ' F5 repeats the rename prompt used by the ListBox1 double-click and
                ' ToolStripButton2 instead of calling either of them.
                If ListBox1.Items.Count > 0 Then

                    Dim new_gname As String = InputBox("نام گروه درسی جدید را وارد کنید", "ویرایش نام گروه", ListBox1.Text)
                    If new_gname.Trim <> "" Then

                    End If

                End If
            Case Keys.F6 ' سوال جدید
                btn_new_Click(sender, e)
            Case Keys.Escape ' خروج
                Me.Close()

        End Select
    End Sub

    Private Sub btn_new_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_new.Click
        ' Val returns 0 for empty or non-numeric text, so no dialog opens until txt_gid holds a
        ' nonzero number.
        If Val(txt_gid.Text) = 0 Then Exit Sub
        Dim frm As New frm_edit
        frm.Text = "افزودن سوال جدید"
        frm.Tag = 2
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then

        End If
        frm.Dispose()
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click

        If ListBox1.Items.Count > 0 Then

            Dim new_gname As String = InputBox("نام گروه درسی جدید را وارد کنید", "ویرایش نام گروه", ListBox1.Text)
            If new_gname.Trim <> "" Then

            End If

        End If
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click

        If ListBox1.Items.Count > 0 Then

        End If
    End Sub


    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim frm As New Frm_auto
        ' Only an OK result makes the owner reload through loadTemp and closes this form; any
        ' other result leaves both unchanged.
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim asli As Form1 = Me.Owner
            asli.loadTemp()
            Me.Close()
        End If
    End Sub


End Class

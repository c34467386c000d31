''' <summary>
''' A Windows Forms screen for managing question groups and the questions in each group, held in the
''' typed dataset DataSet1 and read and written through two table adapters. Handlers take the
''' current group id from txt_gid and the selected question's fields from labels such as lbl_ID,
''' lbl_barom and lbl_fasele. Every insert, update or delete runs an adapter query and then refills
''' the affected table, so the dataset matches the database again. Chosen questions go to the owning
''' Form1 through its insert method, so the form must be shown with a Form1 owner. Keyboard
''' shortcuts reuse the same click handlers.
''' </summary>
Public Class frm_soalat

    Private Sub btn_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub


    ''' <summary>
    ''' Loads both tables unfiltered. The group id and search handlers later replace the question
    ''' rows with filtered sets.
    ''' </summary>
    Private Sub frm_soalat_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.SoalTableAdapter.Fill(Me.DataSet1.soal)

        Me.GoroohTableAdapter.Fill(Me.DataSet1.gorooh)

    End Sub

    ''' <summary>
    ''' Val returns 0 for empty or non-numeric text, so clearing the id box fills the questions for
    ''' group id 0.
    ''' </summary>
    Private Sub txt_gid_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_gid.TextChanged
        Me.SoalTableAdapter.FillBy_all(Me.DataSet1.soal, Val(txt_gid.Text))
    End Sub

    Private Sub TextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged
        ' The search stays inside the current group because the group id is passed along with the
        ' search text.
        Me.SoalTableAdapter.FillBy_search_soal(Me.DataSet1.soal, Val(txt_gid.Text), TextBox2.Text)
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        Me.GoroohTableAdapter.FillBy_gname(Me.DataSet1.gorooh, TextBox1.Text)
    End Sub

    ''' <summary>
    ''' CheckedChanged fires on both checking and unchecking, so the Else branch covers every switch
    ''' away from English.
    ''' </summary>
    Private Sub RDB_english_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RDB_english.CheckedChanged
        If RDB_english.Checked Then
            Txt_matn.RightToLeft = Windows.Forms.RightToLeft.No
            En_language()
        Else
            Txt_matn.RightToLeft = Windows.Forms.RightToLeft.Yes
            Fa_language()
        End If
    End Sub

    Private Sub DataGridView2_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView2.CellDoubleClick

        ' Header cells report index -1, and this guard keeps clicks on them from sending a
        ' question.
        If e.ColumnIndex >= 0 And e.RowIndex >= 0 Then
            Dim obj As Form1 = Me.Owner
            ' Sends the detail fields of the current question in the order text, score, spacing.
            obj.insert(Txt_matn.Text, lbl_barom.Text, lbl_fasele.Text)

        End If
    End Sub

    Private Sub btn_print_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_print.Click
        ' Commits a pending checkbox edit, so a box the user has just ticked is seen as checked
        ' below.
        DataGridView2.EndEdit()
        Dim checked_test As Boolean

        Dim obj As Form1 = Me.Owner
        For i As Integer = 0 To DataGridView2.RowCount - 1
            ' A checkbox cell that was never touched holds Nothing, which Convert.ToBoolean turns
            ' into False.
            checked_test = Convert.ToBoolean(DataGridView2.Rows(i).Cells("ch_soal").Value)
            If checked_test Then
                ' Columns 1, 2 and 3 are read by position and must stay in the same text, score,
                ' spacing order that the double-click path uses.
                obj.insert(DataGridView2.Rows(i).Cells(1).Value, DataGridView2.Rows(i).Cells(2).Value, DataGridView2.Rows(i).Cells(3).Value)
            End If
        Next

    End Sub

    Private Sub btn_del_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_del.Click

        If DataGridView2.RowCount > 0 Then
            If MsgBox("برای حذف اطمینان دارید؟", _
                      MsgBoxStyle.YesNo + _
                      MsgBoxStyle.Question + _
                      MsgBoxStyle.MsgBoxRight + _
                      MsgBoxStyle.MsgBoxRtlReading, "حذف") = MsgBoxResult.Yes Then


                    ' Deletes by the id shown in lbl_ID, then refills the current group so the
                    ' removed row leaves the grid.
                    Me.SoalTableAdapter.DeleteQuery(Val(lbl_ID.Text))
                    Me.SoalTableAdapter.FillBy_all(Me.DataSet1.soal, Val(txt_gid.Text))

            End If
        End If
    End Sub

    Private Sub btn_edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_edit.Click
        If DataGridView2.RowCount > 0 Then
            ' Tag 1 here and Tag 2 in btn_new_Click are the only difference frm_edit receives
            ' between editing and adding.
            Dim obj As New frm_edit
            obj.Text = "ویرایش سوال"
            obj.Tag = 1
            ' Trimming removes the trailing newlines added when the question was saved, so they do
            ' not build up across edits.
            obj.Txt_matn.Text = Txt_matn.Text.Trim
            obj.Numeric_barom.Value = Convert.ToDouble(lbl_barom.Text)
            obj.Numeric_line.Value = Convert.ToInt32(lbl_fasele.Text)
            obj.GradeComboBox.SelectedIndex = Val(lbl_grade.Text)

            If obj.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim str As String = obj.Txt_matn.Text

                ' The loop runs from 0 to n inclusive, so n + 1 newlines are appended; for
                ' example, a spacing of 3 adds 4 line breaks after the text.
                For x As Integer = 0 To Convert.ToInt32(obj.Numeric_line.Value)
                    str &= vbNewLine
                Next

                Me.SoalTableAdapter.UpdateQuery(str, _
                                                    obj.Numeric_barom.Value, _
                                                    Convert.ToInt32(obj.Numeric_line.Value), _
                                                                    obj.GradeComboBox.SelectedIndex, _
                                                     Val(lbl_ID.Text))


                Me.SoalTableAdapter.FillBy_all(Me.DataSet1.soal, Val(txt_gid.Text))
            End If
            ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here
            ' in both the OK and the cancel cases.
            obj.Dispose()
        End If
    End Sub

    Private Sub ListBox1_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListBox1.MouseDoubleClick
        If ListBox1.Items.Count > 0 Then
            ' InputBox returns an empty string on Cancel, so the Trim check below makes Cancel do
            ' nothing.
            Dim str As String = InputBox("نام گروه درسی جدید را وارد کنید", "ویرایش نام گروه", ListBox1.Text)
            If str.Trim <> "" Then
                ' The rename goes ahead only when gnam_count returns 0 for the new name. Otherwise
                ' nothing happens and no message is shown.
                Dim ex_c As Integer = Me.GoroohTableAdapter.gnam_count(str)
                If ex_c = 0 Then

                    Me.GoroohTableAdapter.UpdateQuery(str, txt_gid.Text)
                    Me.GoroohTableAdapter.Fill(Me.DataSet1.gorooh)
                End If
            End If
        End If
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click

        ' Uses the same empty-name and duplicate-name checks as renaming, but inserts a new group
        ' instead.
        Dim str As String = InputBox("نام گروه درسی جدید را وارد کنید", "گروه جدید")
        If str.Trim <> "" Then
            Dim ex_c As Integer = Me.GoroohTableAdapter.gnam_count(str)
            If ex_c = 0 Then

                Me.GoroohTableAdapter.Insert(str)
                Me.GoroohTableAdapter.Fill(Me.DataSet1.gorooh)
            End If
        End If
    End Sub

    Private Sub frm_soalat_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        ' Each shortcut calls the matching click handler directly and passes the KeyEventArgs in
        ' place of the click's EventArgs.
        Select Case e.KeyCode
            Case Keys.F3
                btn_edit_Click(sender, e)
            Case Keys.F2
                ToolStripButton1_Click(sender, e)
            Case Keys.F4
                btn_print_Click(sender, e)
            Case Keys.Delete
                ' In a text box that takes typing, Delete removes a character, not the question.
                If TypeOf Me.ActiveControl Is TextBox AndAlso Not CType(Me.ActiveControl, TextBox).ReadOnly Then Exit Select
                btn_del_Click(sender, e)
            Case Keys.F5

                ' F5 repeats the rename logic of ToolStripButton2_Click and
                ' ListBox1_MouseDoubleClick, so changes to one must be copied to the others.
                If ListBox1.Items.Count > 0 Then
                    Dim str As String = InputBox("نام گروه درسی جدید را وارد کنید", "ویرایش نام گروه", ListBox1.Text)
                    If str.Trim <> "" Then
                        Dim ex_c As Integer = Me.GoroohTableAdapter.gnam_count(str)
                        If ex_c = 0 Then

                            Me.GoroohTableAdapter.UpdateQuery(str, txt_gid.Text)
                            Me.GoroohTableAdapter.Fill(Me.DataSet1.gorooh)
                        End If
                    End If
                End If

            Case Keys.F6
                btn_new_Click(sender, e)
            Case Keys.Escape
                Me.Close()
        End Select

    End Sub

    Private Sub btn_new_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_new.Click
        ' Adding needs a non-zero group id, so a new question cannot be saved while no group is
        ' set.
        If Val(txt_gid.Text) = 0 Then Exit Sub
        Dim obj As New frm_edit
        obj.Text = "افزودن سوال جدید"
        obj.Tag = 2

        If obj.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim str As String = obj.Txt_matn.Text
            For x As Integer = 0 To Convert.ToInt32(obj.Numeric_line.Value)
                str &= vbNewLine
            Next
            ' The group id is converted here with CInt, not Val, and the numeric spacing and score
            ' are stored beside the padded text.
            Me.SoalTableAdapter.Insert(CInt(txt_gid.Text), str, Convert.ToDouble(obj.Numeric_barom.Value), Convert.ToInt32(obj.Numeric_line.Value), obj.GradeComboBox.SelectedIndex)
            Me.SoalTableAdapter.FillBy_all(Me.DataSet1.soal, Val(txt_gid.Text))
        End If
        obj.Dispose()
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        If ListBox1.Items.Count > 0 Then
            Dim str As String = InputBox("نام گروه درسی جدید را وارد کنید", "ویرایش نام گروه", ListBox1.Text)
            If str.Trim <> "" Then
                Dim ex_c As Integer = Me.GoroohTableAdapter.gnam_count(str)
                If ex_c = 0 Then

                    Me.GoroohTableAdapter.UpdateQuery(str, txt_gid.Text)
                    Me.GoroohTableAdapter.Fill(Me.DataSet1.gorooh)
                End If
            End If
        End If
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        If ListBox1.Items.Count > 0 Then
            ' A group is deleted only after it has no questions. If any remain, the user is told
            ' to delete them first.
            Dim ex_count As Integer = Me.SoalTableAdapter.soalCountInGroup(Val(txt_gid.Text))
            If ex_count > 0 Then
                MsgBox("این گروه شامل زیر مجموعه میباشد، ابتدا زیر مجموعه ها را حذف کنید", _
                          MsgBoxStyle.Information + _
                          MsgBoxStyle.MsgBoxRight + _
                          MsgBoxStyle.MsgBoxRtlReading, "حذف")

                Exit Sub
            End If

            If MsgBox("برای حذف اطمینان دارید؟", _
                     MsgBoxStyle.YesNo + _
                     MsgBoxStyle.Question + _
                     MsgBoxStyle.MsgBoxRight + _
                     MsgBoxStyle.MsgBoxRtlReading, "حذف") = MsgBoxResult.Yes Then

                ' The refill after the delete reloads every group without the name filter from
                ' TextBox1.
                Me.GoroohTableAdapter.DeleteQuery(Val(txt_gid.Text))
                Me.GoroohTableAdapter.Fill(Me.DataSet1.gorooh)

            End If
        End If
    End Sub
    Private Sub ToolStripButton4_Click(ByVal sender As Object, ByVal e As System.EventArgs)


        ' When the Frm_auto dialog returns OK, the owning Form1 reloads its content through
        ' loadTemp and this form closes.
        Dim obj As New Frm_auto
        If obj.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim ob As Form1 = Me.Owner
            ob.loadTemp()

            Me.Close()
        End If
    End Sub
End Class

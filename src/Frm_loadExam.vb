''' <summary>
''' Shows exam records from list_azmoon in a grid and filters them as the search text changes. It
''' can delete an exam after a Yes/No prompt, and can return OK to the caller.
''' </summary>
Public Class Frm_loadExam

    Private Sub Frm_loadExam_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.List_azmoonTableAdapter.Fill(Me.DataSet1.list_azmoon)

    End Sub


    Private Sub btn_new_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_new.Click

        If DataGridView1.RowCount = 0 Then Exit Sub
        If MsgBox("برای حذف اطمینان دارید", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.MsgBoxRtlReading, "حذف") = MsgBoxResult.Yes Then

            ' Val turns the label text into a number, and non-numeric text gives 0. Both deletes
            ' use that same id.
            Me.List_azmoonTableAdapter.DeleteQuery(Val(lbl_id.Text))
            Me.AzmooonTableAdapter1.Delete_all(Val(lbl_id.Text))
            ' Rerunning the search handler refills the grid with the current filter, so the
            ' deleted exam disappears.
            txt_search_TextChanged(sender, e)
        End If

    End Sub

    Private Sub txt_search_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_search.TextChanged
        Me.List_azmoonTableAdapter.FillBy_listen(Me.DataSet1.list_azmoon, txt_search.Text)
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        If DataGridView1.RowCount = 0 Then Exit Sub
        ' Setting DialogResult closes a modally shown form.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class

''' <summary>
''' Keeps a list of database files, stored as XML in "file\db.arz", and lets the user choose the
''' active one or create, rename and delete entries. The list is loaded into DataSet1.DBList, and
''' the grid, the bound text boxes and DBListBindingSource all show that table, so the row currently
''' selected decides which file each toolbar button acts on. Every change is written straight back
''' to the XML file, and each refresh loop sets a row's icon by comparing the file name in cell 1
''' with My.Settings.dbname and checking that the file exists. Choosing a database saves its
''' connection string and name to settings and closes the dialog with OK.
''' </summary>
Public Class frm_db
    ''' <summary>
    ''' Connection string template: {0} is filled with the chosen file name, and |DataDirectory| is
    ''' left for the data provider to resolve when it opens the connection.
    ''' </summary>
    Public cons As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=|DataDirectory|data\{0}"
    Private Sub frm_db_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CheckBox1.Checked = My.Settings.shoeLogin

        DataSet1.DBList.ReadXml("file\db.arz")
        For j As Integer = 0 To DBListDataGridView.RowCount - 1
            ' The not-found check comes after the active/disabled choice, so a missing file
            ' overrides either icon, even on the active row.
            If DBListDataGridView.Rows(j).Cells(1).Value.ToString = My.Settings.dbname Then
                DBListDataGridView.Rows(j).Cells(2).Value = My.Resources.f_active
            Else
                DBListDataGridView.Rows(j).Cells(2).Value = My.Resources.f_disable
            End If
            If Not IO.File.Exists(".\data\" & DBListDataGridView.Rows(j).Cells(1).Value.ToString) Then
                DBListDataGridView.Rows(j).Cells(2).Value = My.Resources.f_notfound
            End If
        Next
        DBListDataGridView.ClearSelection()
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        ' Two guards by file name keep the built-in default file and the currently active file
        ' from being deleted.
        If DbnameTextBox.Text = "azmoon.Ar" Then
            MsgBox("پایگاه پیش فرض را نمیتوان حذف کرد", MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "هشدار")
            Exit Sub
        End If
        If DbnameTextBox.Text = My.Settings.dbname Then
            MsgBox("پایگاه فعال را نمیتوان حذف کرد", MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "هشدار")
            Exit Sub
        End If

        Dim msg As String
        msg = "برای حذف پایگاه داده اطمینان دارید؟" & vbCrLf & vbCrLf & "نام پایگاه داده : " & DbdescTextBox.Text
        If MsgBox(msg, MsgBoxStyle.MsgBoxRtlReading + MsgBoxStyle.Question + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.YesNo, "حذف") = MsgBoxResult.Yes Then
            ' The file is deleted only if it exists, so a row whose file is already missing can
            ' still be removed from the list.
            If IO.File.Exists(".\data\" & DbnameTextBox.Text) Then IO.File.Delete(".\data\" & DbnameTextBox.Text)
            ' RemoveCurrent drops the row at the binding source's current position, which is the
            ' row whose name the text boxes show.
            DBListBindingSource.RemoveCurrent()
            DataSet1.DBList.WriteXml("file\db.arz")
        End If

    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        If Not IO.File.Exists(".\data\" & DbnameTextBox.Text) Then
            MsgBox("فایل پایگاه داده پیدا نشد", MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "هشدار")
            Exit Sub
        End If
        ' For example, the file "azmoon_2.Ar" gives a connection string ending in
        ' "data\azmoon_2.Ar".
        My.Settings.azmoonConnectionString = String.Format(cons, DbnameTextBox.Text)
        My.Settings.dbname = DbnameTextBox.Text
        My.Settings.Save()
        DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btn_new_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_new.Click
        Dim txt As String = InputBox("نام پایگاه جدید را وارد کنید", "پایگاه جدید")
        ' InputBox returns an empty string when the user cancels, so both a cancel and a blank
        ' name end here.
        If txt.Trim = "" Then Exit Sub

        Dim i As Integer = 0
' Checks azmoon_1.Ar, azmoon_2.Ar and so on until it finds a free name; if _1 and _2 exist, i
' stops at 3. The typed text becomes only the description, never the file name.
tryNext: i += 1
        If IO.File.Exists(Application.StartupPath & "\data\azmoon_" & i.ToString & ".Ar") Then GoTo tryNext

        ' The new database starts as a copy of the embedded empty database bytes.
        IO.File.WriteAllBytes(Application.StartupPath & "\data\azmoon_" & i.ToString & ".Ar", My.Resources.nullDB)
        DataSet1.DBList.AddDBListRow("azmoon_" & i.ToString & ".Ar", txt)
        DataSet1.DBList.WriteXml("file\db.arz")
        ' Same icon refresh as on load, so the new row gets its status icon.
        For j As Integer = 0 To DBListDataGridView.RowCount - 1
            If DBListDataGridView.Rows(j).Cells(1).Value.ToString = My.Settings.dbname Then
                DBListDataGridView.Rows(j).Cells(2).Value = My.Resources.f_active
            Else
                DBListDataGridView.Rows(j).Cells(2).Value = My.Resources.f_disable
            End If
            If Not IO.File.Exists(".\data\" & DBListDataGridView.Rows(j).Cells(1).Value.ToString) Then
                DBListDataGridView.Rows(j).Cells(2).Value = My.Resources.f_notfound
            End If
        Next
        DBListDataGridView.ClearSelection()
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        My.Settings.shoeLogin = CheckBox1.Checked
        My.Settings.Save()
    End Sub

    Private Sub DBListDataGridView_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DBListDataGridView.CellDoubleClick
        ' Double-clicking a row selects it as the active database, just as the select button does.
        ToolStripButton2_Click(sender, e)
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click

        Dim txt As String = InputBox("نام پایگاه جدید را وارد کنید", "ویرایش نام پایگاه", DbdescTextBox.Text)
        If txt.Trim = "" Then Exit Sub

        DbdescTextBox.Text = txt
        ' Mono's EndEdit does not take the text box's value itself, so it is written to the row.
        DbdescTextBox.DataBindings("Text").WriteValue()
        ' EndEdit commits the edit to the row. AcceptChanges then marks the table unchanged before
        ' the XML is saved.
        DBListBindingSource.EndEdit()
        DataSet1.DBList.AcceptChanges()
        DataSet1.DBList.WriteXml("file\db.arz")

        For j As Integer = 0 To DBListDataGridView.RowCount - 1
            If DBListDataGridView.Rows(j).Cells(1).Value.ToString = My.Settings.dbname Then
                DBListDataGridView.Rows(j).Cells(2).Value = My.Resources.f_active
            Else
                DBListDataGridView.Rows(j).Cells(2).Value = My.Resources.f_disable
            End If
            If Not IO.File.Exists(".\data\" & DBListDataGridView.Rows(j).Cells(1).Value.ToString) Then
                DBListDataGridView.Rows(j).Cells(2).Value = My.Resources.f_notfound
            End If
        Next
        DBListDataGridView.ClearSelection()

        ' When the renamed entry is the active database, the dialog closes with OK, the same way
        ' it does after a selection.
        If DbnameTextBox.Text = My.Settings.dbname Then
            My.Settings.dbname = DbnameTextBox.Text
            My.Settings.Save()
            DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub
End Class

' Builds and keeps one exam: its questions sit in DataSet1.azmooon, shown in DataGridView1, and
' its header fields sit in the text boxes. While ExamId is 0 the questions exist only in memory.
' After btn_save_Click or btn_load_Click, ExamId names a list_azmoon row, and each add, edit or
' delete goes straight to the database through the table adapters, which then refill the table.
' Every change ends with datagrid_radif, which renumbers the rows and refreshes the totals.
' Printing and export fill named components of CurrentReport. On load the database file is put in
' place, and after a one-second timer the schema checks run.
Imports Jet.OleDb
Imports System.IO
Imports Stimulsoft.Report.Design
Public Class Form1
    ''' <summary>
    ''' Only cmb_sarbarg_SelectedIndexChanged and RDB_english_CheckedChanged assign this, picking
    ''' one of four reports by language and header. Form1_Load sets the combo index to 0, which
    ''' gives this a value when that call actually changes the index.
    ''' </summary>
    Private CurrentReport As Stimulsoft.Report.StiReport
    ''' <summary>
    ''' 0 means an unsaved exam held only in memory. Any other value is the ID of a list_azmoon row
    ''' and the gid of that exam's azmooon rows.
    ''' </summary>
    Private ExamId As Integer
    ''' <summary>
    ''' True between btn_edit_Click and the next btn_new_Click. While it is set, btn_new replaces
    ''' the selected row instead of adding one.
    ''' </summary>
    Private isEdit As Boolean = False
    ''' <summary>
    ''' Shared. Set from the description shown in frm_db and passed on to AzmoonDBManager.Form1.
    ''' </summary>
    Public Shared dbtitle As String
    ''' <summary>
    ''' Writes 1-based row numbers into the ID_rows cells and shows the barom total and the row
    ''' count. For example, rows with barom 2 and 1.5 show 3.5 and 2.
    ''' </summary>
    Sub datagrid_radif()
        Dim i As Integer = 0
        For i = 0 To DataGridView1.RowCount - 1
            DataGridView1.Rows(i).Cells("ID_rows").Value = i + 1
        Next
        Dim sum_barom As Double = 0.0
        ' Compute returns DBNull when the table has no rows, so an empty exam shows a total of 0.
        If Not IsDBNull(DataSet1.azmooon.Compute("sum(barom)", "")) Then
            sum_barom = DataSet1.azmooon.Compute("sum(barom)", "")
        End If

        Label_nomre.Text = sum_barom.ToString()
        Label_tedad.Text = DataGridView1.RowCount.ToString()
    End Sub

    Private Sub btn_new_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_new.Click
        If Me.Txt_matn.TrimText = Nothing Then
            MsgBox("متن سوال را وارد کنید", MsgBoxStyle.Information, "پیام")
            Exit Sub
        Else
            Dim matn As String = Me.Txt_matn.Text
            Dim i As Integer
            ' The loop runs Numeric_line.Value + 1 times, so 0 still appends one newline and 3
            ' appends four. These trailing newlines are stored as part of matn.
            For i = 0 To Convert.ToInt32(Numeric_line.Value)
                matn = String.Concat(matn, vbNewLine)
            Next

            If ExamId = 0 Then
                If isEdit = True Then
                    ' The table row is taken at the grid's current index, which assumes the grid
                    ' shows the table's rows in table order. The grid stays disabled during edit
                    ' mode, so the current row cannot change after btn_edit_Click.
                    DataSet1.azmooon.Rows(DataGridView1.CurrentRow.Index)("matn") = matn
                    DataSet1.azmooon.Rows(DataGridView1.CurrentRow.Index)("barom") = Numeric_barom.Value
                    DataSet1.azmooon.Rows(DataGridView1.CurrentRow.Index)("line_count") = Numeric_line.Value
                    ' The in-memory table is never written through an adapter. Clearing the change
                    ' state here keeps later AcceptChanges calls, such as the one after a delete,
                    ' consistent.
                    DataSet1.azmooon.AcceptChanges()
                    datagrid_radif()
                    Txt_matn.Text = ""
                    Numeric_barom.Value = 0.0
                    Numeric_line.Value = 0
                    DataGridView1.Enabled = True
                    ' Edit mode disabled these controls in btn_edit_Click. Both edit
                    ' branches must re-enable the same set and clear isEdit, or the form stays
                    ' locked.
                    btn_clear.Enabled = True
                    btn_convert.Enabled = True
                    btn_del.Enabled = True
                    btn_edit.Enabled = True
                    btn_print.Enabled = True
                    btn_info.Enabled = True
                    btn_save.Enabled = True
                    btn_load.Enabled = True
                    isEdit = False
                    btn_new.Text = "افزودن"
                    Exit Sub
                End If
                ' A new unsaved question gets gid 0. btn_save_Click later inserts it into the
                ' database under the new ExamId.
                DataSet1.azmooon.AddazmooonRow(0, matn, Convert.ToDouble(Numeric_barom.Value), Convert.ToInt32(Numeric_line.Value))
                datagrid_radif()
                Txt_matn.Text = ""
                Numeric_barom.Value = 0.0
                Numeric_line.Value = 0
                Exit Sub
            Else
                If isEdit = True Then
                    ' The row's database ID comes from txt_id through Val, so empty or non-numeric
                    ' text gives 0. The refill after the update replaces the whole table with what
                    ' the database now holds.
                    AzmooonTableAdapter1.UpdateQuery(ExamId, matn, CStr(Numeric_barom.Value), Convert.ToInt32(Numeric_line.Value), Val(txt_id.Text))
                    AzmooonTableAdapter1.FillBy_gid(DataSet1.azmooon, ExamId)
                    datagrid_radif()
                    Txt_matn.Text = ""
                    Numeric_barom.Value = 0.0
                    Numeric_line.Value = 0
                    DataGridView1.Enabled = True
                    btn_clear.Enabled = True
                    btn_convert.Enabled = True
                    btn_del.Enabled = True
                    btn_edit.Enabled = True
                    btn_print.Enabled = True
                    btn_info.Enabled = True
                    btn_save.Enabled = True
                    btn_load.Enabled = True
                    isEdit = False
                    btn_new.Text = "افزودن"
                    Exit Sub
                Else
                    ' For a saved exam the question goes to the database first, and then the grid
                    ' is refilled from it.
                    AzmooonTableAdapter1.Insert(ExamId, matn, Numeric_barom.Value, Convert.ToInt32(Numeric_line.Value))
                    AzmooonTableAdapter1.FillBy_gid(DataSet1.azmooon, ExamId)
                    datagrid_radif()
                    Exit Sub
                End If
            End If
        End If
    End Sub
    Private Sub btn_print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_print.Click
        If DataGridView1.RowCount = 0 Then
            MsgBox("فاقد اطلاعات", MsgBoxStyle.Information, "پیام")
            Exit Sub
        End If

        ' CurrentReport must contain components with each of these names. GetComponentByName
        ' returns Nothing for a missing name, and the next assignment then fails. The PDF and Word
        ' handlers below fill the same set.
        Dim item_text As Stimulsoft.Report.Components.StiText
        Dim item_image As Stimulsoft.Report.Components.StiImage
        Dim item_summaryBand As Stimulsoft.Report.Components.StiReportSummaryBand
        item_image = CurrentReport.GetComponentByName("Image1")
        item_image.Image = myArm
        item_text = CurrentReport.GetComponentByName("Text_edare")
        item_text.Text = Txt_edare.Text
        item_text = CurrentReport.GetComponentByName("Text_madrase")
        item_text.Text = Txt_madrase.Text
        item_text = CurrentReport.GetComponentByName("Text_dars")
        item_text.Text = "نام درس: " + txt_dars.Text
        item_text = CurrentReport.GetComponentByName("Text_reshte")
        item_text.Text = "رشته: " + Txt_reshte.Text
        item_text = CurrentReport.GetComponentByName("Text_date")
        item_text.Text = Txt_date.Text
        item_text = CurrentReport.GetComponentByName("Text_time")
        item_text.Text = Txt_time.Text
        item_text = CurrentReport.GetComponentByName("Text_modat")
        item_text.Text = Txt_modat.Text + " دقیقه"
        item_text = CurrentReport.GetComponentByName("Text_dabir")
        item_text.Text = Txt_dabir.Text
        item_text = CurrentReport.GetComponentByName("Text_paye")
        item_text.Text = "پایه: " + Txt_paye.Text
        item_text = CurrentReport.GetComponentByName("Text10")
        item_text.Text = sarBarg

        item_summaryBand = CurrentReport.GetComponentByName("ReportSummaryBand1")
        ' The summary band is shown only when CheckBox1 is ticked.
        item_summaryBand.Enabled = CheckBox1.Checked
        CurrentReport.Show(True)
        ' Clearing the rendered state makes the next preview or export render again with the
        ' current field values.
        CurrentReport.ResetRenderedState()
        CurrentReport.ResetSelection()
        ' These are the same shared values that Form1_Load copies back into the two boxes.
        edare_name = Txt_edare.Text
        madrase_name = Txt_madrase.Text
    End Sub
    Private Sub btn_del_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_del.Click
        If DataGridView1.RowCount = 0 Then
            MsgBox("فاقد اطلاعات", MsgBoxStyle.Information, "پیام")
            Exit Sub
        End If
        If MsgBox("آیا اطمینان دارید؟", MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading, "دقت") = MsgBoxResult.Yes Then
            ' The database row is named by txt_id. RemoveCurrent then drops the matching row from
            ' the bound table.
            AzmooonTableAdapter1.Delete_id(Val(txt_id.Text))
            AzmooonBindingSource.RemoveCurrent()
            ' An unchanged row stays in the table as Deleted until its change is accepted.
            DataSet1.azmooon.AcceptChanges()
            datagrid_radif()
        End If
    End Sub

    Private Sub Txt_date_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_date.KeyDown, Txt_time.KeyDown
        ' Enter moves focus like Tab. SuppressKeyPress keeps the key from reaching the text box.
        If e.KeyCode = Keys.Enter Then e.SuppressKeyPress = True : Me.ProcessTabKey(True)
    End Sub
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cmb_sarbarg.SelectedIndex = 0
        ' Mono's binding cannot turn the Boolean language column into a CheckState by itself.
        AddHandler CheckBoxfarsi.DataBindings("CheckState").Format, Sub(s, ev) If TypeOf ev.Value Is Boolean Then ev.Value = If(CBool(ev.Value), CheckState.Checked, CheckState.Unchecked)
        ' The data folder is made beside the executable, where the database is written below. The
        ' other folder names are relative, so they resolve against the current working directory.
        If Not Directory.Exists(Application.StartupPath + "\data") Then
            My.Computer.FileSystem.CreateDirectory(Application.StartupPath + "\data")
        End If
        If Not Directory.Exists("file") Then
            My.Computer.FileSystem.CreateDirectory("file")
        End If
        If Not Directory.Exists("temp") Then
            My.Computer.FileSystem.CreateDirectory("temp")
        End If
        ' A database file placed beside the executable replaces the one in the data folder and is
        ' then sent to the recycle bin, so it is applied once.
        If File.Exists(Application.StartupPath + "\azmoon.Ar") Then
            File.Copy(Application.StartupPath + "\azmoon.Ar", Application.StartupPath + "\data\azmoon.Ar", True)
            My.Computer.FileSystem.DeleteFile(Application.StartupPath + "\azmoon.Ar", Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin)
        Else
            ' The database embedded in the resources is written only when no database file exists
            ' yet.
            If Not File.Exists(Application.StartupPath + "\data\azmoon.Ar") Then
                File.WriteAllBytes(Application.StartupPath + "\data\azmoon.Ar", My.Resources.azmoon)
                MsgBox("به نسخه جدید خوش آمدید")
            End If
        End If
        ExamId = 0
        Me.Text = Me.Text + "     نسخه: " & Application.ProductVersion
        Txt_edare.Text = edare_name
        Txt_madrase.Text = madrase_name
        Fa_language()
        ' The form stays disabled until Timer1_Tick, which enables it and runs the schema checks
        ' about one second later.
        Me.Enabled = False
        Timer1.Interval = 1000
        Timer1.Start()
    End Sub
    Private Sub btn_clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_clear.Click
        ' Filling with gid 0 empties the table, unless the database holds rows with gid 0, and
        ' clears the header row. This starts a new unsaved exam.
        ExamId = 0
        AzmooonTableAdapter1.FillBy_gid(Me.DataSet1.azmooon, ExamId)
        List_azmoonTableAdapter1.FillBy_id(Me.DataSet1.list_azmoon, ExamId)
        datagrid_radif()
    End Sub

    Private Sub btn_info_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_info.Click

    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        If DataGridView1.RowCount = 0 Then
            MsgBox("فاقد اطلاعات", MsgBoxStyle.Information, "پیام")
            Exit Sub
        End If
        Dim item_image As Stimulsoft.Report.Components.StiImage
        Dim item_text As Stimulsoft.Report.Components.StiText
        item_image = CurrentReport.GetComponentByName("Image1")
        item_image.Image = myArm
        item_text = CurrentReport.GetComponentByName("Text_edare")
        item_text.Text = Txt_edare.Text
        item_text = CurrentReport.GetComponentByName("Text_madrase")
        item_text.Text = Txt_madrase.Text
        item_text = CurrentReport.GetComponentByName("Text_dars")
        item_text.Text = "نام درس: " + txt_dars.Text
        item_text = CurrentReport.GetComponentByName("Text_reshte")
        item_text.Text = "رشته: " + Txt_reshte.Text
        item_text = CurrentReport.GetComponentByName("Text_date")
        item_text.Text = Txt_date.Text
        item_text = CurrentReport.GetComponentByName("Text_time")
        item_text.Text = Txt_time.Text
        item_text = CurrentReport.GetComponentByName("Text_modat")
        item_text.Text = Txt_modat.Text + " دقیقه"
        item_text = CurrentReport.GetComponentByName("Text_dabir")
        item_text.Text = Txt_dabir.Text
        item_text = CurrentReport.GetComponentByName("Text_paye")
        item_text.Text = "پایه: " + Txt_paye.Text
        item_text = CurrentReport.GetComponentByName("Text10")
        item_text.Text = sarBarg
        ' Only the two export paths set this font on Text10. The print preview keeps the report's
        ' own font.
        item_text.Font = New Font("b nazanin", 12)
        Dim item_summaryBand As Stimulsoft.Report.Components.StiReportSummaryBand
        item_summaryBand = CurrentReport.GetComponentByName("ReportSummaryBand1")
        item_summaryBand.Enabled = CheckBox1.Checked

        Dim SaveFileDialog1 As New SaveFileDialog
        SaveFileDialog1.FileName = "PDF Files"
        SaveFileDialog1.Filter = "PDF File (*.pdf , *.PDF)|*.pdf ;*.PDF"
        SaveFileDialog1.Title = "مسیر ذخیره سازی را مشخص کنید"
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            ' code for some PDF exporting
            Dim PdfExportService As New Stimulsoft.Report.Export.StiPdfExportService

            ' Registering DataSet1 before Render makes the report read the current question rows.
            CurrentReport.RegData(DataSet1)
            CurrentReport.Render()
            PdfExportService.ExportPdf(CurrentReport, SaveFileDialog1.FileName)
            CurrentReport.ResetRenderedState()
            ' The /select switch opens Explorer with the exported file highlighted.
            System.Diagnostics.Process.Start("explorer.exe", "/select," + SaveFileDialog1.FileName)
        End If
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        If DataGridView1.RowCount = 0 Then
            MsgBox("فاقد اطلاعات", MsgBoxStyle.Information, "پیام")
            Exit Sub
        End If
        Dim item_text As Stimulsoft.Report.Components.StiText
        Dim item_image As Stimulsoft.Report.Components.StiImage
        item_image = CurrentReport.GetComponentByName("Image1")
        item_image.Image = myArm
        item_text = CurrentReport.GetComponentByName("Text_edare")
        item_text.Text = Txt_edare.Text
        item_text = CurrentReport.GetComponentByName("Text_madrase")
        item_text.Text = Txt_madrase.Text
        item_text = CurrentReport.GetComponentByName("Text_dars")
        item_text.Text = "نام درس: " + txt_dars.Text
        item_text = CurrentReport.GetComponentByName("Text_reshte")
        item_text.Text = "رشته: " + Txt_reshte.Text
        item_text = CurrentReport.GetComponentByName("Text_date")
        item_text.Text = Txt_date.Text
        item_text = CurrentReport.GetComponentByName("Text_time")
        item_text.Text = Txt_time.Text
        item_text = CurrentReport.GetComponentByName("Text_modat")
        item_text.Text = Txt_modat.Text + " دقیقه"
        item_text = CurrentReport.GetComponentByName("Text_dabir")
        item_text.Text = Txt_dabir.Text
        item_text = CurrentReport.GetComponentByName("Text_paye")
        item_text.Text = "پایه: " + Txt_paye.Text
        item_text = CurrentReport.GetComponentByName("Text10")
        item_text.Text = sarBarg
        item_text.Font = New Font("b nazanin", 12)

        Dim item_summaryBand As Stimulsoft.Report.Components.StiReportSummaryBand
        item_summaryBand = CurrentReport.GetComponentByName("ReportSummaryBand1")
        item_summaryBand.Enabled = CheckBox1.Checked
        Dim SaveFileDialog1 As New SaveFileDialog
        SaveFileDialog1.FileName = "Word Files"
        SaveFileDialog1.Filter = "Word File (*.DOCX , *.docx)|*.docx ; *.DOCX"
        SaveFileDialog1.Title = "مسیر ذخیره سازی را مشخص کنید"
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            Dim WordExportService As New Stimulsoft.Report.Export.StiWord2007ExportService
            ' Follows the same register, render, export and reset order as the PDF export.
            CurrentReport.RegData(DataSet1)
            CurrentReport.Render()
            WordExportService.ExportWord(CurrentReport, SaveFileDialog1.FileName)
            CurrentReport.ResetRenderedState()
            System.Diagnostics.Process.Start("explorer.exe", "/select," + SaveFileDialog1.FileName)
        End If
    End Sub

    Private Sub btn_edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_edit.Click
        If DataGridView1.RowCount = 0 Then
            MsgBox("فاقد اطلاعات", MsgBoxStyle.Information, "پیام")
            Exit Sub
        End If

        ' The hidden boxes hold the current row's values. Trim removes the newlines btn_new_Click
        ' appended, so saving again does not add them twice. It also removes any leading
        ' whitespace.
        Txt_matn.Text = txt_matn_2.Text.Trim()
        Numeric_line.Value = Val(txt_line_count2.Text)
        Numeric_barom.Value = Val(txt_barom_2.Text)
        ' Every button that could change the table or the selection is disabled. Both edit
        ' branches of btn_new_Click turn the same set back on.
        btn_clear.Enabled = False
        btn_convert.Enabled = False
        btn_del.Enabled = False
        btn_edit.Enabled = False
        btn_print.Enabled = False
        btn_info.Enabled = False
        DataGridView1.Enabled = False
        btn_save.Enabled = False
        btn_load.Enabled = False
        isEdit = True
        btn_new.Text = "جایگزین"

    End Sub

    Private Sub btn_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_save.Click
        ' Nothing is saved for an exam with no questions.
        If DataGridView1.RowCount = 0 Then

            Exit Sub
        End If

        If ExamId = 0 Then
            ' GetValueOrDefault turns an empty list_azmoon table into 0, so the first exam gets ID
            ' 1. After that the ID is one above the highest existing ID.
            ExamId = List_azmoonTableAdapter1.max_id().GetValueOrDefault() + 1
            ' The arguments follow the list_azmoon column order created in AddTables: edare_name
            ' goes to title_affice, Txt_reshte to unit, txt_dars to listen, and language is True
            ' for Farsi.
            List_azmoonTableAdapter1.Insert(ExamId, edare_name, Txt_edare.Text, Txt_madrase.Text, Txt_reshte.Text, Txt_date.Text, Txt_time.Text, Txt_paye.Text, Txt_dabir.Text, txt_dars.Text, persian_date(), RDB_farsi.Checked)
            For i As Integer = 0 To Me.DataSet1.azmooon.Rows.Count - 1
                ' barom passes through its text form to CDec, and line_count passes through Val,
                ' so a non-numeric count becomes 0.
                AzmooonTableAdapter1.Insert(ExamId, Me.DataSet1.azmooon.Rows(i).Item("matn").ToString(), CDec(Me.DataSet1.azmooon.Rows(i).Item("barom").ToString()), Val(Me.DataSet1.azmooon.Rows(i).Item("line_count").ToString()))
            Next
            ' The refill replaces the gid-0 memory rows with the stored rows, which carry their
            ' database IDs. From here on, edits take the database path.
            AzmooonTableAdapter1.FillBy_gid(DataSet1.azmooon, ExamId)
            datagrid_radif()
            MsgBox("با موفقیت ذخیره شد", MsgBoxStyle.Information, "پیام")
        Else

            ' For a saved exam only the header is written, because each question was already
            ' stored when it was added or edited.
            List_azmoonTableAdapter1.UpdateQuery(edare_name, Txt_edare.Text, Txt_madrase.Text, Txt_reshte.Text, Txt_date.Text, Txt_time.Text, Txt_paye.Text, Txt_dabir.Text, txt_dars.Text, persian_date(), RDB_farsi.Checked, ExamId)
            MsgBox("با موفقیت ذخیره شد", MsgBoxStyle.Information, "پیام")
        End If

    End Sub

    Private Sub Form1_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown

    End Sub

    Private Sub RDB_english_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RDB_english.CheckedChanged
        ' Setting the text direction and the report together keeps the editor and the printout in
        ' the same language.
        If RDB_english.Checked = True Then
            Txt_matn.RightToLeft = Windows.Forms.RightToLeft.No
            En_language()
            If cmb_sarbarg.SelectedIndex = 0 Then
                CurrentReport = StiReport_EN1
            Else
                CurrentReport = StiReport_EN2
            End If

        Else
            Txt_matn.RightToLeft = Windows.Forms.RightToLeft.Yes
            Fa_language()
            If cmb_sarbarg.SelectedIndex = 0 Then
                CurrentReport = StiReport_FA1
            Else
                CurrentReport = StiReport_FA2
            End If


        End If
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Dim frm As New Frm_testy
        frm.ShowDialog()
        frm.Dispose()
    End Sub
    ''' <summary>
    ''' Adds one question through the same two paths as a new row in btn_new_Click. The text is used
    ''' as given, with no newlines appended.
    ''' </summary>
    Public Sub insert(ByVal matn As String, ByVal barom As Double, ByVal lines As Integer)
        If ExamId = 0 Then
            DataSet1.azmooon.AddazmooonRow(0, matn, barom, lines)
            datagrid_radif()
        Else
            AzmooonTableAdapter1.Insert(ExamId, matn, barom, lines)
            AzmooonTableAdapter1.FillBy_gid(DataSet1.azmooon, ExamId)
            datagrid_radif()
        End If


    End Sub

    Private Sub ToolStripButton1_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub RDB_farsi_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RDB_farsi.CheckedChanged

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If Me.Txt_matn.TrimText = Nothing Then
            MsgBox("متن سوال را وارد کنید", MsgBoxStyle.Information, "پیام")
            Exit Sub
        Else
            Dim frm As New frm_gorooh
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim matn As String = Me.Txt_matn.Text
                Dim i As Integer
                ' Pads the text with trailing newlines the same way btn_new_Click does.
                For i = 0 To Convert.ToInt32(Numeric_line.Value)
                    matn = String.Concat(matn, vbNewLine)
                Next

                ' The question goes to the question bank through SoalTableAdapter1, using the
                ' group selected in frm_gorooh and the combo's index. The current exam is not
                ' changed.
                SoalTableAdapter1.Insert(frm.ListBox1.SelectedValue, matn, Convert.ToDouble(Numeric_barom.Value), Convert.ToInt32(Numeric_line.Value), frm.ComboBox1.SelectedIndex)

                MsgBox("به بانک سوالات افزوده شد", MsgBoxStyle.Information, "پیام")
            End If
            frm.Dispose()
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim frm As New frm_soalat
        frm.ShowDialog(Me)
        frm.Dispose()
    End Sub

    Private Sub Form1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' These shortcuts reach this handler only when the form receives the key, either through
        ' KeyPreview or when the form itself has focus.
        Select Case e.KeyCode
            Case Keys.F2
                Button1_Click(sender, e)
            Case Keys.F3
                Button2_Click(sender, e)
        End Select
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Me.Enabled = True
        lbl_splash.Hide()
        ' Stopping the timer first makes this a one-time start-up step. AddGradeColumn runs before
        ' AddTables, and AddTables may restart the application.
        Timer1.Stop()
        AddGradeColumn()
        AddTables()

    End Sub

    Private Sub cmb_sarbarg_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_sarbarg.SelectedIndexChanged
        ' Only indices 0 and 1 are handled. Any other index leaves CurrentReport as it was.
        Select Case cmb_sarbarg.SelectedIndex
            Case 0
                If RDB_farsi.Checked = True Then
                    CurrentReport = StiReport_FA1
                Else
                    CurrentReport = StiReport_EN1
                End If

            Case 1
                If RDB_farsi.Checked = True Then
                    CurrentReport = StiReport_FA2
                Else
                    CurrentReport = StiReport_EN2
                End If
        End Select
    End Sub

    Private Sub ToolStripMenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem5.Click
        Dim ab As New AboutBox1
        ab.ShowDialog()
        ab.Dispose()
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click

    End Sub

    Private Sub Form1_Closed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        ' Keeps the last two header values in the shared fields that Form1_Load reads.
        edare_name = Txt_edare.Text
        madrase_name = Txt_madrase.Text
    End Sub


    Private Sub DataGridView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGridView1.KeyDown
        ' Ctrl+Up and Ctrl+Down move the current question one place. A copy of the row is inserted
        ' at the new position and the original is removed, because a DataRow cannot be moved in
        ' place. Only the in-memory order changes: a refill by FillBy_gid returns rows in the
        ' database's order. For example, at position 2, Ctrl+Up puts the row at 1 and selects it
        ' there.
        If e.Control And e.KeyCode = Keys.Up Then
            e.Handled = True
            Dim index As Integer = AzmooonBindingSource.Position
            If index > 0 Then
                Dim currentRow As DataRow = DataSet1.azmooon.Rows(index)
                Dim previousRow As DataRow = DataSet1.azmooon.NewRow()
                previousRow.ItemArray = currentRow.ItemArray
                DataSet1.azmooon.Rows.Remove(currentRow)
                DataSet1.azmooon.Rows.InsertAt(previousRow, index - 1)
                AzmooonBindingSource.Position = index - 1
                ' The removal and the insert leave Deleted and Added states. Accepting them keeps
                ' the memory table free of pending changes, as elsewhere.
                DataSet1.azmooon.AcceptChanges()
                datagrid_radif()
            End If
        ElseIf e.Control And e.KeyCode = Keys.Down Then
            e.Handled = True
            Dim index As Integer = AzmooonBindingSource.Position
            If index < DataSet1.azmooon.Rows.Count Then
                Dim currentRow As DataRow = DataSet1.azmooon.Rows(index)
                Dim nextRow As DataRow = DataSet1.azmooon.NewRow()
                nextRow.ItemArray = currentRow.ItemArray
                DataSet1.azmooon.Rows.Remove(currentRow)
                DataSet1.azmooon.Rows.InsertAt(nextRow, index + 1)
                AzmooonBindingSource.Position = index + 1
                DataSet1.azmooon.AcceptChanges()
                datagrid_radif()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Any error from this probe query is taken to mean the grade column is missing. The column is
    ''' then added, and every existing soal row is set to grade 1.
    ''' </summary>
    Sub AddGradeColumn()

        Dim con As New OleDbConnection(My.Settings.azmoonConnectionString)
        Dim cmd As New OleDbCommand("SELECT TOP 1 grade FROM soal", con)

        con.Open()
        Dim columnNotExists As Boolean = False

        Try
            ' ExecuteNonQuery still runs the SELECT, so an unknown column raises an exception
            ' here.
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            columnNotExists = True
        End Try

        con.Close()

        If columnNotExists = True Then
            cmd.CommandText = "ALTER TABLE soal ADD COLUMN grade INTEGER"

            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            cmd.CommandText = "UPDATE soal SET grade = 1"

            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

        End If

    End Sub
    ''' <summary>
    ''' Reads temp.arz into DataSet1.azmoon (not azmooon) and then deletes the file. If reading
    ''' fails, the error is shown and the file stays.
    ''' </summary>
    Sub loadTemp()
        Dim opf As String = "temp.arz"
        DataSet1.azmoon.Clear()
        Try

            DataSet1.azmoon.ReadXml(opf)
            File.Delete("temp.arz")
            datagrid_radif()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "بروزخطا")
        End Try
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim frm As New Frm_auto
        frm.ShowDialog(Me)
        frm.Dispose()
    End Sub

    Private Sub ToolStripMenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem7.Click
        Dim sv As New SaveFileDialog
        sv.Filter = "Bacup Files|*.bak"
        sv.Title = "ذخیره فایل پشتیبان"
        If sv.ShowDialog = DialogResult.OK Then
            ' Both this path and the restore paths are relative, so they resolve against the
            ' current working directory.
            System.IO.File.Copy("data\" + My.Settings.dbname, sv.FileName, True)
        End If
    End Sub

    Private Sub ToolStripMenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem8.Click
        Dim op As New OpenFileDialog
        op.Filter = "Bacup Files|*.bak"
        op.Title = "انتخاب  فایل پشتیبان"

        If op.ShowDialog = DialogResult.OK Then
            Dim x As Integer = MsgBox("برای بازیابی اطمینان دارید؟ اطلاعات فعلی شما از بین خواهد رفت", MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.MsgBoxRtlReading, "بازیابی")
            If x = MsgBoxResult.Yes Then
                ' The current database is first copied to lastdb.Ar, and only then overwritten by
                ' the backup. The restart makes the adapters work against the restored file.
                System.IO.File.Copy("data\" + My.Settings.dbname, "lastdb.Ar", True)
                File.Copy(op.FileName, "data\" + My.Settings.dbname, True)
                MsgBox("بازیابی انجام شد برنامه راه اندازی مجدد میشود", MsgBoxStyle.Information Or MsgBoxStyle.MsgBoxRtlReading, "بازیابی")
                Application.Restart()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Imports each .arz file in the data folder as a new exam. The file name becomes the listen
    ''' field and the other header fields stay empty. Each file goes to the recycle bin after its
    ''' rows are inserted, so a later run does not import it again.
    ''' </summary>
    Sub addXmlsToDB()
        Dim dt As New DataSet1
        Dim xmls() As String = System.IO.Directory.GetFiles("data", "*.arz")

        ' ReadXml matches elements to columns by name, so the column is renamed to Line_count for
        ' the import and renamed back at the end.
        dt.azmoon.Columns("line_count").ColumnName = "Line_count"

        For Each xmlFile As String In xmls
            dt.azmoon.Clear()
            dt.azmoon.ReadXml(xmlFile)
            ' Each file gets its own ID, one above the current maximum, just as in btn_save_Click.
            Dim exam_Id As Integer = List_azmoonTableAdapter1.max_id().GetValueOrDefault() + 1
            Dim examName As String = IO.Path.GetFileNameWithoutExtension(xmlFile)
            List_azmoonTableAdapter1.Insert(exam_Id, "", "", "", "", "", "", "", "", examName, "", False)
            For i As Integer = 0 To dt.azmoon.Rows.Count - 1
                Dim lineCount As String = CStr(dt.azmoon.Rows(i)("Line_count"))
                Dim barom As Double = Convert.ToDouble(dt.azmoon.Rows(i)("barom").ToString())
                AzmooonTableAdapter1.Insert(exam_Id, CStr(dt.azmoon.Rows(i)("matn")), barom, Val(lineCount))
            Next
            My.Computer.FileSystem.DeleteFile(xmlFile, Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin)
        Next
        dt.azmoon.Columns("Line_count").ColumnName = "line_count"
    End Sub
    ''' <summary>
    ''' A failing SELECT on list_azmoon means the database predates the exam tables. Both tables are
    ''' then created, the .arz files are imported, and the application restarts so the adapters see
    ''' the new schema.
    ''' </summary>
    Sub AddTables()
        Dim con As New OleDbConnection(My.Settings.azmoonConnectionString)

        Dim cmd As New OleDbCommand("SELECT * FROM list_azmoon", con)


        con.Open()
        Dim tableNotExists As Boolean = False

        Try
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            tableNotExists = True
        End Try

        con.Close()
        If tableNotExists = True Then
            Me.Enabled = False
            lbl_splash.Show()
            lbl_splash.Text = "لطفا صبور باشید..."
            lbl_splash.Refresh()

            ' list_azmoon.ID is a plain INTEGER, filled in code from max_id. azmooon.ID is a
            ' COUNTER, numbered by the database.
            Dim str As String = "CREATE TABLE list_azmoon ([ID] INTEGER PRIMARY KEY, [title_affice] TEXT(255) ," + _
                                "[affice] TEXT(255),[school] TEXT(255),[unit] TEXT(255),[date_exam] TEXT(20)," + _
                                "[time_exam] TEXT(20),[paye] TEXT(255),[teacher] TEXT(255),[listen] TEXT(255)," + _
                                "[date_create] TEXT(255), [language] YESNO);"
            cmd.CommandText = str

            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            str = "CREATE TABLE azmooon ([ID] COUNTER PRIMARY KEY, [gid] INTEGER," + _
                                "[matn] MEMO,[barom] DOUBLE,[line_count] INTEGER);"
            cmd.CommandText = str

            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()


            addXmlsToDB()
            MsgBox("بروزرسانی انجام شد برنامه راه اندازی مجدد میشود", MsgBoxStyle.Information Or MsgBoxStyle.MsgBoxRtlReading, "بازیابی")
            Application.Restart()
        End If
    End Sub

    Private Sub btn_load_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_load.Click
        Dim frm As New Frm_loadExam
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Val gives 0 for empty text, which would leave the form on an unsaved exam.
            ExamId = Val(frm.lbl_id.Text)
            AzmooonTableAdapter1.FillBy_gid(DataSet1.azmooon, ExamId)
            List_azmoonTableAdapter1.FillBy_id(DataSet1.list_azmoon, ExamId)
            ' The exam's language applies even when the box already shows it.
            CheckBoxfarsi_CheckedChanged(sender, e)
            datagrid_radif()
        End If
        frm.Dispose()
    End Sub

    Private Sub CheckBoxfarsi_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxfarsi.CheckedChanged
        ' Changing the radio buttons fires RDB_english_CheckedChanged, which sets the text
        ' direction, the language and CurrentReport.
        If CheckBoxfarsi.Checked = True Then
            RDB_farsi.Checked = True
            RDB_english.Checked = False
        Else
            RDB_farsi.Checked = False
            RDB_english.Checked = True
        End If
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim db_name As String = My.Settings.dbname
        Dim manage_db As New frm_db
        If manage_db.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.Text = "طراحی آزمونهای تشریحی شرکت نمونه"
            Me.Text = Me.Text + "     نسخه: " & Application.ProductVersion
            Me.Text = Me.Text + "   [پایگاه داده: " + manage_db.DbdescTextBox.Text + "]"
            dbtitle = manage_db.DbdescTextBox.Text
            ' After a switch to another database the old ExamId no longer applies, so the form
            ' drops back to an empty unsaved exam.
            If My.Settings.dbname <> db_name Then
                ExamId = 0
                AzmooonTableAdapter1.FillBy_gid(DataSet1.azmooon, ExamId)
                List_azmoonTableAdapter1.FillBy_id(DataSet1.list_azmoon, ExamId)
                datagrid_radif()
            End If
        End If
        manage_db.Dispose()
    End Sub

    Private Sub ToolStripMenuItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem9.Click
        ' The online database manager opens only when CheckInternetConnection returns True.
        If Not CheckInternetConnection() Then
            MsgBox("برای مشاهده بخش آنلاین باید به اینترنت متصل باشید", MsgBoxStyle.Critical, "هشدار")
        Else
            Dim dbmanage As New AzmoonDBManager.Form1(My.Settings.dbname, dbtitle)
            dbmanage.ShowDialog()
            dbmanage.Dispose()
        End If

    End Sub

    Private Sub ToolStripMenuItem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem10.Click
        ' Opens the update form from AzmoonDBManager as a modal dialog and disposes it afterwards.
        Dim up As New AzmoonDBManager.frm_programUpdate
        up.ShowDialog()
        up.Dispose()
    End Sub

End Class

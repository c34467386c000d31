Imports System.Reflection
Imports Azemoon_drarotor

''' <summary>Questions of an exam, totals, save, load, new exam.</summary>
Public Class ExamTests

    ''' <summary>
    ''' Fills in the question fields and clicks btn_new, which either adds the question or, while
    ''' editing, replaces the current one.
    ''' </summary>
    Private Shared Sub Add(ByVal frm As Form1, ByVal text As String, ByVal barom As Decimal, Optional ByVal lines As Integer = 0)
        frm.Txt_matn.Text = text
        frm.Numeric_barom.Value = barom
        frm.Numeric_line.Value = lines
        frm.btn_new.PerformClick()
    End Sub

    Private Shared Function Texts(ByVal frm As Form1) As String()
        ' Rows that were deleted but not yet written stay in the table, and reading a field of
        ' such a row throws, so they are skipped.
        Return frm.DataSet1.azmooon.Rows.Cast(Of DataRow)().Where(Function(r) r.RowState <> DataRowState.Deleted).Select(Function(r) r("matn").ToString().TrimEnd()).ToArray()
    End Function

    ''' <summary>
    ''' btn_edit puts the form into replace mode: the caption of btn_new changes and saving is
    ''' disabled. Clicking btn_new applies the edit and restores the add caption and the enabled
    ''' controls.
    ''' </summary>
    Private Shared Sub Edit(ByVal frm As Form1, ByVal row As Integer, ByVal text As String)
        frm.AzmooonBindingSource.Position = row
        frm.btn_edit.PerformClick()
        Assert.Equal("جایگزین", frm.btn_new.Text)
        Assert.False(frm.btn_save.Enabled)
        frm.Txt_matn.Text = text
        frm.btn_new.PerformClick()
        Assert.Equal("افزودن", frm.btn_new.Text)
        Assert.True(frm.btn_save.Enabled AndAlso frm.DataGridView1.Enabled)
    End Sub

    <Fact>
    Sub UnsavedExamAddEditDeleteWithTotals()
        FreshFolder()
        Dim frm As Form1 = StartForm1()
        Dim d As New Dialogs(Press("OK"))
        ' Whitespace-only text is refused with a message, and no row is added.
        Add(frm, "   ", 1)
        d.Dispose()
        Assert.Equal({"متن سوال را وارد کنید"}, d.Shown)
        Assert.Equal(0, frm.DataSet1.azmooon.Rows.Count)

        Add(frm, "q1", 2, 3)
        Add(frm, "q2", 1.5D)
        ' Three lines give four trailing newlines (3 + 1).
        Assert.Equal("q1" & String.Concat(Enumerable.Repeat(vbNewLine, 4)), frm.DataSet1.azmooon.Rows(0)("matn"))
        Assert.Equal(3, frm.DataSet1.azmooon.Rows(0)("line_count"))
        ' The total is 2 + 1.5 = 3.5.
        Assert.Equal("3.5", frm.Label_nomre.Text)
        Assert.Equal("2", frm.Label_tedad.Text)
        Assert.Equal(2, frm.DataGridView1.Rows(1).Cells("ID_rows").Value)

        Edit(frm, 1, "q2 edited")
        Assert.Equal({"q1", "q2 edited"}, Texts(frm))

        frm.AzmooonBindingSource.Position = 0
        Using New Dialogs(Press("Yes"))
            ' Yes confirms the delete. The remaining row is renumbered to 1 and the total falls to
            ' 1.5.
            frm.btn_del.PerformClick()
        End Using
        Assert.Equal({"q2 edited"}, Texts(frm))
        Assert.Equal("1.5", frm.Label_nomre.Text)
        Assert.Equal(1, frm.DataGridView1.Rows(0).Cells("ID_rows").Value)

        ' An edited, then deleted question is gone from the saved exam.
        Using New Dialogs(Press("OK"))
            frm.btn_save.PerformClick()
        End Using
        Assert.Equal(1L, Scalar("SELECT COUNT(*) FROM azmooon"))
        frm.Close()
    End Sub

    <Fact>
    Sub CtrlUpAndDownMoveTheCurrentQuestion()
        FreshFolder()
        Dim frm As Form1 = StartForm1()
        For Each q As String In {"a", "b", "c"}
            Add(frm, q, 1)
        Next
        Dim keyDown As MethodInfo = GetType(Form1).GetMethod("DataGridView1_KeyDown", BindingFlags.NonPublic Or BindingFlags.Instance)
        frm.AzmooonBindingSource.Position = 2
        ' Ctrl+Up at position 2 swaps "c" with "b", and the position follows the moved row to 1.
        keyDown.Invoke(frm, {frm.DataGridView1, New KeyEventArgs(Keys.Control Or Keys.Up)})
        Assert.Equal({"a", "c", "b"}, Texts(frm))
        Assert.Equal(1, frm.AzmooonBindingSource.Position)
        frm.AzmooonBindingSource.Position = 0
        ' Ctrl+Down at position 0 swaps "c" with "a". ID_rows is then renumbered 1 to 3 in the new
        ' order.
        keyDown.Invoke(frm, {frm.DataGridView1, New KeyEventArgs(Keys.Control Or Keys.Down)})
        Assert.Equal({"c", "a", "b"}, Texts(frm))
        Assert.Equal({1, 2, 3}, frm.DataGridView1.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CInt(r.Cells("ID_rows").Value)))
        frm.Close()
    End Sub

    <Fact>
    Sub SavedExamIsWrittenAtOnceLoadedFoundAndDeleted()
        FreshFolder()
        Dim frm As Form1 = StartForm1()
        frm.txt_dars.Text = "ریاضی پایه"
        frm.Txt_madrase.Text = "مدرسه نمونه"
        frm.RDB_english.Checked = True
        Add(frm, "q1", 2)
        Add(frm, "q2", 3)
        Add(frm, "x", 4)
        Dim d As New Dialogs(Press("OK"))
        frm.btn_save.PerformClick()
        d.Dispose()
        Assert.Equal({"با موفقیت ذخیره شد"}, d.Shown)
        ' The first saved exam gets ID 1, and the English choice is stored as language 0.
        Assert.Equal(1L, Scalar("SELECT ID FROM list_azmoon WHERE listen = 'ریاضی پایه' AND school = 'مدرسه نمونه' AND language = 0"))
        Assert.Equal(3L, Scalar("SELECT COUNT(*) FROM azmooon WHERE gid = 1"))

        ' Saved: a delete, an edit and an add go to the database at once, and a later save updates the header.
        frm.AzmooonBindingSource.Position = 2
        Using New Dialogs(Press("Yes"))
            ' Once the exam is saved, the delete is written to the database at once: 3 rows become
            ' 2.
            frm.btn_del.PerformClick()
        End Using
        Assert.Equal(2L, Scalar("SELECT COUNT(*) FROM azmooon WHERE gid = 1"))
        Edit(frm, 0, "q1 edited")
        Assert.Equal("q1 edited", Scalar("SELECT matn FROM azmooon WHERE gid = 1 ORDER BY ID LIMIT 1").ToString().TrimEnd())
        Add(frm, "q3", 1)
        ' The add is also written at once, bringing the count back to 3.
        Assert.Equal(3L, Scalar("SELECT COUNT(*) FROM azmooon WHERE gid = 1"))
        frm.txt_dars.Text = "هندسه"
        Using New Dialogs(Press("OK"))
            ' Saving again updates the header row instead of adding a second exam.
            frm.btn_save.PerformClick()
        End Using
        Assert.Equal(1L, Scalar("SELECT COUNT(*) FROM list_azmoon"))
        Assert.Equal("هندسه", Scalar("SELECT listen FROM list_azmoon"))

        ' A new exam starts empty and saves under the next ID.
        frm.btn_clear.PerformClick()
        frm.RDB_farsi.Checked = True
        Assert.Equal(0, frm.DataGridView1.RowCount)
        Assert.Equal({"0", "0"}, {frm.Label_tedad.Text, frm.Label_nomre.Text})
        Add(frm, "other", 1)
        frm.txt_dars.Text = "علوم"
        Using New Dialogs(Press("OK"))
            frm.btn_save.PerformClick()
        End Using
        ' After btn_clear, the new exam is saved under ID 2.
        Assert.Equal(2L, Scalar("SELECT ID FROM list_azmoon WHERE listen = 'علوم'"))

        ' Load the first exam, found by part of its lesson name.
        Using New Dialogs(Use(Of Frm_loadExam)(Sub(f)
                                                     Assert.Equal(2, f.DataGridView1.RowCount)
                                                     ' The search matches part of the lesson name, and
                                                     ' only the renamed first exam matches.
                                                     ' ToolStripButton1 loads it.
                                                     f.txt_search.Text = "ندس"
                                                     Assert.Equal(1, f.DataGridView1.RowCount)
                                                     f.ToolStripButton1.PerformClick()
                                                 End Sub))
            frm.btn_load.PerformClick()
        End Using
        Assert.Equal({"q1 edited", "q2", "q3"}, Texts(frm))
        Assert.Equal("هندسه", frm.txt_dars.Text)
        Assert.True(frm.RDB_english.Checked)
        Assert.Equal(RightToLeft.No, frm.Txt_matn.RightToLeft)
        ' The loaded questions total 2 + 3 + 1 = 6. The language and the text direction are
        ' restored with them.
        Assert.Equal("6", frm.Label_nomre.Text)

        ' Delete it with its questions.
        Using New Dialogs(Use(Of Frm_loadExam)(Sub(f)
                                                     f.txt_search.Text = "ندس"
                                                     ' btn_new in the load form deletes the found exam
                                                     ' after Yes, together with its questions.
                                                     f.btn_new.PerformClick()
                                                     f.Close()
                                                 End Sub), Press("Yes"))
            frm.btn_load.PerformClick()
        End Using
        Assert.Equal(1L, Scalar("SELECT COUNT(*) FROM list_azmoon"))
        Assert.Equal(0L, Scalar("SELECT COUNT(*) FROM azmooon WHERE gid = 1"))
        frm.Close()
    End Sub
End Class

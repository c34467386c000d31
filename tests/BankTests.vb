Imports System.Reflection
Imports Azemoon_drarotor

''' <summary>Adding to the question bank, the bank itself, automatic design.</summary>
Public Class BankTests

    ''' <summary>
    ''' Starts from a fresh folder and seeds two groups with explicit IDs 1 and 2 so that soal.gid
    ''' can refer to them. Group 1 gets five questions and group 2 gets one. In group 1, the texts
    ''' start with "hard", "normal" or "easy" to match grades 0, 1 and 2, and the checks below count
    ''' questions by these prefixes.
    ''' </summary>
    Private Shared Function Bank() As Form1
        FreshFolder()
        Db.Execute("data/azmoon.Ar", "INSERT INTO gorooh (ID, gname) VALUES (1, 'ریاضی'), (2, 'علوم');" &
                   "INSERT INTO soal (gid, matn, barom, Line_Count, grade) VALUES (1, 'hard one', 3, 0, 0), (1, 'hard two', 3, 0, 0)," &
                   "(1, 'normal one', 2, 1, 1), (1, 'easy one', 1, 0, 2), (1, 'easy two', 1, 0, 2), (2, 'science', 1, 0, 2)")
        Return StartForm1()
    End Function

    ''' <summary>
    ''' Reads the question texts of the current exam. TrimEnd drops the blank lines that are stored
    ''' after each text: a question with Line_Count n is saved with n + 1 trailing newlines. Unlike
    ''' the ExamTests helper, this one does not skip deleted rows, so it is only used where nothing
    ''' has been deleted from the exam.
    ''' </summary>
    Private Shared Function Texts(ByVal frm As Form1) As String()
        Return frm.DataSet1.azmooon.Rows.Cast(Of DataRow)().Select(Function(r) r("matn").ToString().TrimEnd()).ToArray()
    End Function

    <Fact>
    Sub TypedQuestionGoesToTheBankUnderANewGroupAndLevel()
        FreshFolder()
        Dim frm As Form1 = StartForm1()
        frm.Txt_matn.Text = "bank question"
        frm.Numeric_barom.Value = 2
        frm.Numeric_line.Value = 1
        ' Queued answers are used in the order the dialogs appear: the group form's handler, then
        ' the name for the new group, then two OK presses. d.Shown keeps that order, so index 2
        ' below is the entry after the form and the name input.
        Dim d As New Dialogs(Use(Of frm_gorooh)(Sub(f)
                                                    f.ToolStripButton1.PerformClick()
                                                    f.ListBox1.SelectedIndex = 0
                                                    ' Enter without a level asks for one, as the button does.
                                                    GetType(frm_gorooh).GetMethod("frm_gorooh_KeyDown", BindingFlags.NonPublic Or BindingFlags.Instance) _
                                                        .Invoke(f, {f, New KeyEventArgs(Keys.Enter)})
                                                    ' DialogResult still None means the form stayed open
                                                    ' after asking for a level.
                                                    Assert.Equal(DialogResult.None, f.DialogResult)
                                                    ' Level index 1 is stored as grade 1, as the row
                                                    ' check below shows.
                                                    f.ComboBox1.SelectedIndex = 1
                                                    f.Button1.PerformClick()
                                                End Sub), Input("هندسه"), Press("OK"), Press("OK"))
        frm.Button1.PerformClick()
        ' The dialog sequence is disposed before d.Shown is read.
        d.Dispose()
        Assert.Equal("سطح سوال را انتخاب کنید" & vbCrLf & "سخت" & vbCrLf & "متوسط" & vbCrLf & "آسان", d.Shown(2))
        Assert.Equal("به بانک سوالات افزوده شد", d.Shown(3))
        Dim row As DataRow = Query("data/azmoon.Ar", "SELECT g.gname, s.matn, s.barom, s.Line_Count, s.grade FROM soal s JOIN gorooh g ON g.ID = s.gid").Rows(0)
        ' Every value is compared as a string, so the column types of the database do not matter.
        ' The text carries two newlines because Line_Count is 1.
        Assert.Equal({"هندسه", "bank question" & vbNewLine & vbNewLine, "2", "1", "1"}, row.ItemArray.Select(Function(v) v.ToString()))

        ' The group now has a question, so it can't be deleted.
        d = New Dialogs(Use(Of frm_gorooh)(Sub(f)
                                              ' ToolStripButton3 tries to delete the selected
                                              ' group, which now holds a question, so only the
                                              ' refusal message appears and the group count stays
                                              ' 1.
                                              f.ToolStripButton3.PerformClick()
                                              f.Close()
                                          End Sub), Press("OK"))
        frm.Button1.PerformClick()
        d.Dispose()
        Assert.Equal("این گروه شامل زیر مجموعه میباشد، ابتدا زیر مجموعه ها را حذف کنید", d.Shown(1))
        ' SQLite returns COUNT as a 64-bit integer, hence 1L.
        Assert.Equal(1L, Scalar("SELECT COUNT(*) FROM gorooh"))
        frm.Close()
    End Sub

    <Fact>
    Sub BankQuestionsAreSearchedAddedEditedDeletedAndPutIntoTheExam()
        Dim frm As Form1 = Bank()
        Using New Dialogs(Use(Of frm_soalat)(Sub(f)
                                                 ' Five rows are shown because only group 1 is
                                                 ' listed, not all six questions.
                                                 Assert.Equal(5, f.DataGridView2.RowCount)
                                                 f.TextBox2.Text = "easy"
                                                 Assert.Equal(2, f.DataGridView2.RowCount)
                                                 ' Delete in the search box edits the text; in the grid it deletes the question.
                                                 Dim keyDown As MethodInfo = GetType(frm_soalat).GetMethod("frm_soalat_KeyDown", BindingFlags.NonPublic Or BindingFlags.Instance)
                                                 f.ActiveControl = f.TextBox2
                                                 ' With the search box active, Delete must leave the
                                                 ' questions alone. The count of 6 after one add (5 +
                                                 ' 1) confirms that nothing was removed.
                                                 keyDown.Invoke(f, {f, New KeyEventArgs(Keys.Delete)})
                                                 f.TextBox2.Text = ""
                                                 ' btn_new opens the first queued frm_edit. Inside
                                                 ' it, the first save happens before a level is
                                                 ' picked, and the OK queued after that handler
                                                 ' answers a dialog raised during it. The second
                                                 ' save, with level 2, stores the question.
                                                 f.btn_new.PerformClick()
                                                 Assert.Equal(6, f.DataGridView2.RowCount)
                                                 Assert.Equal("new one" & vbNewLine & vbNewLine, Scalar("SELECT matn FROM soal WHERE matn LIKE 'new one%'"))
                                                 ' Position 5 is the sixth row, the question just
                                                 ' added. Its edit form shows the text without the
                                                 ' stored blank lines.
                                                 f.SoalBindingSource.Position = 5
                                                 f.btn_edit.PerformClick()
                                                 f.SoalBindingSource.Position = 0
                                                 f.ActiveControl = f.DataGridView2
                                                 ' With the grid active, Delete removes row 0 ("hard
                                                 ' one") after the queued Yes.
                                                 keyDown.Invoke(f, {f, New KeyEventArgs(Keys.Delete)})
                                                 ' After that delete, the rows run "hard two",
                                                 ' "normal one", "easy one", "easy two", "new one".
                                                 ' Ticking rows 0 and 2 and printing puts "hard two"
                                                 ' and then "easy one" into the exam.
                                                 f.DataGridView2.Rows(0).Cells("ch_soal").Value = True
                                                 f.DataGridView2.Rows(2).Cells("ch_soal").Value = True
                                                 f.btn_print.PerformClick()
                                                 f.SoalBindingSource.Position = 1
                                                 ' Double-clicking row 1 adds "normal one" at the
                                                 ' end, which gives the order that is checked after
                                                 ' the form closes.
                                                 GetType(frm_soalat).GetMethod("DataGridView2_CellDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance) _
                                                     .Invoke(f, {f.DataGridView2, New DataGridViewCellEventArgs(1, 1)})
                                                 ' The text matches the name of group 2 only, so one
                                                 ' group and its single question remain.
                                                 f.TextBox1.Text = "علو"
                                                 Assert.Equal(1, f.ListBox1.Items.Count)
                                                 Assert.Equal(1, f.DataGridView2.RowCount)
                                                 f.Close()
                                             End Sub),
                             Use(Of frm_edit)(Sub(f)
                                                  f.Txt_matn.Text = "new one"
                                                  f.Numeric_line.Value = 1
                                                  f.btn_save.PerformClick()
                                                  f.GradeComboBox.SelectedIndex = 2
                                                  f.btn_save.PerformClick()
                                              End Sub), Press("OK"),
                             Use(Of frm_edit)(Sub(f)
                                                  Assert.Equal("new one", f.Txt_matn.Text)
                                                  f.Txt_matn.Text = "new one edited"
                                                  f.Numeric_line.Value = 2
                                                  f.btn_save.PerformClick()
                                              End Sub), Press("Yes"))
            frm.Button2.PerformClick()
        End Using
        ' Three newlines are Line_Count 2 plus one.
        Assert.Equal("new one edited" & String.Concat(Enumerable.Repeat(vbNewLine, 3)), Scalar("SELECT matn FROM soal WHERE grade = 2 AND Line_Count = 2"))
        Assert.Equal(0L, Scalar("SELECT COUNT(*) FROM soal WHERE matn = 'hard one'"))
        Assert.Equal({"hard two", "easy one", "normal one"}, Texts(frm))
        frm.Close()
    End Sub

    <Fact>
    Sub BankGroupsAreCreatedRenamedAndDeletedWhenEmpty()
        Dim frm As Form1 = Bank()
        Dim d As New Dialogs(Use(Of frm_soalat)(Sub(f)
                                                    ' Creates a group from the first queued name. The
                                                    ' following delete acts on the group that is still
                                                    ' selected, which has questions, so it is refused
                                                    ' with the message checked at index 2.
                                                    f.ToolStripButton1.PerformClick()
                                                    f.ToolStripButton3.PerformClick()
                                                    ' Index 2 is the new group, after the two seeded
                                                    ' ones. ToolStripButton2 renames it with the second
                                                    ' queued name, and the second delete removes it
                                                    ' after Yes.
                                                    f.ListBox1.SelectedIndex = 2
                                                    f.ToolStripButton2.PerformClick()
                                                    f.ListBox1.SelectedIndex = 2
                                                    f.ToolStripButton3.PerformClick()
                                                    f.Close()
                                                End Sub), Input("ادبیات"), Press("OK"), Input("فارسی"), Press("Yes"))
        frm.Button2.PerformClick()
        d.Dispose()
        Assert.Equal("این گروه شامل زیر مجموعه میباشد، ابتدا زیر مجموعه ها را حذف کنید", d.Shown(2))
        Assert.Equal(2L, Scalar("SELECT COUNT(*) FROM gorooh"))
        ' Neither the first name nor the new name is left, so the group was renamed and then
        ' deleted.
        Assert.Equal(0L, Scalar("SELECT COUNT(*) FROM gorooh WHERE gname IN ('ادبیات', 'فارسی')"))
        frm.Close()
    End Sub

    <Fact>
    Sub AutomaticDesignPicksRandomOrPerLevelAndRefusesTooMany()
        Dim frm As Form1 = Bank()
        Dim d As New Dialogs(Use(Of Frm_auto)(Sub(f)
                                                  f.ComboBox1.SelectedIndex = 0
                                                  f.RDB_random.Checked = True
                                                  ' lbl_coll shows the five questions of group 1.
                                                  Assert.Equal("5", f.lbl_coll.Text)
                                                  f.Txt1.Text = "6"
                                                  ' Asking for 6 of the 5 questions is refused with
                                                  ' the message at index 1, and the exam is left
                                                  ' unchanged for the next try.
                                                  f.btn_start.PerformClick()
                                                  f.Txt1.Text = "3"
                                                  f.btn_start.PerformClick()
                                              End Sub), Press("OK"))
        frm.Button3.PerformClick()
        d.Dispose()
        Assert.Equal("تعداد سوالات کل در این گروه درسی کمتر از میزان انتخاب شده است", d.Shown(1))
        ' Three distinct texts mean the random pick did not repeat a question, and the next check
        ' shows it stayed within group 1.
        Assert.Equal(3, Texts(frm).Distinct().Count())
        Assert.All(Texts(frm), Sub(t) Assert.NotEqual("science", t))

        ' The exam is cleared so that the per-level run can be counted on its own.
        frm.btn_clear.PerformClick()
        d = New Dialogs(Use(Of Frm_auto)(Sub(f)
                                             f.ComboBox1.SelectedIndex = 0
                                             ' Two hard and one easy, with the other level left at
                                             ' its default, give 3 questions in all.
                                             f.NDD_hard.Value = 2
                                             f.NDD_easy.Value = 1
                                             f.btn_start.PerformClick()
                                         End Sub))
        frm.Button3.PerformClick()
        d.Dispose()
        Assert.Equal(2, Texts(frm).Count(Function(t) t.StartsWith("hard")))
        Assert.Equal(1, Texts(frm).Count(Function(t) t.StartsWith("easy")))
        Assert.Equal(3, Texts(frm).Length)
        frm.Close()
    End Sub
End Class

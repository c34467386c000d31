Imports System.Reflection
Imports Azemoon_drarotor

''' <summary>The database manager, backup and restore, the schema upgrade.</summary>
Public Class DatabaseTests

    ''' <summary>
    ''' Returns one height per row of the database list, in list order, read from the image in
    ''' column 2.
    ''' </summary>
    Private Shared Function Icons(ByVal f As frm_db) As Integer()
        ' The placeholders differ in height: active 16, inactive 15, not found 14.
        Return f.DBListDataGridView.Rows.Cast(Of DataGridViewRow)().Select(Function(r) DirectCast(r.Cells(2).Value, Image).Height).ToArray()
    End Function

    <Fact>
    Sub DatabasesAreCreatedRenamedChosenAndDeleted()
        FreshFolder()
        Dim frm As Form1 = StartForm1()
        ' A question is added first so that switching databases can be seen to empty the exam.
        frm.Txt_matn.Text = "q"
        frm.btn_new.PerformClick()
        Dim d As New Dialogs(Use(Of frm_db)(Sub(f)
                                                Assert.Equal({16}, Icons(f))
                                                ' btn_new adds a second database, named by the first
                                                ' queued input, as an inactive entry. Its file
                                                ' becomes data/azmoon_1.Ar.
                                                f.btn_new.PerformClick()
                                                Assert.Equal({16, 15}, Icons(f))
                                                f.DBListBindingSource.Position = 0
                                                ' ToolStripButton1 deletes; on the default database
                                                ' it is refused with the message at index 2.
                                                ' ToolStripButton3 renames row 1 with the second
                                                ' input, and ToolStripButton2 makes row 1 the active
                                                ' database.
                                                f.ToolStripButton1.PerformClick()
                                                f.DBListBindingSource.Position = 1
                                                f.ToolStripButton3.PerformClick()
                                                f.ToolStripButton2.PerformClick()
                                            End Sub), Input("پایگاه دوم"), Press("OK"), Input("پایگاه سوم"))
        frm.Button4.PerformClick()
        d.Dispose()
        Assert.Equal("پایگاه پیش فرض را نمیتوان حذف کرد", d.Shown(2))
        Assert.True(File.Exists("data/azmoon_1.Ar"))
        ' Database names are kept in file/db.arz.
        Assert.Contains("پایگاه سوم", File.ReadAllText("file/db.arz"))
        Assert.EndsWith("[پایگاه داده: پایگاه سوم]", frm.Text)
        Assert.Equal(0, frm.DataGridView1.RowCount)
        Assert.Equal({"0", "0"}, {frm.Label_tedad.Text, frm.Label_nomre.Text})
        ' The choice is saved and still active at the next start.
        Azemoon_drarotor.My.MySettings.Default.Reload()
        Assert.Equal("azmoon_1.Ar", Azemoon_drarotor.My.MySettings.Default.dbname)
        Assert.Equal("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=|DataDirectory|data\azmoon_1.Ar", Azemoon_drarotor.My.MySettings.Default.azmoonConnectionString)
        frm.Txt_matn.Text = "in the second database"
        frm.btn_new.PerformClick()
        Using New Dialogs(Press("OK"))
            frm.btn_save.PerformClick()
        End Using
        ' The saved exam went to the newly active file, and the default file stayed empty.
        Assert.Equal(1L, Scalar("SELECT COUNT(*) FROM azmooon", "data/azmoon_1.Ar"))
        Assert.Equal(0L, Scalar("SELECT COUNT(*) FROM azmooon"))

        ' The active database can't be deleted; once another is chosen it can, and a missing file shows.
        File.WriteAllBytes("data/azmoon_2.Ar", {})
        d = New Dialogs(Use(Of frm_db)(Sub(f)
                                           f.DBListBindingSource.Position = 1
                                           ' Row 1 is the active database, so the delete is
                                           ' refused. The default is then chosen again, which
                                           ' makes row 1 deletable in the next round.
                                           f.ToolStripButton1.PerformClick()
                                           f.DBListBindingSource.Position = 0
                                           f.ToolStripButton2.PerformClick()
                                       End Sub), Press("OK"))
        frm.Button4.PerformClick()
        d.Dispose()
        Assert.Equal("پایگاه فعال را نمیتوان حذف کرد", d.Shown(1))
        d = New Dialogs(Use(Of frm_db)(Sub(f)
                                           f.DBListBindingSource.Position = 1
                                           f.ToolStripButton1.PerformClick()
                                           ' After the delete, only the active default database is
                                           ' listed.
                                           Assert.Equal({16}, Icons(f))
                                           ' Removing the default file while the list is open
                                           ' makes it show as not found when the list next opens.
                                           File.Delete("data/azmoon.Ar")
                                           f.Close()
                                       End Sub), Press("Yes"))
        frm.Button4.PerformClick()
        d.Dispose()
        Assert.False(File.Exists("data/azmoon_1.Ar"))
        Using New Dialogs(Use(Of frm_db)(Sub(f)
                                             Assert.Equal({14}, Icons(f))
                                             ' Choosing a database whose file is missing only
                                             ' raises the message answered with OK.
                                             f.ToolStripButton2.PerformClick()
                                             f.Close()
                                         End Sub), Press("OK"))
            frm.Button4.PerformClick()
        End Using
        frm.Close()
    End Sub

    <Fact>
    Sub DatabaseListShowsAtStartWhenItsBoxIsTicked()
        FreshFolder()
        Dim frm As Form1 = StartForm1()
        Using New Dialogs(Use(Of frm_db)(Sub(f)
                                             ' Ticking the box makes the database list open when
                                             ' the program starts.
                                             f.CheckBox1.Checked = True
                                             f.Close()
                                         End Sub))
            frm.Button4.PerformClick()
        End Using
        frm.Close()
        Azemoon_drarotor.My.MySettings.Default.Reload()
        Dim app As New Azemoon_drarotor.My.MyApplication()
        ' The title is cleared so the check at the end proves that startup set it again.
        Form1.dbtitle = Nothing
        Dim d As New Dialogs(Use(Of frm_db)(Sub(f) f.ToolStripButton2.PerformClick()))
        ' The private Startup handler is invoked with no event arguments.
        GetType(Azemoon_drarotor.My.MyApplication).GetMethod("MyApplication_Startup", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(app, {app, Nothing})
        d.Dispose()
        ' No queued handler is left, so the list really opened during startup and a database was
        ' chosen in it.
        Assert.Equal(0, d.Pending)
        Assert.Equal("پایگاه پیش فرض", Form1.dbtitle)
    End Sub

    <Fact>
    Sub BackupIsRestoredKeepingTheLastDatabaseAndRestarting()
        FreshFolder()
        Dim frm As Form1 = StartForm1()
        Db.Execute("data/azmoon.Ar", "INSERT INTO gorooh (gname) VALUES ('backed up')")
        Dim backup As String = Path.Combine(Path.GetTempPath(), "exam-test.bak")
        File.Delete(backup)
        Using New Dialogs(ChooseFile(backup))
            ' Writes the backup to the chosen temporary path. The group table is then emptied so
            ' the restore can be seen.
            frm.ToolStripMenuItem7.PerformClick()
        End Using
        Db.Execute("data/azmoon.Ar", "DELETE FROM gorooh")
        Dim d As New Dialogs(ChooseFile(backup), Press("Yes"), Press("OK"))
        ' The restore picks the file, confirms with Yes and acknowledges with OK. The restart that
        ' follows surfaces as a NotSupportedException here, and Record.Exception catches it so the
        ' checks still run.
        Dim restart As Exception = Record.Exception(Sub() frm.ToolStripMenuItem8.PerformClick())
        d.Dispose()
        Assert.IsType(Of NotSupportedException)(restart)
        Assert.Equal("بازیابی انجام شد برنامه راه اندازی مجدد میشود", d.Shown(2))
        Assert.Equal("backed up", Scalar("SELECT gname FROM gorooh"))
        ' lastdb.Ar holds the database as it was before the restore, with the group emptied at the
        ' earlier DELETE: 0 rows there, 1 in the restored file.
        Assert.Equal(0L, Scalar("SELECT COUNT(*) FROM gorooh", "lastdb.Ar"))
        frm.Close()
    End Sub

    <Fact>
    Sub OlderDatabaseGetsGradesAndExamTablesWithItsExamFilesImported()
        FreshFolder(withDatabase:=False)
        ' Builds the older schema, where soal has no grade column and there are no exam tables.
        Db.Execute("data/azmoon.Ar", "CREATE TABLE gorooh ([ID] COUNTER PRIMARY KEY, gname TEXT(255));" &
                   "CREATE TABLE soal (ID INTEGER PRIMARY KEY, gid INTEGER, matn MEMO, barom DOUBLE, Line_Count INTEGER);" &
                   "INSERT INTO soal (gid, matn, barom, Line_Count) VALUES (1, 'old', 1, 0)")
        For Each name As String In {"هندسه", "فیزیک"}
            ' Each exam file holds two questions, and its file name becomes the lesson name of the
            ' exam.
            File.WriteAllText("data/" & name & ".arz", "<DataSet1 xmlns=""http://tempuri.org/DataSet1.xsd""><azmoon><matn>" & name & " 1</matn><barom>1.5</barom><Line_count>2</Line_count></azmoon>" &
                              "<azmoon><matn>" & name & " 2</matn><barom>2</barom><Line_count>0</Line_count></azmoon></DataSet1>")
        Next
        Dim d As New Dialogs(Press("OK"))
        ' Opening the form runs the upgrade, shows a single message and then restarts, which
        ' surfaces as the NotSupportedException.
        Dim restart As Exception = Record.Exception(Sub() StartForm1())
        d.Dispose()
        Assert.IsType(Of NotSupportedException)(restart)
        Assert.Equal({"بروزرسانی انجام شد برنامه راه اندازی مجدد میشود"}, d.Shown)
        ' The existing question receives grade 1.
        Assert.Equal(1L, Scalar("SELECT grade FROM soal"))
        ' The imported exam files are removed.
        Assert.Empty(Directory.GetFiles("data", "*.arz"))
        Dim exams As DataTable = Query("data/azmoon.Ar", "SELECT l.listen, a.matn, a.barom, a.line_count FROM list_azmoon l JOIN azmooon a ON a.gid = l.ID ORDER BY l.ID, a.ID")
        ' Two files with two questions each give 4 rows.
        Assert.Equal(4, exams.Rows.Count)
        ' The COUNTER key of the new azmooon table numbers the imported questions.
        Assert.Equal(0L, Scalar("SELECT COUNT(*) FROM azmooon WHERE ID IS NULL"))
        ' The barom of 1.5 and the Line_count of 2 from the file arrive unchanged.
        Assert.Equal({"هندسه", "هندسه 1", "1.5", "2"}, exams.Rows.Cast(Of DataRow)().First(Function(r) r(0).ToString() = "هندسه").ItemArray.Select(Function(v) v.ToString()))
        Assert.Equal(2, exams.Rows.Cast(Of DataRow)().Where(Function(r) r(0).ToString() = "فیزیک").Count())
    End Sub
End Class

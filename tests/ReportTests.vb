Imports System.IO.Compression
Imports System.Reflection
Imports System.Text.RegularExpressions
Imports Azemoon_drarotor

''' <summary>Print preview, PDF and Word export, the header logo, the language.</summary>
Public Class ReportTests

    ''' <summary>
    ''' Builds the shared starting state for the print and export tests. It opens Form1 in a fresh
    ''' folder and fills the office and subject header fields. It then adds three questions through
    ''' btn_new, each worth 2 points with 2 answer lines, so the order and spacing assertions have
    ''' known values.
    ''' </summary>
    Private Shared Function ExamWithQuestions() As Form1
        FreshFolder()
        Dim frm As Form1 = StartForm1()
        frm.Txt_edare.Text = "اداره آموزش نمونه"
        frm.txt_dars.Text = "ریاضی"
        For Each q As String In {"سوال اول", "سوال دوم", "سوال سوم"}
            frm.Txt_matn.Text = q
            frm.Numeric_barom.Value = 2
            frm.Numeric_line.Value = 2
            frm.btn_new.PerformClick()
        Next
        Return frm
    End Function

    ''' <summary>
    ''' Reads Form1's private CurrentReport field by reflection. If that field is renamed, GetField
    ''' returns Nothing and this throws a NullReferenceException instead of returning a report.
    ''' </summary>
    Private Shared Function Report(ByVal frm As Form1) As Stimulsoft.Report.StiReport
        Return DirectCast(GetType(Form1).GetField("CurrentReport", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(frm), Stimulsoft.Report.StiReport)
    End Function

    <Fact>
    Sub PrintPreviewShowsHeaderAndQuestionsWithTheScoreBoxWhenTicked()
        Dim frm As Form1 = ExamWithQuestions()
        frm.CheckBox1.Checked = True
        Dim texts As List(Of String) = Nothing
        ' The answer runs while the preview window is open, so the rendered texts are captured
        ' before it closes. Trailing whitespace is trimmed so the exact comparisons below hold.
        Using New Dialogs(Sub(f)
                              texts = Report(frm).RenderedTexts.OfType(Of String)().Select(Function(t) t.TrimEnd()).ToList()
                              f.Close()
                          End Sub)
            frm.btn_print.PerformClick()
        End Using
        Assert.Contains("اداره آموزش نمونه", texts)
        Assert.Contains("نام درس: ریاضی", texts)
        Assert.Contains("بسمه تعالی", texts)
        ' The questions must appear in entry order, and no other rendered text may begin with the
        ' question prefix.
        Assert.Equal({"سوال اول", "سوال دوم", "سوال سوم"}, texts.Where(Function(t) t.StartsWith("سوال ")))
        Assert.Contains(texts, Function(t) t.StartsWith("جمع نمره"))
        ' Once the preview has closed, the report is expected to be left unrendered.
        Assert.False(Report(frm).IsRendered)
        frm.Close()
    End Sub

    <Fact>
    Sub PrintWithoutQuestionsIsRefused()
        FreshFolder()
        Dim frm As Form1 = StartForm1()
        ' Dialogs is created without Using so that d.Shown can still be read after Dispose.
        ' Dispose throws if any window went unanswered or failed.
        Dim d As New Dialogs(Press("OK"))
        frm.btn_print.PerformClick()
        d.Dispose()
        Assert.Equal({"فاقد اطلاعات"}, d.Shown)
        frm.Close()
    End Sub

    <Fact>
    Sub PdfExportWritesTheRenderedPages()
        Dim frm As Form1 = ExamWithQuestions()
        Dim file As String = Path.Combine(Path.GetTempPath(), "exam-test.pdf")
        ' Deleting the file first ensures the header check reads this run's export. File.Delete
        ' does nothing when the file is absent.
        IO.File.Delete(file)
        Using New Dialogs(ChooseFile(file))
            frm.ToolStripMenuItem2.PerformClick()
        End Using
        Assert.StartsWith("%PDF", IO.File.ReadAllText(file).Substring(0, 4))
        frm.Close()
    End Sub

    <Fact>
    Sub WordExportWritesTheTextsInOrderWithAnswerSpaceAndLogoWithoutTheScoreBox()
        Dim frm As Form1 = ExamWithQuestions()
        ' English is chosen so the Word output carries the English labels checked below, such as
        ' "Teacher:".
        frm.RDB_english.Checked = True
        Dim logo As New Bitmap(40, 20)
        Graphics.FromImage(logo).Clear(Color.Red)
        modules.myArm = logo
        Dim file As String = Path.Combine(Path.GetTempPath(), "exam-test.docx")
        IO.File.Delete(file)
        Using New Dialogs(ChooseFile(file))
            frm.ToolStripMenuItem3.PerformClick()
        End Using
        Dim xml As String
        ' A .docx is a zip package, and word/document.xml holds the body text.
        Using zip As ZipArchive = ZipFile.OpenRead(file), reader As New StreamReader(zip.GetEntry("word/document.xml").Open())
            xml = reader.ReadToEnd()
            Using picture As New Bitmap(zip.Entries.Single(Function(e) e.FullName.EndsWith(".png")).Open())
                Assert.Equal(Color.Red.ToArgb(), picture.GetPixel(picture.Width \ 2, picture.Height \ 2).ToArgb())
            End Using
        End Using
        Assert.True(xml.IndexOf("سوال اول") < xml.IndexOf("سوال دوم") AndAlso xml.IndexOf("سوال دوم") < xml.IndexOf("سوال سوم"))
        ' The image reference must come before the teacher label, so the logo sits above the
        ' header text.
        Assert.True(xml.IndexOf("<a:blip") < xml.IndexOf("Teacher:"))
        ' Two blank lines leave three empty paragraphs before the score.
        Dim paragraphs As List(Of String) = Regex.Matches(xml, "<w:p>.*?</w:p>").Cast(Of Match)().Select(Function(m) Regex.Replace(m.Value, "<[^>]+>", "")).ToList()
        ' After the first question, Take(4) expects the empty paragraphs followed by "2", the
        ' score set through Numeric_barom. Only bare <w:p> elements are matched.
        Dim first As Integer = paragraphs.IndexOf("سوال اول")
        Assert.Equal({"", "", "", "2"}, paragraphs.Skip(first + 1).Take(4))
        Assert.Contains("Teacher:", xml)
        ' CheckBox1 is not ticked here, so no score box may appear.
        Assert.DoesNotContain("Total score", xml)
        frm.Close()
    End Sub
End Class

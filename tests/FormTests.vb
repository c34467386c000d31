Imports System.Reflection
Imports Azemoon_drarotor

''' <summary>Header logo, language, online, update, About, txt, errors.</summary>
Public Class FormTests

    Private Shared Function Field(ByVal frm As Form1, ByVal name As String) As Object
        ' A WithEvents member is kept in a field named with a leading underscore.
        Dim flags As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance
        ' Looks up the plain name first and falls back to the underscored one when the first
        ' lookup returns Nothing.
        Return If(GetType(Form1).GetField(name, flags), GetType(Form1).GetField("_" & name, flags)).GetValue(frm)
    End Function

    <Fact>
    Sub ChosenHeaderLogoIsPrinted()
        FreshFolder()
        Dim frm As Form1 = StartForm1()
        Dim logo As String = Path.Combine(Path.GetTempPath(), "logo-test.png")
        ' The 40 by 20 size lets the loaded logo be recognised later.
        Using image As New Bitmap(40, 20)
            image.Save(logo)
        End Using
        Using New Dialogs(Use(Of Frm_testy)(Sub(f)
                                                ' btn_select takes the queued file, and the preview
                                                ' shows the same image object that modules.myArm
                                                ' holds.
                                                f.btn_select.PerformClick()
                                                Assert.Same(modules.myArm, f.PictureBox1.Image)
                                                f.btn_close.PerformClick()
                                            End Sub), ChooseFile(logo))
            ' The link handler is private, so it is invoked through reflection with no event
            ' arguments.
            GetType(Form1).GetMethod("LinkLabel1_LinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm, {frm.LinkLabel1, Nothing})
        End Using
        Assert.Equal(New Size(40, 20), modules.myArm.Size)
        frm.Txt_matn.Text = "q"
        frm.btn_new.PerformClick()
        ' The handler closes the print preview as soon as it appears.
        Using New Dialogs(Sub(f) f.Close())
            frm.btn_print.PerformClick()
        End Using
        Dim report As Stimulsoft.Report.StiReport = DirectCast(Field(frm, "CurrentReport"), Stimulsoft.Report.StiReport)
        ' The printed report's Image1 uses the chosen logo object itself.
        Assert.Same(modules.myArm, DirectCast(report.GetComponentByName("Image1"), Stimulsoft.Report.Components.StiImage).Image)
        frm.Close()
    End Sub

    <Fact>
    Sub LanguageAndHeaderPickTheTemplateAndTextDirection()
        FreshFolder()
        Dim frm As Form1 = StartForm1()
        ' The template depends on both the language and the header: Farsi with header 0 gives FA1,
        ' English with header 1 gives EN2, and Farsi with header 1 gives FA2.
        Assert.Same(Field(frm, "StiReport_FA1"), Field(frm, "CurrentReport"))
        frm.RDB_english.Checked = True
        Assert.Equal(RightToLeft.No, frm.Txt_matn.RightToLeft)
        Assert.Same(Field(frm, "StiReport_EN1"), Field(frm, "CurrentReport"))
        frm.cmb_sarbarg.SelectedIndex = 1
        Assert.Same(Field(frm, "StiReport_EN2"), Field(frm, "CurrentReport"))
        frm.RDB_farsi.Checked = True
        Assert.Equal(RightToLeft.Yes, frm.Txt_matn.RightToLeft)
        Assert.Same(Field(frm, "StiReport_FA2"), Field(frm, "CurrentReport"))
        frm.Close()
    End Sub

    <Fact>
    Sub OnlineUpdateAndAboutOpenAndClose()
        FreshFolder()
        Dim frm As Form1 = StartForm1()
        Form1.dbtitle = "پایگاه پیش فرض"
        Dim d As New Dialogs(Sub(f)
                                 ' The database label is checked only when there is a connection.
                                 ' Without one, only the message that asks for a connection
                                 ' appears, as the check after it shows.
                                 If modules.CheckInternetConnection() Then Assert.Contains("پایگاه پیش فرض (azmoon.Ar)", f.Controls("lbl_info").Text)
                                 f.Close()
                             End Sub)
        frm.ToolStripMenuItem9.PerformClick()
        d.Dispose()
        Assert.Equal(If(modules.CheckInternetConnection(), "پایگاههای آنلاین", "برای مشاهده بخش آنلاین باید به اینترنت متصل باشید"), d.Shown(0))
        d = New Dialogs(Sub(f) f.Close())
        frm.ToolStripMenuItem10.PerformClick()
        d.Dispose()
        Assert.Equal({"بروزرسانی"}, d.Shown)
        Using New Dialogs(Use(Of AboutBox1)(Sub(f)
                                                ' The About box shows the version in its label.
                                                Assert.Equal("نسخه 1.0.0.0", f.LabelVersion.Text)
                                                f.OKButton.PerformClick()
                                            End Sub))
            frm.ToolStripMenuItem5.PerformClick()
        End Using
        frm.Close()
    End Sub

    <Fact>
    Sub HeaderNamesOutliveARun()
        FreshFolder()
        Dim frm As Form1 = StartForm1()
        frm.Txt_edare.Text = "اداره"
        frm.Txt_madrase.Text = "مدرسه"
        frm.Close()
        ' Saving and then reloading makes the second form read the values from stored settings.
        Azemoon_drarotor.My.MySettings.Default.Save()
        Azemoon_drarotor.My.MySettings.Default.Reload()
        frm = StartForm1()
        Assert.Equal("اداره", frm.Txt_edare.Text)
        Assert.Equal("مدرسه", frm.Txt_madrase.Text)
        frm.Close()
    End Sub

    <Fact>
    Sub UnhandledErrorShowsItsMessage()
        Dim app As New Azemoon_drarotor.My.MyApplication()
        Dim d As New Dialogs(Press("OK"))
        ' The private handler is invoked with an exception whose message must appear in the box
        ' answered with OK.
        GetType(Azemoon_drarotor.My.MyApplication).GetMethod("MyApplication_UnhandledException", BindingFlags.NonPublic Or BindingFlags.Instance) _
            .Invoke(app, {app, New Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs(True, New Exception("خطای آزمایشی"))})
        d.Dispose()
        Assert.Equal({"خطای آزمایشی"}, d.Shown)
    End Sub
End Class

Imports Azemoon_drarotor

''' <summary>The start, and an unhandled error.</summary>
Public Class StartTests

    <Fact>
    Sub FirstStartWritesTheDatabaseAndWelcomes()
        ' Without a database in data/, the first start is expected to write one, create temp and
        ' show exactly one welcome message.
        FreshFolder(withDatabase:=False)
        Dim d As New Dialogs(Press("OK"))
        Dim frm As Form1 = StartForm1()
        d.Dispose()
        Assert.Equal({"به نسخه جدید خوش آمدید"}, d.Shown)
        Assert.True(File.Exists("data/azmoon.Ar"))
        Assert.True(Directory.Exists("temp"))
        ' The form title is expected to end with the version text.
        Assert.EndsWith("نسخه: 1.0.0", frm.Text)
        frm.Close()
    End Sub

    <Fact>
    Sub DatabaseBesideTheProgramIsTakenOver()
        FreshFolder()
        ' A database beside the program must replace the one in data/, overwriting "old", and be
        ' moved away from the program folder.
        File.WriteAllBytes("azmoon.Ar", Azemoon_drarotor.My.Resources.Resources.nullDB)
        File.WriteAllText("data/azmoon.Ar", "old")
        Dim frm As Form1 = StartForm1()
        Assert.False(File.Exists("azmoon.Ar"))
        Assert.Equal(Azemoon_drarotor.My.Resources.Resources.nullDB, File.ReadAllBytes("data/azmoon.Ar"))
        frm.Close()
    End Sub
End Class

Imports System.Reflection
Imports Azemoon_drarotor

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the program's forms as the program does, in a fresh working folder, and answers the
''' modal windows (message boxes, input boxes, dialogs) that they open.
''' </summary>
Public Module Ui

    ''' <summary>
    ''' The program's folder as Form1 sees it (Application.StartupPath): a fresh data folder with
    ''' the empty database, file\db.arz and explorer.exe, and the settings at their defaults.
    ''' </summary>
    Public Function FreshFolder(Optional ByVal withDatabase As Boolean = True) As String
        Dim folder As String = Application.StartupPath
        Environment.CurrentDirectory = folder
        AppDomain.CurrentDomain.SetData("DataDirectory", folder)
        For Each name As String In {"data", "file", "temp"}
            If Directory.Exists(name) Then Directory.Delete(name, True)
        Next
        For Each name As String In {"azmoon.Ar", "lastdb.Ar"}
            If File.Exists(name) Then File.Delete(name)
        Next
        Directory.CreateDirectory("data")
        Directory.CreateDirectory("file")
        If withDatabase Then File.WriteAllBytes("data/azmoon.Ar", Azemoon_drarotor.My.Resources.Resources.azmoon)
        Dim bin As String = AppDomain.CurrentDomain.BaseDirectory
        File.Copy(Path.Combine(bin, "file", "db.arz"), "file/db.arz")
        File.Copy(Path.Combine(bin, "explorer.exe"), "explorer.exe", True)
        Azemoon_drarotor.My.MySettings.Default.Reset()
        Return folder
    End Function

    ''' <summary>Shows Form1 and waits until its start-up checks have enabled it.</summary>
    Public Function StartForm1() As Form1
        Dim frm As New Form1
        frm.Show()
        WaitFor(Function() frm.Enabled AndAlso Not frm.Timer1.Enabled)
        Return frm
    End Function

    Public Sub WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Integer = 15)
        Dim until As Date = Date.Now.AddSeconds(seconds)
        While Not condition()
            If Date.Now > until Then Throw New TimeoutException("condition not met")
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
    End Sub

    Public Function Find(Of T As Control)(ByVal parent As Control, ByVal predicate As Func(Of T, Boolean)) As T
        For Each child As Control In parent.Controls
            Dim match As T = TryCast(child, T)
            If match IsNot Nothing AndAlso predicate(match) Then Return match
            match = Find(child, predicate)
            If match IsNot Nothing Then Return match
        Next
        Return Nothing
    End Function

    ''' <summary>Presses the button with that text (message boxes: Yes, No, OK).</summary>
    Public Function Press(ByVal text As String) As Action(Of Form)
        Return Sub(f) Find(Of Button)(f, Function(b) b.Text.Replace("&", "") = text).PerformClick()
    End Function

    ''' <summary>Types the text into an input box and presses OK.</summary>
    Public Function Input(ByVal text As String) As Action(Of Form)
        Return Sub(f)
                   Find(Of TextBox)(f, Function(b) True).Text = text
                   Press("OK")(f)
               End Sub
    End Function

    ''' <summary>Chooses a file in a file dialog.</summary>
    Public Function ChooseFile(ByVal fileName As String) As Action(Of Form)
        Return Sub(f)
                   Find(Of ComboBox)(f, Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = fileName
                   Find(Of Button)(f, Function(b) b.Text.Replace("&", "") = "Open" OrElse b.Text.Replace("&", "") = "Save").PerformClick()
               End Sub
    End Function

    ''' <summary>Acts on a window of the program's own type.</summary>
    Public Function Use(Of T As Form)(ByVal action As Action(Of T)) As Action(Of Form)
        Return Sub(f) action(DirectCast(f, T))
    End Function

End Module

''' <summary>
''' While it lives, each window that opens is answered by the next answer, in order; the texts of
''' the message boxes and titles of the other windows are kept in Shown. A window with no answer
''' left fails the test.
''' </summary>
Public Class Dialogs
    Implements IDisposable

    Public ReadOnly Shown As New List(Of String)
    Private ReadOnly _answers As Queue(Of Action(Of Form))
    Private ReadOnly _seen As HashSet(Of Form)
    Private ReadOnly _errors As New List(Of Exception)
    Private ReadOnly _timer As New Timer With {.Interval = 50}

    Public Sub New(ByVal ParamArray answers() As Action(Of Form))
        _answers = New Queue(Of Action(Of Form))(answers)
        _seen = New HashSet(Of Form)(Application.OpenForms.Cast(Of Form)())
        AddHandler _timer.Tick, AddressOf Tick
        _timer.Start()
    End Sub

    Private _until As Date = Date.Now.AddSeconds(60)

    Private Sub Tick(ByVal sender As Object, ByVal e As EventArgs)
        If Date.Now > _until Then
            ' A window left open by its answer: close it, so that the test fails instead of hanging.
            _until = Date.Now.AddSeconds(5)
            _errors.Add(New TimeoutException("A window stayed open"))
            For Each f As Form In Application.OpenForms.Cast(Of Form)().Where(Function(w) w.Modal).ToArray()
                f.Close()
            Next
        End If
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            If Not f.Visible OrElse Not f.Modal OrElse Not _seen.Add(f) Then Continue For
            Dim field As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            Shown.Add(If(field IsNot Nothing, CStr(field.GetValue(f)), f.Text))
            If _answers.Count = 0 Then
                _errors.Add(New InvalidOperationException("Unexpected window: " & Shown.Last()))
                f.Close()
                Continue For
            End If
            ' Posted, so that a window that the answer opens is answered too.
            Dim answer As Action(Of Form) = _answers.Dequeue()
            f.BeginInvoke(New Action(Sub()
                                         Try
                                             answer(f)
                                         Catch ex As Exception
                                             _errors.Add(ex)
                                             f.Close()
                                         End Try
                                     End Sub))
        Next
    End Sub

    ''' <summary>The number of answers not used yet.</summary>
    Public ReadOnly Property Pending As Integer
        Get
            Return _answers.Count
        End Get
    End Property

    Public Sub Dispose() Implements IDisposable.Dispose
        _timer.Stop()
        _timer.Dispose()
        If _errors.Count > 0 Then Throw New AggregateException("Windows: " & String.Join(" | ", Shown), _errors)
    End Sub
End Class

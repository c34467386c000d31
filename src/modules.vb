Imports System.Globalization

''' <summary>
''' Values and helpers shared by the forms: the header fields that outlive a run, the header logo
''' and line, the Persian date, the input language and the network check.
''' </summary>
Public Module modules

    ''' <summary>The header logo printed in Image1; a blank image until one is chosen in Frm_testy.</summary>
    Public myArm As Image = New Bitmap(1, 1)

    ''' <summary>The header line printed in Text10.</summary>
    Public sarBarg As String = "بسمه تعالی"

    ''' <summary>The office name of the header; kept in My.Settings so the next start opens with it.</summary>
    Public Property edare_name() As String
        Get
            Return My.Settings.edare_name
        End Get
        Set(ByVal value As String)
            My.Settings.edare_name = value
        End Set
    End Property

    ''' <summary>The school name of the header; kept in My.Settings so the next start opens with it.</summary>
    Public Property madrase_name() As String
        Get
            Return My.Settings.madrase_name
        End Get
        Set(ByVal value As String)
            My.Settings.madrase_name = value
        End Set
    End Property

    ''' <summary>Today in the Persian calendar as yyyy/MM/dd, e.g. 1391/05/12.</summary>
    Public Function persian_date() As String
        Dim pc As New PersianCalendar()
        Dim today As Date = Date.Today
        Return String.Format("{0:0000}/{1:00}/{2:00}", pc.GetYear(today), pc.GetMonth(today), pc.GetDayOfMonth(today))
    End Function

    Public Sub Fa_language()
        SetInputLanguage("fa-IR")
    End Sub

    Public Sub En_language()
        SetInputLanguage("en-US")
    End Sub

    ''' <summary>Switches the keyboard layout only where one for the culture is installed.</summary>
    Private Sub SetInputLanguage(ByVal culture As String)
        Dim language As InputLanguage = InputLanguage.FromCulture(New CultureInfo(culture))
        If language IsNot Nothing Then InputLanguage.CurrentInputLanguage = language
    End Sub

    Public Function CheckInternetConnection() As Boolean
        Return My.Computer.Network.IsAvailable
    End Function

End Module

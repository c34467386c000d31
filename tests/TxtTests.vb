Imports System.Reflection
Imports Azemoon_drarotor

''' <summary>The txt control.</summary>
Public Class TxtTests

    ''' <summary>
    ''' Invokes a private handler of txt by name through reflection, passing the box as sender. This
    ''' fires key and focus events without a visible window or real focus.
    ''' </summary>
    Private Shared Sub Raise(ByVal box As txt, ByVal handler As String, ByVal e As EventArgs)
        GetType(txt).GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(box, {box, e})
    End Sub

    <Fact>
    Sub EnterMovesOnAndDigitsOnlyAreTyped()
        Dim box As New txt With {.TabKey = True, .JustNum = True}
        Dim enter As New KeyEventArgs(Keys.Enter)
        ' With TabKey set, Enter must have its key press suppressed.
        Raise(box, "txt_KeyDown", enter)
        Assert.True(enter.SuppressKeyPress)
        Dim letter As New KeyPressEventArgs("a"c), digit As New KeyPressEventArgs("7"c), back As New KeyPressEventArgs(ChrW(Keys.Back))
        For Each e As KeyPressEventArgs In {letter, digit, back}
            Raise(box, "txt_KeyPress", e)
        Next
        ' With JustNum set, a letter is blocked (Handled), while a digit and Backspace pass
        ' through.
        Assert.Equal({True, False, False}, {letter.Handled, digit.Handled, back.Handled})
    End Sub

    <Fact>
    Sub DigitGroupingKeepsTheValueAndClearsWhatIsNoNumber()
        ' Setting Text applies comma grouping every three digits. IntValue still parses the plain
        ' number, and the background takes TypeColor.
        Dim box As New txt With {.DigitGrouping = True, .TypeColor = Color.Yellow}
        box.Text = "1234567"
        Assert.Equal("1,234,567", box.Text)
        Assert.Equal(1234567L, box.IntValue)
        Assert.Equal(Color.Yellow, box.BackColor)
        ' Text that is not a number is cleared, and IntValue falls back to 0.
        box.Text = "abc"
        Assert.Equal("", box.Text)
        Assert.Equal(0L, box.IntValue)
    End Sub

    <Fact>
    Sub FocusColours()
        Dim box As New txt With {.FocusColor = Color.Red, .NormalColor = Color.Blue}
        ' Gaining focus switches to FocusColor, and losing it switches to NormalColor.
        Raise(box, "txt_GotFocus", EventArgs.Empty)
        Assert.Equal(Color.Red, box.BackColor)
        Raise(box, "txt_LostFocus", EventArgs.Empty)
        Assert.Equal(Color.Blue, box.BackColor)
    End Sub

    <Fact>
    Sub NumbersAreSpelledInPersianWords()
        ' TrimText drops the surrounding spaces.
        Dim box As New txt With {.Text = "  12 "}
        Assert.Equal("12", box.TrimText)
        ' Each key is spelled out in Persian words. The 16-digit value lies past the spelled range
        ' and yields a fixed phrase.
        Dim spelled As New Dictionary(Of String, String) From {
            {"0", "صفر"}, {"7", "هفت"}, {"15", "پانزده"}, {"25", "بيست و پنج"}, {"100", "يكصد"}, {"310", "سيصد و ده"},
            {"1000005", "يك ميليون و پنج"}, {"2015000", "دو ميليون و پانزده هزار"}, {"1234567890123456", "بسيار بزرگ"}}
        For Each pair As KeyValuePair(Of String, String) In spelled
            box.Text = pair.Key
            Assert.Equal(pair.Value, box.StringValue)
        Next
        box.Text = "3000"
        ' String_Value appends a currency word, a default one when no argument is given. Empty
        ' text yields an empty string even when a unit is passed.
        Assert.Equal("سه هزار ریال", box.String_Value())
        box.Text = ""
        Assert.Equal("", box.String_Value("تومان"))
    End Sub
End Class

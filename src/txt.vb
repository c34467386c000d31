' Extends the WinForms TextBox with optional input behaviours and a way to spell its numeric
' content as Persian words. Three Boolean switches control the key and text handlers: Enter acting
' as Tab, digit-only typing and live thousands grouping. Three colours are written to BackColor as
' focus arrives, as the text changes and as focus leaves. String_Value and StringValue parse Text
' as a Double and hand it to Adad_to_text, which splits it into three-digit groups, has
' num_to_text spell each group, and adds the scale words.
Imports System.ComponentModel
<ToolboxBitmap(GetType(TextBox))> _
Public Class txt
    Inherits TextBox


#Region "Private variable"
    ''' <summary>
    ''' All three switches start off, so a new instance behaves like a plain TextBox apart from the
    ''' colour changes.
    ''' </summary>
    Private _TabKey As Boolean = False
    Private _JustNum As Boolean = False
    Private _DigitGrouping As Boolean = False


#Region "Color Variable"
    ''' <summary>
    ''' All three colours start as White, so the focus, typing and normal states look the same until
    ''' a caller assigns different colours.
    ''' </summary>
    Private _FocusColor As Color = Color.White
    Private _TypeColor As Color = Color.White
    Private _NormalColor As Color = Color.White


#End Region

#End Region

#Region "Functions"


#Region "Convert number to text"
    ''' <summary>
    ''' Spells a value from 0 to 999, which is the range Adad_to_text passes in. Zero yields an
    ''' empty string, so a zero group adds no words.
    ''' </summary>
    Function num_to_text(ByVal Number As Integer) As String
        Dim N1() As Byte, N2, N3 As Long, String1 As String
        String1 = ""
        ' N1(1) receives the hundreds digit, N1(2) the tens digit and N1(3) the ones digit. Index
        ' 0 is unused.
        ReDim N1(3)
        N3 = Len(Trim(Str(Number)))
        If Number = 0 Then num_to_text = "" : Exit Function
        If Number = 100 Then num_to_text = "يكصد" : Exit Function
        If N3 = 2 Then N1(1) = 0
        If N3 = 1 Then N1(1) = 0 : N1(2) = 0
        ' Digits are filled from the right, so short numbers stay right-aligned. For 345, N1(3)=5,
        ' then N1(2)=4, then N1(1)=3.
        For N2 = 1 To N3
            N1(3 - N2 + 1) = Mid(Trim(Str(Number)), N3 - N2 + 1, 1)
        Next
        Select Case N1(1)
            Case 1
                String1 = "يكصد"
            Case 2
                String1 = "دويست"
            Case 3
                String1 = "سيصد"
            Case 4
                String1 = "چهارصد"
            Case 5
                String1 = "پانصد"
            Case 6
                String1 = "ششصد"
            Case 7
                String1 = "هفتصد"
            Case 8
                String1 = "هشتصد"
            Case 9
                String1 = "نهصد"
        End Select
        ' A tens digit of 1 takes its whole word from the ones digit, so 10 to 19 each get a
        ' single word.
        Select Case N1(2)
            Case 1
                Select Case N1(3)
                    Case 0
                        String1 = String1 & " و ده"
                    Case 1
                        String1 = String1 & " و يازده"
                    Case 2
                        String1 = String1 & " و دوازده"
                    Case 3
                        String1 = String1 & " و سيزده"
                    Case 4
                        String1 = String1 & " و چهارده"
                    Case 5
                        String1 = String1 & " و پانزده"
                    Case 6
                        String1 = String1 & " و شانزده"
                    Case 7
                        String1 = String1 & " و هفده"
                    Case 8
                        String1 = String1 & " و هجده"
                    Case 9
                        String1 = String1 & " و نوزده"
                End Select
            Case 2
                String1 = String1 & " و بيست"
            Case 3
                String1 = String1 & " و سي"
            Case 4
                String1 = String1 & " و چهل"
            Case 5
                String1 = String1 & " و پنجاه"
            Case 6
                String1 = String1 & " و شصت"
            Case 7
                String1 = String1 & " و هفتاد"
            Case 8
                String1 = String1 & " و هشتاد"
            Case 9
                String1 = String1 & " و نود"
        End Select
        ' The ones word is skipped for teens because the tens branch has already produced it.
        If N1(2) <> 1 Then
            Select Case N1(3)
                Case 1
                    String1 = String1 & " و يك"
                Case 2
                    String1 = String1 & " و دو"
                Case 3
                    String1 = String1 & " و سه"
                Case 4
                    String1 = String1 & " و چهار"
                Case 5
                    String1 = String1 & " و پنج"
                Case 6
                    String1 = String1 & " و شش"
                Case 7
                    String1 = String1 & " و هفت"
                Case 8
                    String1 = String1 & " و هشت"
                Case 9
                    String1 = String1 & " و نه"
            End Select
        End If
        ' Without a hundreds word, the text begins with the three-character joiner " و ", so that
        ' joiner is cut off. For 45, " و چهل و پنج" becomes "چهل و پنج".
        String1 = IIf(N3 < 3, Microsoft.VisualBasic.Right(String1, Len(String1) - 3), String1)
        num_to_text = String1
    End Function
#End Region


#Region "Convert number To Farsi Text"
    ''' <summary>
    ''' A negative input is spelled as its absolute value, and zero returns a fixed word.
    ''' </summary>
    Function Adad_to_text(ByVal Number As Double) As String
        If Number = 0 Then Adad_to_text = "صفر" : Exit Function
        If Number < 0 Then Number *= -1
        Dim I As Byte
        Dim MlgToStr As String
        Dim So(5) As Double, AddAnd As Boolean
        Dim LenSo As Byte
        ' Str puts a leading space before positive numbers, and Trim removes it before the length
        ' is counted.
        MlgToStr = (Microsoft.VisualBasic.Trim(Str(Number)))
        LenSo = Microsoft.VisualBasic.Len(MlgToStr)
        ' The length test catches long digit strings. The numeric test catches any value at or
        ' above 10^15, whatever the length of its string form.
        If LenSo > 15 Or Number >= 1.0E+15 Then Adad_to_text = "بسيار بزرگ" : Exit Function
        ' Left-pads with zeros to exactly 15 characters, which gives five fixed three-digit slots.
        For I = 1 To 15 - LenSo
            MlgToStr = "0" & MlgToStr
        Next
        ' Reads ceil(LenSo/3) groups from the right into So(5) down to So(1). For 1234567 the
        ' padded text is 000000001234567, three groups are read, and So(5)=567, So(4)=234,
        ' So(3)=1.
        For I = 1 To Int(LenSo / 3 + 0.99)
            So(5 - I + 1) = Val(Mid(MlgToStr, 3 * (5 - I) + 1, 3))
        Next I
        AddAnd = False
        MlgToStr = ""
        ' So(1) carries the largest scale word and So(5) the units. Zero groups are skipped, and
        ' AddAnd inserts " و " only once an earlier group has produced words.
        For I = 1 To 5
            If So(I) <> 0 Then
                Select Case I
                    Case 1
                        MlgToStr = MlgToStr & num_to_text(So(I)) & " تريليون"
                        AddAnd = True
                    Case 2
                        MlgToStr = MlgToStr & IIf(AddAnd, " و ", "") & num_to_text(So(I)) & " ميليارد"
                        AddAnd = True
                    Case 3
                        MlgToStr = MlgToStr & IIf(AddAnd, " و ", "") & num_to_text(So(I)) & " ميليون"
                        AddAnd = True
                    Case 4
                        MlgToStr = MlgToStr & IIf(AddAnd, " و ", "") & num_to_text(So(I)) & " هزار"
                        AddAnd = True
                    Case 5
                        MlgToStr = MlgToStr & IIf(AddAnd, " و ", "") & num_to_text(So(I))
                End Select
            End If
        Next
        Adad_to_text = MlgToStr
    End Function
#End Region


#Region "String Value"
    ''' <summary>
    ''' Empty text returns an empty string. Otherwise the spelled value is followed by the currency
    ''' word, and text that CDbl cannot parse raises an exception.
    ''' </summary>
    Public Function [String_Value](Optional ByVal Cur As String = "ریال") As String
        If Me.TextLength > 0 Then
            [String_Value] = Adad_to_text(CDbl(Text)) & " " & Cur
        Else
            [String_Value] = ""
        End If
    End Function
#End Region

#End Region

#Region "Properties"

#Region "Color"
    Public Property FocusColor() As Color
        Get
            Return _FocusColor
        End Get
        Set(ByVal value As Color)
            _FocusColor = value
        End Set
    End Property
    Public Property TypeColor() As Color
        Get
            Return _TypeColor
        End Get
        Set(ByVal value As Color)
            _TypeColor = value
        End Set
    End Property
    Public Property NormalColor() As Color
        Get
            Return _NormalColor
        End Get
        Set(ByVal value As Color)
            _NormalColor = value
        End Set
    End Property
#End Region


    ''' <summary>
    ''' Same conversion as String_Value but without a currency word.
    ''' </summary>
    Public ReadOnly Property [StringValue]() As String
        Get
            If Me.TextLength > 0 Then
                [StringValue] = Adad_to_text(CDbl(Text))
            Else
                [StringValue] = ""
            End If
        End Get
    End Property
    Public Property DigitGrouping() As Boolean
        Get
            Return _DigitGrouping
        End Get
        Set(ByVal value As Boolean)
            _DigitGrouping = value
        End Set
    End Property
    Public Property TabKey() As Boolean
        Get
            Return _TabKey
        End Get
        Set(ByVal value As Boolean)
            _TabKey = value
        End Set
    End Property
    Public Property JustNum() As Boolean
        Get
            Return _JustNum
        End Get
        Set(ByVal value As Boolean)
            _JustNum = value
        End Set
    End Property
    ''' <summary>
    ''' Commas are stripped first, so grouped text such as 1,234 gives 1234. Val reads only the
    ''' leading numeric part and returns 0 when there is none.
    ''' </summary>
    Public ReadOnly Property IntValue() As Long
        Get
            If Me.TextLength > 0 Then
                Dim x As String = Text.Replace(",", "")

                Return Microsoft.VisualBasic.Val(x)
            Else
                Return 0
            End If
        End Get
    End Property
    Public ReadOnly Property TrimText() As String
        Get
            Return Text.Trim
        End Get
    End Property

#End Region

#Region "Events"

    Private Sub txt_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        MyBase.BackColor = FocusColor
    End Sub
    ''' <summary>
    ''' With TabKey on, Enter moves focus to the next control. SuppressKeyPress stops the Enter
    ''' character from reaching KeyPress and the text.
    ''' </summary>
    Private Sub txt_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        If TabKey Then
            If e.KeyCode = Keys.Enter Then
                e.SuppressKeyPress = True
                MyBase.ProcessDialogKey(Keys.Tab)
            End If
        End If
    End Sub
    Private Sub txt_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles Me.KeyPress
        If JustNum Then
            ' With JustNum on, every typed character that IsNumeric rejects is discarded, except
            ' Backspace, so editing still works.
            If Not IsNumeric(e.KeyChar) Then
                If Not e.KeyChar = ChrW(Keys.Back) Then
                    e.Handled = True
                End If
            End If
        End If
    End Sub
    Private Sub txt_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles Me.LostFocus
        MyBase.BackColor = NormalColor
    End Sub
    ''' <summary>
    ''' Assigning Text here raises TextChanged again. The nested call reformats text that is already
    ''' grouped, gives the same result, and ends there.
    ''' </summary>
    Private Sub txt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.TextChanged
        If DigitGrouping Then
            Try
                If Text = "" Then
                    Text = ""
                Else
                    ' Groups thousands with no decimals, so 1234567 becomes 1,234,567 in the
                    ' current culture's format.
                    Text = FormatNumber(Text, 0, TriState.True)
                    ' Replacing Text resets the caret, so it is put back at the end to let typing
                    ' continue.
                    Me.Select(Me.TextLength, 0)
                End If
            Catch ex As Exception
                ' Text that FormatNumber cannot parse is cleared instead of being left ungrouped.
                Text = ""
            End Try
        End If
        ' Any change to the text, including the reformatting above, switches the background to
        ' TypeColor until focus is lost.
        MyBase.BackColor = TypeColor
    End Sub

#End Region

End Class

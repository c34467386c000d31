''' <summary>
''' Lets the user pick a lesson group, and add, rename or delete groups, from a list filled through
''' GoroohTableAdapter. Each change goes through the adapter's queries and then refills
''' DataSet1.gorooh, so the list shows the stored table again. Double-click, the Enter key or
''' Button1 accept a choice only when the list has rows and a level is selected in ComboBox1; the
''' form then returns DialogResult.OK.
''' </summary>
Public Class frm_gorooh

    Private Sub frm_gorooh_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Loads the stored groups before the form is shown; every later change refills the same
        ' table in the same way.
        Me.GoroohTableAdapter.Fill(Me.DataSet1.gorooh)

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Does the same checks as Button1_Click_1. With no level chosen, the user sees the three
    ''' levels in a message and the form stays open.
    ''' </summary>
    Private Sub ListBox1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListBox1.MouseDoubleClick
        If ListBox1.Items.Count > 0 Then
            If ComboBox1.SelectedIndex = -1 Then
                MsgBox("سطح سوال را انتخاب کنید" & vbCrLf & "سخت" & vbCrLf & "متوسط" & vbCrLf & "آسان", MsgBoxStyle.Information, "سطح سوال")
                Exit Sub
            End If
            ' Setting DialogResult closes a form shown modally and passes OK back to the caller.
            Me.DialogResult = Windows.Forms.DialogResult.OK : Exit Sub
        End If


    End Sub


    Private Sub ListBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListBox1.KeyDown
        If e.KeyCode = Keys.Enter Then
        End If
    End Sub

  
    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
    End Sub


    Private Sub frm_gorooh_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' Enter goes to Button1_Click_1 only when the list has rows, and Escape closes the form
        ' without a result.
        Select Case e.KeyCode
            Case Keys.F2
                Button1_Click(sender, e)
            Case Keys.Enter
                If ListBox1.Items.Count > 0 Then
                    Button1_Click_1(sender, e)
                End If
            Case Keys.Escape
                Me.Close()
        End Select
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Dim s As String
        s = InputBox("نام گروه درسی جدید را وارد کنید", "گروه جدید")
        If s.Trim <> "" Then
            Dim i As Integer
            ' gnam_count gives a nullable count, and GetValueOrDefault turns Nothing into 0. A
            ' name that already exists gives a count of 1 or more, so nothing is inserted and no
            ' message is shown.
            i = GoroohTableAdapter.gnam_count(s).GetValueOrDefault
            If i = 0 Then
                Me.GoroohTableAdapter.Insert(s)
                Me.GoroohTableAdapter.Fill(Me.DataSet1.gorooh)
            End If

        End If
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        If ListBox1.Items.Count > 0 Then
            Dim s As String
            s = InputBox("نام گروه درسی جدید را وارد کنید", "ویرایش نام گروه", ListBox1.Text)
            If s.Trim <> "" Then
                Dim i As Integer
                ' If the current name is entered again unchanged, its count is 1, so the rename is
                ' skipped.
                i = GoroohTableAdapter.gnam_count(s).GetValueOrDefault
                If i = 0 Then
                    Me.GoroohTableAdapter.UpdateQuery(s, Txt1.IntValue)
                    Me.GoroohTableAdapter.Fill(Me.DataSet1.gorooh)
                End If
            End If

        End If
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        If ListBox1.Items.Count > 0 Then
            Dim i As Integer?
            ' If soalCountInGroup returns Nothing, "i > 0" is Nothing, which If treats as False.
            ' Deletion then goes on to the yes/no prompt.
            i = SoalTableAdapter1.soalCountInGroup(Txt1.IntValue)
            If i > 0 Then
                MsgBox("این گروه شامل زیر مجموعه میباشد، ابتدا زیر مجموعه ها را حذف کنید", vbInformation + MsgBoxRight + MsgBoxRtlReading, "حذف")
                Exit Sub
            End If
            If MsgBox("برای حذف اطمینان دارید؟", vbQuestion + vbYesNo + MsgBoxRight + MsgBoxRtlReading, "حذف") = vbYes Then
                Me.GoroohTableAdapter.DeleteQuery(Txt1.IntValue)
                Me.GoroohTableAdapter.Fill(Me.DataSet1.gorooh)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Handles Button1.Click with the same checks as the double-click.
    ''' </summary>
    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If ListBox1.Items.Count > 0 Then
            If ComboBox1.SelectedIndex = -1 Then
                MsgBox("سطح سوال را انتخاب کنید" & vbCrLf & "سخت" & vbCrLf & "متوسط" & vbCrLf & "آسان", MsgBoxStyle.Information, "سطح سوال")
                Exit Sub
            End If
            Me.DialogResult = Windows.Forms.DialogResult.OK : Exit Sub
        End If
    End Sub
End Class

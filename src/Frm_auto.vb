''' <summary>
''' Builds a question set by randomly choosing questions from the subject group picked in ComboBox1,
''' then passes each chosen question's text (matn), score (barom) and line count to the owning Form1
''' through its insert method. Loading the form fills the group list and refreshes the
''' per-difficulty counts, which also cap the three up-down controls. In manual mode (RDB_dasti
''' checked) the user sets a count for each difficulty and Txt1 shows their sum; otherwise Txt1
''' holds a total drawn from the whole group. btn_start checks the requested counts against the
''' database, shuffles ID lists with Shuffle, loads each question by ID and closes the dialog with
''' OK.
''' </summary>
Public Class Frm_auto
    Private Sub Frm_auto_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        GoroohTableAdapter.Fill(DataSet1.gorooh)
        ' The handler is called directly so the labels and up-down maximums match the group
        ' selected after the fill.
        ComboBox1_SelectedIndexChanged(sender, e)

    End Sub


    ''' <summary>
    ''' Manual mode locks Txt1 and zeroes the three counts, so Txt1 becomes a derived total. Leaving
    ''' manual mode unlocks Txt1 for a free total and disables the per-difficulty box.
    ''' </summary>
    Private Sub RDB_dasti_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RDB_dasti.CheckedChanged
        If RDB_dasti.Checked = True Then
            Txt1.Enabled = False
            Txt1.Text = 0
            GroupBox2.Enabled = True
            NDD_easy.Value = 0
            NDD_hard.Value = 0
            NDD_normal.Value = 0
        Else
            Txt1.Enabled = True
            ' For example, easy 2, hard 1 and normal 3 give 6.
            Txt1.Text = NDD_easy.Value + NDD_hard.Value + NDD_normal.Value
            GroupBox2.Enabled = False
        End If
    End Sub

    Private Sub NDD_hard_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NDD_hard.ValueChanged
        ' All three ValueChanged handlers keep Txt1 equal to the sum, and btn_start relies on this
        ' to size answerIDs.
        Txt1.Text = NDD_easy.Value + NDD_hard.Value + NDD_normal.Value
    End Sub

    Private Sub NDD_normal_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NDD_normal.ValueChanged
        Txt1.Text = NDD_easy.Value + NDD_hard.Value + NDD_normal.Value
    End Sub


    Private Sub NDD_easy_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NDD_easy.ValueChanged
        Txt1.Text = NDD_easy.Value + NDD_hard.Value + NDD_normal.Value
    End Sub

    Private Sub btn_return_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_return.Click
        ' Cancel closes the dialog without inserting anything into the owner.
        DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub btn_start_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_start.Click
        If ComboBox1.Items.Count = 0 Then
            MsgBox("نام گروه درسی انتخاب نشده و یا خالی است", MsgBoxStyle.Critical, "خطا")
            Exit Sub
        End If
        ' A zero total stops here before any query runs or the dialog closes.
        If Txt1.IntValue = 0 Then
            MsgBox("تعداد سوالات صفر است", MsgBoxStyle.Critical, "خطا")
            Exit Sub
        End If
        If RDB_dasti.Checked = True Then
            Dim answerNeed_h, answerNeed_n, answerNeed_e As Integer
            ' Grade 0 counts hard questions, 1 normal and 2 easy. Each requested count must not
            ' exceed what exists, because the copy loops below read that many entries from each
            ' shuffled list.
            answerNeed_h = SoalTableAdapter1.getGradeCount(Val(ComboBox1.SelectedValue), 0)
            answerNeed_n = SoalTableAdapter1.getGradeCount(Val(ComboBox1.SelectedValue), 1)
            answerNeed_e = SoalTableAdapter1.getGradeCount(Val(ComboBox1.SelectedValue), 2)
            If answerNeed_h < CInt(NDD_hard.Value) Then
                MsgBox("تعداد سوالات سخت کمتر از میزان انتخاب شده است", MsgBoxStyle.Critical, "خطا")
                Exit Sub
            End If
            If answerNeed_n < CInt(NDD_normal.Value) Then
                MsgBox("تعداد سوالات متوسط کمتر از میزان انتخاب شده است", MsgBoxStyle.Critical, "خطا")
                Exit Sub
            End If
            If answerNeed_e < CInt(NDD_easy.Value) Then
                MsgBox("تعداد سوالات آسان کمتر از میزان انتخاب شده است", MsgBoxStyle.Critical, "خطا")
                Exit Sub
            End If
            ' Sized to Txt1's total, which in manual mode equals hard + normal + easy, so slot
            ' ends exactly at the array's length.
            Dim answerIDs(0 To Txt1.IntValue - 1) As String

            ' DataSet1.soal is refilled for each grade, so the IDs are copied into arrays before
            ' the next fill replaces the rows.
            SoalTableAdapter1.FillBy_gradeinGoroh(DataSet1.soal, Val(ComboBox1.SelectedValue), 0)
            Dim answerList_h(0 To DataSet1.soal.Rows.Count - 1) As String
            For i As Integer = 0 To DataSet1.soal.Rows.Count - 1
                answerList_h(i) = DataSet1.soal.Rows(i).Item("ID").ToString
            Next
            ' Shuffling and then taking the first N entries gives a random N-question subset with
            ' no repeats.
            Shuffle(answerList_h)
            SoalTableAdapter1.FillBy_gradeinGoroh(DataSet1.soal, Val(ComboBox1.SelectedValue), 1)
            Dim answerList_n(0 To DataSet1.soal.Rows.Count - 1) As String
            For i As Integer = 0 To DataSet1.soal.Rows.Count - 1
                answerList_n(i) = DataSet1.soal.Rows(i).Item("ID").ToString
            Next
            Shuffle(answerList_n)
            SoalTableAdapter1.FillBy_gradeinGoroh(DataSet1.soal, Val(ComboBox1.SelectedValue), 2)
            Dim answerList_e(0 To DataSet1.soal.Rows.Count - 1) As String
            For i As Integer = 0 To DataSet1.soal.Rows.Count - 1
                answerList_e(i) = DataSet1.soal.Rows(i).Item("ID").ToString
            Next
            Shuffle(answerList_e)
            ' slot keeps counting across the three loops. With hard 1, normal 2 and easy 1, hard
            ' fills slot 0, normal fills 1–2 and easy fills 3.
            Dim slot As Integer = 0
            For i As Integer = 0 To NDD_hard.Value - 1
                answerIDs(slot) = answerList_h(i)
                slot = slot + 1
            Next
            For i As Integer = 0 To NDD_normal.Value - 1
                answerIDs(slot) = answerList_n(i)
                slot = slot + 1
            Next
            For i As Integer = 0 To NDD_easy.Value - 1
                answerIDs(slot) = answerList_e(i)
                slot = slot + 1
            Next
            ' The final shuffle mixes the difficulties, so the hard questions are not all placed
            ' first.
            Shuffle(answerIDs)
            ' Owner is assigned to a Form1 variable, and insert is called once per chosen question
            ' in shuffled order.
            Dim form As Form1 = Owner
            For i As Integer = 0 To answerIDs.Length - 1
                ' Each ID fill is read through Rows(0) only, so one row per ID is assumed.
                SoalTableAdapter1.FillBy_ID(DataSet1.soal, Val(answerIDs(i)))
                form.insert(DataSet1.soal.Rows(0).Item("matn"), DataSet1.soal.Rows(0).Item("barom"), DataSet1.soal.Rows(0).Item("Line_count"))
            Next
            DialogResult = Windows.Forms.DialogResult.OK
        Else
            Dim answerNeed As Integer
            ' Auto mode checks the requested total against all questions in the group, whatever
            ' their grade.
            answerNeed = SoalTableAdapter1.soalCountInGroup(Val(ComboBox1.SelectedValue))
            If answerNeed < Txt1.IntValue Then
                MsgBox("تعداد سوالات کل در این گروه درسی کمتر از میزان انتخاب شده است", MsgBoxStyle.Critical, "خطا")
                Exit Sub
            End If
            SoalTableAdapter1.FillBy_all(DataSet1.soal, Val(ComboBox1.SelectedValue))
            Dim answerList(0 To DataSet1.soal.Rows.Count - 1) As String
            For i As Integer = 0 To DataSet1.soal.Rows.Count - 1
                answerList(i) = DataSet1.soal.Rows(i).Item("ID").ToString
            Next
            Shuffle(answerList)
            Dim form As Form1 = Owner
            ' Only the first Txt1.IntValue IDs of the shuffled list are used.
            For i As Integer = 0 To Txt1.IntValue - 1
                SoalTableAdapter1.FillBy_ID(DataSet1.soal, Val(answerList(i)))
                form.insert(DataSet1.soal.Rows(0).Item("matn"), DataSet1.soal.Rows(0).Item("barom"), DataSet1.soal.Rows(0).Item("Line_count"))
            Next
            DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub

    ''' <summary>
    ''' This is an in-place Fisher–Yates shuffle. Walking down from the last index, each position is
    ''' swapped with a random index from 0 to i inclusive. Because the array is a reference type,
    ''' changes made through the ByVal parameter are seen by the caller.
    ''' </summary>
    Sub Shuffle(ByVal items() As String)
        Dim i As Integer
        Dim j As Integer
        Dim temp As String
        Dim randomizer As New Random
        For i = items.Length - 1 To 0 Step -1
            j = randomizer.Next(0, i + 1) ' Pick an item for position i.
            ' Swap them.
            temp = items(i) : items(i) = items(j) : items(j) = temp
        Next i
    End Sub

    ''' <summary>
    ''' Lowering a NumericUpDown Maximum below its current Value clamps the Value, which raises
    ''' ValueChanged and updates Txt1's total.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Dim answerNeed_h, answerNeed_n, answerNeed_e, answerNeed_all As Integer
        answerNeed_h = SoalTableAdapter1.getGradeCount(Val(ComboBox1.SelectedValue), 0)
        answerNeed_n = SoalTableAdapter1.getGradeCount(Val(ComboBox1.SelectedValue), 1)
        answerNeed_e = SoalTableAdapter1.getGradeCount(Val(ComboBox1.SelectedValue), 2)
        answerNeed_all = SoalTableAdapter1.soalCountInGroup(Val(ComboBox1.SelectedValue))

        lbl_coll.Text = answerNeed_all
        lbl_easy.Text = answerNeed_e
        lbl_hard.Text = answerNeed_h
        lbl_normal.Text = answerNeed_n

        NDD_easy.Maximum = answerNeed_e
        NDD_hard.Maximum = answerNeed_h
        NDD_normal.Maximum = answerNeed_n
    End Sub


End Class

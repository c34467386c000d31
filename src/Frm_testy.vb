''' <summary>
''' The header logo: shows myArm and lets the user choose an image file for it. The next print or
''' export puts the chosen image in the report's Image1.
''' </summary>
Public Class Frm_testy

    Private Sub Frm_testy_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PictureBox1.Image = myArm
    End Sub

    Private Sub btn_select_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_select.Click
        Dim op As New OpenFileDialog
        op.Filter = "Image Files|*.png;*.jpg;*.jpeg;*.bmp;*.gif"
        op.Title = "انتخاب آرم سربرگ"
        If op.ShowDialog = DialogResult.OK Then
            myArm = Image.FromFile(op.FileName)
            PictureBox1.Image = myArm
        End If
    End Sub

    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_close.Click
        Me.Close()
    End Sub
End Class

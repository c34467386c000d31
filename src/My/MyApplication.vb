Namespace My

    Partial Friend Class MyApplication

        ''' <summary>
        ''' With "انتخاب پایگاه هنگام ورود به برنامه" ticked in frm_db, the database list is shown
        ''' before Form1.
        ''' </summary>
        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            If My.Settings.shoeLogin Then
                Dim manage_db As New frm_db
                If manage_db.ShowDialog() = DialogResult.OK Then Form1.dbtitle = manage_db.DbdescTextBox.Text
                manage_db.Dispose()
            End If
        End Sub

        ''' <summary>
        ''' The application still exits afterwards, since e.ExitApplication keeps its default of
        ''' True.
        ''' </summary>
        Private Sub MyApplication_UnhandledException(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
            MsgBox(e.Exception.Message, MsgBoxStyle.Critical, sender.ToString())
        End Sub

    End Class

End Namespace

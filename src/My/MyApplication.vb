Namespace My

    Partial Friend Class MyApplication

        ''' <summary>
        ''' The application still exits afterwards, since e.ExitApplication keeps its default of
        ''' True.
        ''' </summary>
        Private Sub MyApplication_UnhandledException(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
            MsgBox(e.Exception.Message, MsgBoxStyle.Critical, sender.ToString())
        End Sub

    End Class

End Namespace

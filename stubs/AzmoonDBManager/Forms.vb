' Stand-in for the maker's AzmoonDBManager: its online database manager and program updater talk
' to the maker's servers, which can't be reached here. These plain forms show what they were
' opened for and that no server is reachable, and close.

''' <summary>The online database manager, opened for one local database.</summary>
Public Class Form1
    Inherits Form

    Public Sub New(ByVal dbname As String, ByVal dbtitle As String)
        Text = "پایگاههای آنلاین"
        Dim info As New Label With {.Name = "lbl_info", .Dock = DockStyle.Fill, .Padding = New Padding(10),
            .Text = "پایگاه داده: " & dbtitle & " (" & dbname & ")" & vbNewLine & vbNewLine & "سرور آنلاین در دسترس نیست."}
        StandIn.Build(Me, info)
    End Sub
End Class

''' <summary>The program updater.</summary>
Public Class frm_programUpdate
    Inherits Form

    Public Sub New()
        Text = "بروزرسانی"
        Dim version As String = Reflection.Assembly.GetEntryAssembly()?.GetName().Version?.ToString()
        Dim info As New Label With {.Name = "lbl_info", .Dock = DockStyle.Fill, .Padding = New Padding(10),
            .Text = "نسخه برنامه: " & version & vbNewLine & vbNewLine & "سرور بروزرسانی در دسترس نیست."}
        StandIn.Build(Me, info)
    End Sub
End Class

Friend Module StandIn
    Sub Build(ByVal form As Form, ByVal info As Label)
        Dim close As New Button With {.Name = "btn_close", .Text = "بستن", .Dock = DockStyle.Bottom, .DialogResult = DialogResult.Cancel}
        form.RightToLeft = RightToLeft.Yes
        form.StartPosition = FormStartPosition.CenterParent
        form.ClientSize = New Drawing.Size(360, 140)
        form.Controls.Add(info)
        form.Controls.Add(close)
        form.CancelButton = close
    End Sub
End Module

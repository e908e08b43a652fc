Namespace My

    Partial Friend Class MyApplication

        ''' <summary>
        ''' Where a password is kept, password_entry asks for it once, before the main window is
        ''' created; Cancel or a wrong password ends the program.
        ''' </summary>
        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            If My.Settings.password <> "" Then
                Form1.continue_status = True
                password_entry.ShowDialog()
                If Form1.password <> My.Settings.password Then
                    If Form1.continue_status Then MsgBox("Wrong password")
                    e.Cancel = True
                End If
            End If
        End Sub
    End Class
End Namespace

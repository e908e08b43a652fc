Public Class password_entryTests

    Private Shared Sub enter(ByVal f As password_entry, ByVal password As String)
        f.TextBox1.Text = password
        f.Button1.PerformClick()
    End Sub

    ''' <summary>
    ''' Starts the program as its Main does. Where it goes on, the main window must be answered by a
    ''' step, and where it stops, the main window that it would show is left unanswered, which fails.
    ''' </summary>
    <Fact>
    Public Sub A_kept_password_is_asked_for_at_start()
        Dim right As New UI(True), wrong As New UI(True), cancel As New UI(True)
        right.Answer(Of password_entry)(Sub(f) enter(f, "secret")) _
             .Answer(Of Form1)(Sub(f) f.Close())
        wrong.Answer(Of password_entry)(Sub(f) enter(f, "guess")) _
             .Message(DialogResult.OK)
        cancel.Answer(Of password_entry)(Sub(f) f.Button2.PerformClick())
        My.Settings.password = "secret"
        Try
            For Each ui In {right, wrong, cancel}
                ui.Run(Sub() My.Application.Run(New String() {}))
            Next
        Finally
            My.Settings.password = ""
        End Try
        Assert.Equal({"Wrong password"}, wrong.Messages)
    End Sub

    <Fact>
    Public Sub Set_Password_keeps_the_new_password()
        Dim ui As New UI(True)
        Dim secret As String = Guid.NewGuid().ToString("N")
        ui.Answer(Of password_entry)(Sub(f) enter(f, secret))
        ui.Run(Sub()
                   Form1.Show()
                   UI.Click(Form1.LinkLabel1)
               End Sub)
        My.Settings.Reload()
        Assert.Equal(secret, My.Settings.password)
        My.Settings.password = ""
    End Sub
End Class

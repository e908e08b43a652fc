''' <summary>
''' Button1 copies the typed text to Form1.password; Button2 blanks Form1.password and sets
''' Form1.continue_status to False. Both buttons close the form, and the text box takes focus on
''' load.
''' </summary>
Public Class password_entry

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Form1.password = TextBox1.Text
        Me.Close()
    End Sub

    Private Sub password_entry_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TextBox1.Focus()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Form1.password = ""
        Form1.continue_status = False
        Me.Close()
    End Sub
End Class

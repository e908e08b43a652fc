' Collects a category description and a Spending or Saving choice, then creates an empty file in
' the matching folder taken from Form1 and closes the form.
Imports System.IO
Imports System.Text.RegularExpressions

Public Class categories_manage

    Private Sub categories_manage_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TextBox1.Text = ""
        ' Both items start unchecked, so the user has to pick exactly one each time the form
        ' opens.
        CheckedListBox1.SetItemChecked(0, False)
        CheckedListBox1.SetItemChecked(1, False)
    End Sub

    ''' <summary>
    ''' Creates the category as the other forms do, an empty "description___0.xml" in the chosen
    ''' month's spending or saving folder.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim folder As String
        If TextBox1.Text.Trim = "" Then
            MsgBox("Please enter a category description")
        ElseIf CheckedListBox1.CheckedItems.Count <> 1 Then
            MsgBox("Please check either Spending or Saving")
        Else
            ' Item 0 is Spending; any other single checked item means Saving.
            If CheckedListBox1.GetItemChecked(0) Then
                folder = Form1.data1_dir_spending
            Else
                folder = Form1.data1_dir_saving
            End If
            ' Each non-alphanumeric character becomes a space, so "Food & Gas" becomes "Food
            ' Gas" in the file name.
            Dim rgx As New Regex("[^A-Za-z0-9]")
            Dim sw As New StreamWriter(folder & rgx.Replace(TextBox1.Text, " ") & "___0.xml")
            sw.Close()
            Me.Close()
        End If
    End Sub
End Class

' Lists, adds and deletes records in Form1's current folder. Each record is an empty .xml file
' whose name holds the description and the amount, split by "___". Loading copies the folder path,
' and listview1_load rebuilds the list from the file names. Adding and deleting both change files
' and then reload the list. Closing reruns Form1's load handler.
Imports System.IO
Imports System.Text.RegularExpressions

Public Class Data1
    ''' <summary>
    ''' This initial folder is replaced on every list reload before it is read.
    ''' </summary>
    Dim dInfo As System.IO.DirectoryInfo = New DirectoryInfo("C:\Save2Spend by EvraNo LLC\")
    Dim dir_path As String

    Private Sub Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Add.Click
        ' The same description and amount give the same file name, so that counts as a duplicate.
        ' Only a whole amount in the Integer range is taken.
        Dim amount As Integer
        ' The provider is Nothing, so the current culture applies. "1,200" can parse to 1200,
        ' while 12.5 fails.
        Dim whole As Boolean = Integer.TryParse(TextBox1.Text, Globalization.NumberStyles.Any, Nothing, amount)
        Dim rgx As New Regex("[^A-Za-z0-9]")
        ' "Rent" with 900 gives "Rent___900.xml". dir_path is prefixed directly, so it must end
        ' with a separator.
        Dim file_name As String = dir_path & rgx.Replace(TextBox2.Text, " ") & "___" & amount & ".xml"
        If whole AndAlso System.IO.File.Exists(file_name) = True Then
            MsgBox("Duplicates not allowed")
        Else
            If whole Then
                Dim sw As New StreamWriter(file_name)
                sw.Close()
            Else
                MsgBox("amount should be numeric with no decimals")
            End If
        End If
        ' Runs after every branch, including errors.
        listview1_load()
    End Sub

    Private Sub Data1_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Calls Form1's load handler directly so it refreshes.
        Form1.Form1_Load(sender, e)
    End Sub

    Private Sub Data1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dir_path = Form1.dir_current
        Me.Text = Form1.dir_current_short
        TextBox1.Text = ""
        TextBox2.Text = ""
        listview1_load()
    End Sub

    Private Sub listview1_load()
        dInfo = New DirectoryInfo(dir_path)
        Dim myFileInfo() As FileInfo = dInfo.GetFiles("*.xml")
        Dim str(2) As String
        Dim ListViewItm As ListViewItem
        ListView1.Items.Clear()
        For Each inf In myFileInfo
            ' Column 0 is the amount, the text between the first "___" and the following ".xml".
            ' "Rent___900.xml" gives "900".
            str(0) = inf.Name.Substring(inf.Name.IndexOf("___") + 3).Substring(0, inf.Name.Substring(inf.Name.IndexOf("___") + 3).IndexOf(".xml"))
            str(1) = inf.Name.Substring(0, inf.Name.IndexOf("___"))
            ListViewItm = New ListViewItem(str)
            ListView1.Items.Add(ListViewItm)
        Next inf
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        If ListView1.CheckedItems.Count > 0 Then
            ' The default button is No.
            If MessageBox.Show("Delete Checked Data records? Please Confirm.", "Delete checked rows", MessageBoxButtons.YesNo, MessageBoxIcon.None, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                For n = 0 To ListView1.CheckedItems.Count - 1
                    ' Rebuilds the file name by reversing the split done in listview1_load.
                    System.IO.File.Delete(dir_path & ListView1.CheckedItems(n).SubItems(1).Text & "___" & ListView1.CheckedItems(n).Text & ".xml")
                Next n
                listview1_load()
            End If
        Else
            MsgBox("Please check at least 1 item from the list below and try again.")
        End If
    End Sub

End Class

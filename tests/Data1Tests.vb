''' <summary>
''' Drives Data1 through Form1's spending button, entering records as a user does; every refused
''' entry and the delete confirmation are answered by queued message steps, and the test then checks
''' the list, the messages in order and the spending folder's files.
''' </summary>
Public Class Data1Tests

    ''' <summary>
    ''' Friend Shared so that allocateTests enters records the same way.
    ''' </summary>
    Friend Shared Sub add(ByVal f As Data1, ByVal amount As String, ByVal description As String)
        f.TextBox1.Text = amount
        f.TextBox2.Text = description
        f.Add.PerformClick()
    End Sub

    <Fact>
    Public Sub Records_are_added_refused_and_deleted_and_the_main_window_follows()
        Dim ui As New UI(True)
        Dim listed As String() = Nothing
        ' Rent/May is stored as Rent May, so the next entry is a duplicate; "a lot", 12.5 and
        ' 3000000000, beyond Integer's largest value 2147483647, each get the numeric message.
        ui.Answer(Of Data1)(Sub(f) add(f, "500", "Rent/May")) _
          .Answer(Of Data1)(Sub(f) add(f, "500", "Rent May")) _
          .Message(DialogResult.OK) _
          .Answer(Of Data1)(Sub(f) add(f, "a lot", "Food")) _
          .Message(DialogResult.OK) _
          .Answer(Of Data1)(Sub(f) add(f, "12.5", "Food")) _
          .Message(DialogResult.OK) _
          .Answer(Of Data1)(Sub(f) add(f, "3000000000", "Food")) _
          .Message(DialogResult.OK) _
          .Answer(Of Data1)(Sub(f)
                                add(f, "40", "Food")
                                ' Only the 40 record is checked, so Yes deletes Food and keeps
                                ' Rent May.
                                f.ListView1.Items.Cast(Of ListViewItem)().First(Function(i) i.Text = "40").Checked = True
                                UI.Click(f.LinkLabel1)
                            End Sub) _
          .Message(DialogResult.Yes) _
          .Answer(Of Data1)(Sub(f)
                                listed = f.ListView1.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text & " " & i.SubItems(1).Text).ToArray()
                                f.Close()
                            End Sub)
        ui.Run(Sub()
                   Form1.Show()
                   Form1.Button2.PerformClick()
                   Assert.Equal(Date.Today.Month & "/" & Date.Today.Year & " spending", Data1.Text)
                   ' 500, not 540, since the deleted Food record no longer counts.
                   Assert.Equal("500", Form1.Label5.Text)
               End Sub)
        Assert.Equal({"500 Rent May"}, listed)
        Assert.Equal({"Duplicates not allowed", "amount should be numeric with no decimals",
                      "amount should be numeric with no decimals", "amount should be numeric with no decimals", "Delete Checked Data records? Please Confirm."}, ui.Messages)
        Assert.Equal({"Rent May___500.xml"}, Directory.GetFiles(Path.Combine(UI.Month, "spending")).Select(AddressOf Path.GetFileName))
    End Sub
End Class

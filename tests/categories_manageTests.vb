''' <summary>
''' Opens categories_manage from Form1's Button5 and enters a description with spending, saving or
''' both ticked in its CheckedListBox. Valid entries are expected as zero-amount files in the
''' month's folder of their kind, and invalid ones as messages with no files.
''' </summary>
Public Class categories_manageTests
    Private Shared Sub enter(ByVal f As categories_manage, ByVal description As String, ByVal spending As Boolean, ByVal saving As Boolean)
        f.TextBox1.Text = description
        ' Both items are set on each call, item 0 spending and item 1 saving, so every entry
        ' states both ticks.
        f.CheckedListBox1.SetItemChecked(0, spending)
        f.CheckedListBox1.SetItemChecked(1, saving)
        f.Button1.PerformClick()
    End Sub

    <Fact>
    Public Sub A_spending_and_a_saving_category_are_created_in_their_folders()
        Dim ui As New UI(True)
        ui.Answer(Of categories_manage)(Sub(f) enter(f, "Dog food", True, False)) _
          .Answer(Of categories_manage)(Sub(f) enter(f, "Boat/Trip", False, True))
        ui.Run(Sub()
                   Form1.Show()
                   ' Each click shows the dialog once; after it closes, Form1_Load reloads the
                   ' figures.
                   Form1.Button5.PerformClick()
                   Form1.Button5.PerformClick()
               End Sub)
        Assert.True(File.Exists(Path.Combine(UI.Month, "spending", "Dog food___0.xml")))
        ' The slash in Boat/Trip becomes a space, and a new category starts at amount 0.
        Assert.True(File.Exists(Path.Combine(UI.Month, "saving", "Boat Trip___0.xml")))
    End Sub

    <Fact>
    Public Sub An_empty_description_or_not_one_kind_checked_creates_nothing()
        Dim ui As New UI(True)
        ui.Answer(Of categories_manage)(Sub(f) enter(f, "", True, False)) _
          .Message(DialogResult.OK) _
          .Answer(Of categories_manage)(Sub(f) enter(f, "Boat", False, False)) _
          .Message(DialogResult.OK) _
          .Answer(Of categories_manage)(Sub(f) enter(f, "Boat", True, True)) _
          .Message(DialogResult.OK) _
          .Answer(Of categories_manage)(Sub(f) f.Close())
        ui.Run(Sub()
                   Form1.Show()
                   Form1.Button5.PerformClick()
               End Sub)
        Assert.Equal({"Please enter a category description", "Please check either Spending or Saving", "Please check either Spending or Saving"}, ui.Messages)
        Assert.Empty(Directory.GetFiles(Path.Combine(UI.Month, "spending")))
        Assert.Empty(Directory.GetFiles(Path.Combine(UI.Month, "saving")))
    End Sub
End Class

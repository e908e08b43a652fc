''' <summary>
''' Runs the new-month flow that Form1_Load starts for a missing month and gives new_month1 an
''' income. An accepted income is expected as an Income file named with its amount and in Form1's
''' income label, and refused ones as messages.
''' </summary>
Public Class new_month1Tests

    <Fact>
    Public Sub Income_is_written_in_a_file_name_and_shown_in_the_main_window()
        Dim ui As New UI()
        ui.Answer(Of new_month2)(Sub(f) f.Button1.PerformClick()) _
          .Message(DialogResult.OK) _
          .Answer(Of new_month1)(Sub(f)
                                     f.TextBox3.Text = "3000"
                                     f.Button1.PerformClick()
                                 End Sub) _
          .Answer(Of allocate)(Sub(f) f.Button3.PerformClick())
        ui.Run(Sub()
                   Form1.Show()
                   Assert.Equal("3000", Form1.Label3.Text)
                   ' data1_dir_income ends with a separator, so plain concatenation builds the
                   ' path.
                   Assert.True(File.Exists(Form1.data1_dir_income & "Income___3000.xml"))
               End Sub)
    End Sub

    <Fact>
    Public Sub Empty_or_non_numeric_income_is_refused()
        Dim ui As New UI()
        ui.Answer(Of new_month2)(Sub(f) f.Button1.PerformClick()) _
          .Message(DialogResult.OK) _
          .Answer(Of new_month1)(Sub(f) f.Button1.PerformClick()) _
          .Message(DialogResult.OK) _
          .Answer(Of new_month1)(Sub(f)
                                     f.TextBox3.Text = "lots"
                                     f.Button1.PerformClick()
                                 End Sub) _
          .Message(DialogResult.OK) _
          .Answer(Of new_month1)(Sub(f) f.Button2.PerformClick())
        ui.Run(Sub()
                   Form1.Show()
                   Assert.Empty(Directory.GetFiles(Form1.data1_dir_income))
               End Sub)
        ' Skip(1) passes over new_month2's missing-previous-month message.
        Assert.Equal({"Please enter an Approximate take-home income to continue or click Cancel",
                      "Income dollar amount should be numeric with no decimals"}, ui.Messages.Skip(1))
    End Sub
End Class

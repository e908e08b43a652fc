''' <summary>
''' Follows allocate through a new month: once new_month1 accepts 3000 as income, allocate comes up,
''' and each of its budget buttons opens Data1 on spending or saving. The figures are read before
''' each Data1 and after it closes.
''' </summary>
Public Class allocateTests

    ''' <summary>
    ''' Income, spending, saving and remainder, joined by spaces.
    ''' </summary>
    Private Shared Function figures(ByVal f As allocate) As String
        Return String.Join(" ", f.Label3.Text, f.Label5.Text, f.Label7.Text, f.Label9.Text)
    End Function

    <Fact>
    Public Sub Figures_follow_the_budgets_changed_in_Data1()
        Dim ui As New UI()
        Dim shown As New List(Of String)
        ' UI() leaves this month missing, so Form1.Show starts the new-month flow.
        ui.Answer(Of new_month2)(Sub(f) f.Button1.PerformClick()) _
          .Message(DialogResult.OK) _
          .Answer(Of new_month1)(Sub(f)
                                     f.TextBox3.Text = "3000"
                                     f.Button1.PerformClick()
                                 End Sub) _
          .Answer(Of allocate)(Sub(f)
                                   shown.Add(figures(f))
                                   f.Button1.PerformClick()
                               End Sub) _
          .Answer(Of Data1)(Sub(f)
                                Data1Tests.add(f, "1000", "Rent")
                                f.Close()
                            End Sub) _
          .Answer(Of allocate)(Sub(f)
                                   shown.Add(figures(f))
                                   f.Button2.PerformClick()
                               End Sub) _
          .Answer(Of Data1)(Sub(f)
                                ' The saving Data1's title is checked between the figures.
                                shown.Add(f.Text)
                                Data1Tests.add(f, "200", "Travel")
                                f.Close()
                            End Sub) _
          .Answer(Of allocate)(Sub(f)
                                   shown.Add(figures(f))
                                   f.Button3.PerformClick()
                               End Sub)
        ui.Run(Sub() Form1.Show())
        ' 3000 less Rent's 1000 gives 2000, then less Travel's 200 gives 1800.
        Assert.Equal({"3000 0 0 3000", "3000 1000 0 2000", Date.Today.Month & "/" & Date.Today.Year & " saving", "3000 1000 200 1800"}, shown)
    End Sub
End Class

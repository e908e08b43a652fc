<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class Form1Tests

    <Fact>
    Public Sub New_month_without_previous_month_gets_the_default_categories()
        ' UI() leaves this month's folder missing, so Form1_Load creates it and opens new_month2
        ' and then new_month1.
        Dim ui As New UI()
        ' The message follows new_month2's Button1, and new_month1's Button2 is pressed with no
        ' income, so the income folder stays empty.
        ui.Answer(Of new_month2)(Sub(f) f.Button1.PerformClick()) _
          .Message(DialogResult.OK) _
          .Answer(Of new_month1)(Sub(f) f.Button2.PerformClick())
        ui.Run(Sub() Form1.Show())
        Assert.Equal({"Previous month doesn't exist, Copying default Categories"}, ui.Messages)
        Assert.Equal(15, Directory.GetFiles(Path.Combine(UI.Month, "spending")).Length)
        Assert.Equal(9, Directory.GetFiles(Path.Combine(UI.Month, "saving")).Length)
        Assert.Empty(Directory.GetFiles(Path.Combine(UI.Month, "income")))
        Assert.True(Directory.Exists(Path.Combine(UI.Base, "saving_acc")))
    End Sub

    <Fact>
    Public Sub January_copies_December_and_adds_its_saving_budgets_to_the_totals()
        ' UI(True) creates this month's folders, so Form1.Show opens no new-month dialog for it.
        Dim ui As New UI(True)
        ' Month folders join year and month unpadded: December 2024 is 202412, January 2025 is
        ' 20251.
        Dim december As String = Path.Combine(UI.Base, "202412")
        For Each folder In {"income", "spending", "saving"}
            Directory.CreateDirectory(Path.Combine(december, folder))
        Next
        Directory.CreateDirectory(Path.Combine(UI.Base, "saving_acc"))
        File.Create(Path.Combine(december, "spending", "Rent___900.xml")).Close()
        File.Create(Path.Combine(december, "saving", "Travel Savings___50.xml")).Close()
        File.Create(Path.Combine(december, "saving", "Car___30.xml")).Close()
        File.Create(Path.Combine(UI.Base, "saving_acc", "Travel Savings___200.xml")).Close()
        ui.Answer(Of new_month2)(Sub(f) f.Button1.PerformClick()) _
          .Answer(Of new_month1)(Sub(f) f.Button2.PerformClick())
        ui.Run(Sub()
                   Form1.Show()
                   ' Setting the date raises ValueChanged, which reruns Form1_Load for January,
                   ' whose missing folder brings up the two queued steps.
                   Form1.DateTimePicker1.Value = New Date(2025, 1, 15)
                   ' Saving is 50+30=80, income is empty so 0-900-80=-980, and Travel Savings goes
                   ' from 200 to 250 while Car 30 is added, giving 280.
                   Assert.Equal({"900", "80", "-980", "280"}, {Form1.Label5.Text, Form1.Label7.Text, Form1.Label9.Text, Form1.Label11.Text})
               End Sub)
        Assert.True(File.Exists(Path.Combine(UI.Base, "20251", "spending", "Rent___900.xml")))
        Assert.Equal({"Car___30.xml", "Travel Savings___50.xml"}, Directory.GetFiles(Path.Combine(UI.Base, "20251", "saving")).Select(AddressOf Path.GetFileName).OrderBy(Function(n) n))
        Assert.Equal({"Car___30.xml", "Travel Savings___250.xml"}, Directory.GetFiles(Path.Combine(UI.Base, "saving_acc")).Select(AddressOf Path.GetFileName).OrderBy(Function(n) n))
    End Sub
End Class

''' <summary>
''' Shares the month's take-home income (Form1.total_income) between the spending and saving
''' categories, whose budgets are edited in Data1.
''' </summary>
Public Class allocate

    ''' <summary>
    ''' Opening the form shows the figures at once, from the same refresh that the two budget
    ''' buttons run.
    ''' </summary>
    Private Sub allocate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        allocate_refresh()
    End Sub

    ''' <summary>
    ''' Re-reads the spending and saving folders on each call, but income is Form1.total_income as
    ''' Form1_Load last set it; with income 3000, spending 1000 and saving 200 the remainder label
    ''' reads 1800.
    ''' </summary>
    Private Sub allocate_refresh()
        Dim spending As Integer = Form1.sum_amounts(Form1.data1_dir_spending)
        Dim saving As Integer = Form1.sum_amounts(Form1.data1_dir_saving)
        Label1.Text = "Budget for month: " & Form1.sel_month & "/" & Form1.sel_year
        Label3.Text = Form1.total_income
        Label5.Text = spending
        Label7.Text = saving
        Label9.Text = Form1.total_income - spending - saving
    End Sub

    ''' <summary>
    ''' Form1.edit_spending shows Data1 with ShowDialog, so the refresh runs only after Data1 closes
    ''' and sees its edits.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Form1.edit_spending()
        allocate_refresh()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Form1.edit_saving()
        allocate_refresh()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
    End Sub
End Class

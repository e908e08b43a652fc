Imports System.IO

''' <summary>
''' The main window: the chosen month's figures, each summed from the amounts in the names of the
''' "description___amount.xml" files of one folder, and the buttons that open Data1 on them.
''' </summary>
Public Class Form1
    Public password As String = ""
    Public continue_status As Boolean
    Public dir_current, dir_current_short As String
    Public data1_dir_base, data1_dir_income, data1_dir_spending, data1_dir_saving, data1_dir_saving_acc As String
    Public total_income As Integer
    Public new_month As Boolean
    Public sel_month, sel_year As Integer

    ''' <summary>
    ''' Sets the folders of the chosen month, creates the month with the new-month flow when its
    ''' folder is missing, and shows its figures. Data1 calls it when it closes.
    ''' </summary>
    Public Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim sep As String = Path.DirectorySeparatorChar
        Dim dir_month As String
        Dim spending, saving As Integer
        sel_month = DateTimePicker1.Value.Month
        sel_year = DateTimePicker1.Value.Year
        data1_dir_base = My.Computer.FileSystem.SpecialDirectories.MyDocuments & sep & "Save2Spend by EvraNo LLC" & sep
        dir_month = data1_dir_base & sel_year & sel_month & sep
        data1_dir_income = dir_month & "income" & sep
        data1_dir_spending = dir_month & "spending" & sep
        data1_dir_saving = dir_month & "saving" & sep
        data1_dir_saving_acc = data1_dir_base & "saving_acc" & sep
        Directory.CreateDirectory(data1_dir_saving_acc)
        If Not Directory.Exists(dir_month) Then
            Directory.CreateDirectory(data1_dir_income)
            Directory.CreateDirectory(data1_dir_spending)
            Directory.CreateDirectory(data1_dir_saving)
            new_month2.ShowDialog()
            new_month1.ShowDialog()
        End If
        total_income = sum_amounts(data1_dir_income)
        Label3.Text = total_income
        spending = sum_amounts(data1_dir_spending)
        saving = sum_amounts(data1_dir_saving)
        Label5.Text = spending
        Label7.Text = saving
        Label9.Text = total_income - spending - saving
        Label11.Text = sum_amounts(data1_dir_saving_acc)
    End Sub

    ''' <summary>
    ''' Adds up the amounts of the "description___amount.xml" files in a folder.
    ''' </summary>
    Public Function sum_amounts(ByVal dir As String) As Integer
        Dim sum As Integer
        For Each inf In New DirectoryInfo(dir).GetFiles("*.xml")
            sum += CInt(Path.GetFileNameWithoutExtension(inf.Name).Substring(inf.Name.IndexOf("___") + 3))
        Next
        Return sum
    End Function

    ''' <summary>
    ''' Opens Data1 on a folder, with its title, heading and instructions.
    ''' </summary>
    Private Sub open_data1(ByVal dir As String, ByVal title As String, ByVal heading As String, ByVal instructions As String)
        dir_current = dir
        dir_current_short = title
        Data1.Label1.Text = heading
        Data1.Label2.Text = instructions
        Data1.ShowDialog()
    End Sub

    Private Sub DateTimePicker1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateTimePicker1.ValueChanged
        Form1_Load(sender, e)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        open_data1(data1_dir_income, sel_month & "/" & sel_year & " income", "Income for " & sel_month & "/" & sel_year, _
                   "Enter each take-home income of the month with its amount.")
    End Sub

    Public Sub edit_spending() Handles Button2.Click
        open_data1(data1_dir_spending, sel_month & "/" & sel_year & " spending", "Spending budget for " & sel_month & "/" & sel_year, _
                   "Enter each spending category with the amount budgeted for it this month.")
    End Sub

    Public Sub edit_saving() Handles Button3.Click
        open_data1(data1_dir_saving, sel_month & "/" & sel_year & " saving", "Saving budget for " & sel_month & "/" & sel_year, _
                   "Enter each saving category with the amount to put aside for it this month.")
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        open_data1(data1_dir_saving_acc, "savings so far", "Savings so far", _
                   "Each saving category with the total saved in it so far.")
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        categories_manage.ShowDialog()
        Form1_Load(sender, e)
    End Sub

    ''' <summary>
    ''' Keeps the password entered in password_entry, unless the user cancelled; an empty one
    ''' removes the protection.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        continue_status = True
        password_entry.ShowDialog()
        If continue_status Then
            My.Settings.password = password
            My.Settings.Save()
        End If
    End Sub
End Class

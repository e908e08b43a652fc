Imports System.IO

Public Class new_month1
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim income_file As String
        Dim writethis As StreamWriter
        Dim overwrite_allow As Boolean
        Dim amount As Integer
        Dim earlier As String()

        If TextBox3.Text > "" Then
            ' Any non-empty entry, even only spaces, goes on to parsing; an empty box falls
            ' through to the prompt at the end of the sub.
            If Not Integer.TryParse(TextBox3.Text, Globalization.NumberStyles.Any, Nothing, amount) Then
                MsgBox("Income dollar amount should be numeric with no decimals")
                Exit Sub
            End If

            ' The amount lives only in the file name, and the file stays empty. Only a whole
            ' amount in the Integer range is taken.
            income_file = Form1.data1_dir_income & "Income___" & amount & ".xml"

            ' The amount is part of the name, so an earlier income is found by its description.
            earlier = Directory.GetFiles(Form1.data1_dir_income, "Income___*.xml")
            ' Any earlier income file, whatever its amount, triggers the prompt. With none found,
            ' the write goes ahead without asking.
            If earlier.Length > 0 Then
                If MsgBox("Income already exists, Overwrite?", MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then
                    overwrite_allow = True
                Else
                    overwrite_allow = False
                End If
            Else
                overwrite_allow = True
            End If

            ' On Cancel nothing is deleted or written and this form stays open for another try.
            If overwrite_allow = True Then
                If IsNumeric(TextBox3.Text) Then

                    ' The parsed value is stored on Form1 before the allocate dialog opens, so it
                    ' is already set while that dialog runs.
                    Form1.total_income = amount

                    ' The earlier income is replaced, not kept beside the new one.
                    For Each old In earlier
                        File.Delete(old)
                    Next

                    ' Opening and closing the writer only creates an empty file. For an entry of
                    ' 2500, the file is named Income___2500.xml in the income folder.
                    writethis = New StreamWriter(income_file)
                    writethis.Close()

                    ' Defaults are seeded only when the spending folder holds no files at all, so
                    ' once any spending category exists the defaults are not added again.
                    If Directory.GetFiles(Form1.data1_dir_spending).Length = 0 Then
                        'create the default descriptions for each categories if they don't exist.
                        create_default_desc()
                    End If

                    ' The flag is set before allocate opens modally, and this form closes only
                    ' after that dialog returns.
                    Form1.new_month = True
                    allocate.ShowDialog()
                    Me.Close()
                Else
                    MsgBox("Income dollar amount should be numeric with no decimals")
                End If
            End If
        Else
            MsgBox("Please enter an Approximate take-home income to continue or click Cancel")
        End If
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        Me.Close()
    End Sub

    Private Sub new_month1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Month and year come from Form1's current selection, shown as month/year.
        Label1.Text = "Budget for month: " & Form1.sel_month & "/" & Form1.sel_year
        ' Pressing Enter in the text box runs Button1_Click.
        Me.AcceptButton = Button1
        TextBox3.Focus()
    End Sub

    Private Function amt(ByVal str) As Integer
        ' Takes the text between the first "___" and the next ".xml" after it. For example,
        ' "Groceries___250.xml" yields "250", which the Integer return type converts to 250. A
        ' name with no ".xml" after the marker makes Substring throw.
        Return str.Substring(str.IndexOf("___") + 3).Substring(0, str.Substring(str.IndexOf("___") + 3).IndexOf(".xml"))
    End Function

    Private Function desc(ByVal str) As String
        ' Returns everything before the first "___", so a full path keeps its folder part. A name
        ' without the marker gives IndexOf -1, and Substring then throws.
        Return str.Substring(0, str.IndexOf("___"))
    End Function

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Leaving without an income still seeds the default categories when the spending folder is
        ' empty. Either button therefore leaves the category folders filled.
        If Directory.GetFiles(Form1.data1_dir_spending).Length = 0 Then
            'create the default descriptions for each categories if they don't exist.
            create_default_desc()
        End If
        Me.Close()
    End Sub

    ''' <summary>
    ''' Each category is an empty file named Description___0.xml, the same pattern as the income
    ''' file, with the amount starting at 0. StreamWriter truncates any file of the same name that
    ''' already exists.
    ''' </summary>
    Private Sub create_default_desc()
        Dim writethis As StreamWriter
        'spending categories
        writethis = New StreamWriter(Form1.data1_dir_spending & "Mortgage_Rent___" & "0" & ".xml")
        writethis.Close()
        writethis = New StreamWriter(Form1.data1_dir_spending & "Car Payments___" & "0" & ".xml")
        writethis.Close()
        writethis = New StreamWriter(Form1.data1_dir_spending & "Loan Payments___" & "0" & ".xml")
        writethis.Close()
        writethis = New StreamWriter(Form1.data1_dir_spending & "Groceries___" & "0" & ".xml")
        writethis.Close()
        writethis = New StreamWriter(Form1.data1_dir_spending & "Electric Bill___" & "0" & ".xml")
        writethis.Close()
        writethis = New StreamWriter(Form1.data1_dir_spending & "Gas Bill___" & "0" & ".xml")
        writethis.Close()
        writethis = New StreamWriter(Form1.data1_dir_spending & "Water Bill___" & "0" & ".xml")
        writethis.Close()
        writethis = New StreamWriter(Form1.data1_dir_spending & "Phone Bill___" & "0" & ".xml")
        writethis.Close()
        writethis = New StreamWriter(Form1.data1_dir_spending & "Eat Out___" & "0" & ".xml")
        writethis.Close()
        writethis = New StreamWriter(Form1.data1_dir_spending & "Entertainment___" & "0" & ".xml")
        writethis.Close()
        writethis = New StreamWriter(Form1.data1_dir_spending & "Shopping - Clothes___" & "0" & ".xml")
        writethis.Close()
        writethis = New StreamWriter(Form1.data1_dir_spending & "Shopping - Misc___" & "0" & ".xml")
        writethis.Close()
        writethis = New StreamWriter(Form1.data1_dir_spending & "Other___" & "0" & ".xml")
        writethis.Close()
        writethis = New StreamWriter(Form1.data1_dir_spending & "Cable___" & "0" & ".xml")
        writethis.Close()
        writethis = New StreamWriter(Form1.data1_dir_spending & "Insurance___" & "0" & ".xml")
        writethis.Close()
        'saving categories
        writethis = New StreamWriter(Form1.data1_dir_saving & "Savings for Emergencies___" & "0" & ".xml")
        writethis.Close()
        writethis = New StreamWriter(Form1.data1_dir_saving & "Travel Savings___" & "0" & ".xml")
        writethis.Close()
        writethis = New StreamWriter(Form1.data1_dir_saving & "Saving to buy a car___" & "0" & ".xml")
        writethis.Close()
        writethis = New StreamWriter(Form1.data1_dir_saving & "Saving for a home downpayment___" & "0" & ".xml")
        writethis.Close()
        writethis = New StreamWriter(Form1.data1_dir_saving & "Saving for Education___" & "0" & ".xml")
        writethis.Close()
        writethis = New StreamWriter(Form1.data1_dir_saving & "Saving for a special item___" & "0" & ".xml")
        writethis.Close()
        writethis = New StreamWriter(Form1.data1_dir_saving & "Saving for Holiday spending___" & "0" & ".xml")
        writethis.Close()
        writethis = New StreamWriter(Form1.data1_dir_saving & "Saving for future___" & "0" & ".xml")
        writethis.Close()
        writethis = New StreamWriter(Form1.data1_dir_saving & "Other Savings___" & "0" & ".xml")
        writethis.Close()

    End Sub
End Class

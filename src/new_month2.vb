' Sets up the category files for the month selected on Form1 when Button1 is pressed with
' CheckBox1 ticked. Each category is an empty .xml file whose name holds both its description and
' its amount, as description___amount.xml. The helpers amt and desc pull those two parts back out
' of a name. If the previous month's folder exists, its spending and saving files are copied, and
' each copied saving amount is added onto a running-total file in the saving-accumulation folder.
' Otherwise a fixed default set of categories is created at zero, and the form closes on every
' path.
Option Explicit On
Imports System.IO

Public Class new_month2

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim fname As String
        Dim prev_spending_dir As DirectoryInfo
        Dim saving_file As FileInfo
        Dim spending_file As FileInfo
        Dim prev_saving_dir As DirectoryInfo
        Dim prev_saving_files As FileInfo()

        Dim prev_spending_files As FileInfo()
        Dim prev_month As String
        Dim overwrite_allow As Boolean

        ' Builds the previous month's folder name by joining strings: sel_year 2024 with sel_month
        ' 1 gives "202312", while sel_month 7 gives "20246" because the month is not zero-padded.
        If Form1.sel_month = 1 Then
            prev_month = (Form1.sel_year - 1) & "12"
        Else
            prev_month = Form1.sel_year & (Form1.sel_month - 1)
        End If
        ' With the box unticked nothing is written, and the click only closes the form.
        If CheckBox1.Checked = True Then

            ''If categories already exist
            If Directory.GetFiles(Form1.data1_dir_spending).Length > 0 Or Directory.GetFiles(Form1.data1_dir_saving).Length > 0 Then
                ' Answering Yes empties only the spending folder; existing saving files stay and
                ' are replaced only where a copied file has the same name. Answering No leaves
                ' everything untouched.
                If MsgBox("Categories already exist, Overwrite with last months descriptions and budget numbers?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    overwrite_allow = True
                    For Each fname In Directory.GetFiles(Form1.data1_dir_spending)
                        File.Delete(fname)
                    Next
                Else
                    overwrite_allow = False
                End If
            Else
                ' Both folders are empty, so nothing can be lost, and copying or defaults go ahead
                ' without asking.
                overwrite_allow = True
            End If

            If overwrite_allow Then
                ' Only the month folder itself is checked; its spending and saving subfolders must
                ' also exist, since DirectoryInfo.GetFiles throws DirectoryNotFoundException for a
                ' missing folder.
                If Directory.Exists(Form1.data1_dir_base & prev_month) Then
                    prev_spending_dir = New DirectoryInfo(Form1.data1_dir_base & prev_month & "\spending\")
                    prev_spending_files = prev_spending_dir.GetFiles("*.xml")
                    For Each spending_file In prev_spending_files
                        ' The True argument lets the copy replace a same-named file already in the
                        ' current month.
                        File.Copy(Form1.data1_dir_base & prev_month & "\spending\" & spending_file.Name, Form1.data1_dir_spending & spending_file.Name, True)
                    Next
                    prev_saving_dir = New DirectoryInfo(Form1.data1_dir_base & prev_month & "\saving\")
                    prev_saving_files = prev_saving_dir.GetFiles("*.xml")
                    For Each saving_file In prev_saving_files
                        File.Copy(Form1.data1_dir_base & prev_month & "\saving\" & saving_file.Name, Form1.data1_dir_saving & saving_file.Name, True)

                        Dim amount As Integer
                        Dim saved_amount As Integer

                        ' Parses the amount from the copied file's name, for example 100 from
                        ' "Travel Savings___100.xml".
                        amount = amt(saving_file.Name)

                        Dim saved_acc_dir As New DirectoryInfo(Form1.data1_dir_saving_acc)
                        ' Looks for the running-total file with the same description; the pattern
                        ' matches any amount after the separator, and only the first match is
                        ' used.
                        Dim saved_acc_file = saved_acc_dir.GetFiles(desc(saving_file.Name) & "___*.xml")
                        ' The total is stored in the file name, so the old total file is deleted
                        ' and recreated with the new sum. Example: a previous-month "Travel
                        ' Savings___100.xml" and a total "Travel Savings___400.xml" leave "Travel
                        ' Savings___500.xml".
                        If saved_acc_file.Count > 0 Then
                            saved_amount = amt(saved_acc_file(0).Name)
                            File.Delete(Form1.data1_dir_saving_acc & saved_acc_file(0).Name)
                            ' The + binds tighter than &, so the two amounts are added as numbers
                            ' before being joined into the name, rather than joined as text.
                            Dim myFile10 As System.IO.StreamWriter = System.IO.File.CreateText(Form1.data1_dir_saving_acc & desc(saving_file.Name) & "___" & amount + saved_amount & ".xml")
                            myFile10.Close()
                        Else
                            ' No total exists yet, so this saved amount starts it.
                            Dim myFile10 As System.IO.StreamWriter = System.IO.File.CreateText(Form1.data1_dir_saving_acc & desc(saving_file.Name) & "___" & amount & ".xml")
                            myFile10.Close()
                        End If

                    Next

                Else
                    ' Without a previous month, a fixed set of spending categories is created,
                    ' each an empty file with amount 0 in its name.
                    MsgBox("Previous month doesn't exist, Copying default Categories")
                    Dim myFile10 As System.IO.StreamWriter = System.IO.File.CreateText(Form1.data1_dir_spending & "Mortgage_Rent___0.xml")
                    myFile10.Close()
                    Dim myFile20 As System.IO.StreamWriter = System.IO.File.CreateText(Form1.data1_dir_spending & "Car Payments___0.xml")
                    myFile20.Close()
                    Dim myFile30 As System.IO.StreamWriter = System.IO.File.CreateText(Form1.data1_dir_spending & "Loan Payments___0.xml")
                    myFile30.Close()
                    Dim myFile40 As System.IO.StreamWriter = System.IO.File.CreateText(Form1.data1_dir_spending & "Groceries___0.xml")
                    myFile40.Close()
                    Dim myFile50 As System.IO.StreamWriter = System.IO.File.CreateText(Form1.data1_dir_spending & "Electric Bill___0.xml")
                    myFile50.Close()
                    Dim myFile60 As System.IO.StreamWriter = System.IO.File.CreateText(Form1.data1_dir_spending & "Gas Bill___0.xml")
                    myFile60.Close()
                    Dim myFile70 As System.IO.StreamWriter = System.IO.File.CreateText(Form1.data1_dir_spending & "Water Bill___0.xml")
                    myFile70.Close()
                    Dim myFile80 As System.IO.StreamWriter = System.IO.File.CreateText(Form1.data1_dir_spending & "Phone Bill___0.xml")
                    myFile80.Close()
                    Dim myFile90 As System.IO.StreamWriter = System.IO.File.CreateText(Form1.data1_dir_spending & "Eat Out___0.xml")
                    myFile90.Close()
                    Dim myFile100 As System.IO.StreamWriter = System.IO.File.CreateText(Form1.data1_dir_spending & "Entertainment___0.xml")
                    myFile100.Close()
                    Dim myFile110 As System.IO.StreamWriter = System.IO.File.CreateText(Form1.data1_dir_spending & "Shopping - Clothes___0.xml")
                    myFile110.Close()
                    Dim myFile120 As System.IO.StreamWriter = System.IO.File.CreateText(Form1.data1_dir_spending & "Shopping - Misc___0.xml")
                    myFile120.Close()
                    Dim myFile130 As System.IO.StreamWriter = System.IO.File.CreateText(Form1.data1_dir_spending & "Other___0.xml")
                    myFile130.Close()
                    Dim myFile131 As System.IO.StreamWriter = System.IO.File.CreateText(Form1.data1_dir_spending & "Cable___0.xml")
                    myFile131.Close()
                    Dim myFile132 As System.IO.StreamWriter = System.IO.File.CreateText(Form1.data1_dir_spending & "Insurance___0.xml")
                    myFile132.Close()

                    ' Default saving categories, likewise empty files starting at 0; no
                    ' running-total files are touched in this branch.
                    Dim myFile140 As System.IO.StreamWriter = System.IO.File.CreateText(Form1.data1_dir_saving & "Savings for Emergencies___0.xml")
                    myFile140.Close()
                    Dim myFile150 As System.IO.StreamWriter = System.IO.File.CreateText(Form1.data1_dir_saving & "Travel Savings___0.xml")
                    myFile150.Close()
                    Dim myFile160 As System.IO.StreamWriter = System.IO.File.CreateText(Form1.data1_dir_saving & "Saving to buy a car___0.xml")
                    myFile160.Close()
                    Dim myFile170 As System.IO.StreamWriter = System.IO.File.CreateText(Form1.data1_dir_saving & "Saving for a home downpayment___0.xml")
                    myFile170.Close()
                    Dim myFile180 As System.IO.StreamWriter = System.IO.File.CreateText(Form1.data1_dir_saving & "Saving for Education___0.xml")
                    myFile180.Close()
                    Dim myFile190 As System.IO.StreamWriter = System.IO.File.CreateText(Form1.data1_dir_saving & "Saving for a special item___0.xml")
                    myFile190.Close()
                    Dim myFile200 As System.IO.StreamWriter = System.IO.File.CreateText(Form1.data1_dir_saving & "Saving for Holiday spending___0.xml")
                    myFile200.Close()
                    Dim myFile210 As System.IO.StreamWriter = System.IO.File.CreateText(Form1.data1_dir_saving & "Saving for future___0.xml")
                    myFile210.Close()
                    Dim myFile220 As System.IO.StreamWriter = System.IO.File.CreateText(Form1.data1_dir_saving & "Other Savings___0.xml")
                    myFile220.Close()
                End If
            End If
        End If
        ' Runs on every path, including a declined overwrite.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Returns the number between "___" and ".xml": the start is just after the separator, and the
    ''' length is the position of ".xml" in the rest of the name. For "Groceries___250.xml" the
    ''' start is 12, the rest is "250.xml" and the length is 3, giving 250. A name without a number
    ''' there makes CInt throw.
    ''' </summary>
    Private Function amt(ByVal str) As Integer
        amt = CInt(str.Substring(str.IndexOf("___") + 3, str.Substring(str.IndexOf("___") + 3).IndexOf(".xml")))
    End Function
    ''' <summary>
    ''' Returns everything before the first "___", such as "Groceries" from "Groceries___250.xml";
    ''' if the separator is missing, IndexOf gives -1 and Substring throws.
    ''' </summary>
    Private Function desc(ByVal str) As String
        desc = str.Substring(0, str.IndexOf("___"))
    End Function

    ''' <summary>
    ''' Closes without creating or copying any files.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Me.Close()
    End Sub

    Private Sub new_month2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Makes Enter trigger Button1.
        Me.AcceptButton = Button1
    End Sub
End Class

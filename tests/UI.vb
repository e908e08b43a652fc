Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading

''' <summary>
''' Drives the program's forms as a user does. The test's body runs on a thread of its own, where
''' the program's default form instances are new, and a timer answers each dialog that comes up
''' with the next queued step. A new UI starts from an empty data folder.
''' </summary>
Friend Class UI
    Public Shared ReadOnly Base As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "Save2Spend by EvraNo LLC")
    Public Shared ReadOnly Month As String = Path.Combine(Base, Date.Today.Year & Date.Today.Month)
    Public ReadOnly Messages As New List(Of String)
    Private ReadOnly steps As New Queue(Of Func(Of Form, Boolean))
    Private unanswered As String

    ''' <summary>Empties the data folder; with_month creates this month's folders.</summary>
    Public Sub New(Optional ByVal with_month As Boolean = False)
        If Directory.Exists(Base) Then Directory.Delete(Base, True)
        Directory.CreateDirectory(Base)
        For Each folder In {"income", "spending", "saving"}
            If with_month Then Directory.CreateDirectory(Path.Combine(Month, folder))
        Next
    End Sub

    ''' <summary>
    ''' Queues a step: when the top form is a T, act on it. The act is posted to the form's queue,
    ''' since a dialog that it opened inside the timer's tick would get no ticks.
    ''' </summary>
    Public Function Answer(Of T As Form)(ByVal act As Action(Of T)) As UI
        steps.Enqueue(Function(f)
                          If Not TypeOf f Is T Then Return False
                          f.BeginInvoke(act, f)
                          Return True
                      End Function)
        Return Me
    End Function

    ''' <summary>Queues the answer to a message box, whose text goes to Messages.</summary>
    Public Function Message(ByVal result As DialogResult) As UI
        steps.Enqueue(Function(f)
                          Dim text = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                          If text Is Nothing Then Return False
                          Messages.Add(text.GetValue(f))
                          f.DialogResult = result
                          Return True
                      End Function)
        Return Me
    End Function

    ''' <summary>Clicks a link label's link, as the mouse does.</summary>
    Public Shared Sub Click(ByVal link As LinkLabel)
        GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance) _
            .Invoke(link, {New LinkLabelLinkClickedEventArgs(link.Links(0))})
    End Sub

    ''' <summary>
    ''' Runs body while the queued steps answer the dialogs, then closes the forms. A form that no
    ''' step answers is closed after ten seconds, which fails the test, as a step left over does.
    ''' </summary>
    Public Sub Run(ByVal body As Action)
        Dim failure As ExceptionDispatchInfo = Nothing
        Dim thread As New Thread(
            Sub()
                Dim timer As New System.Windows.Forms.Timer With {.Interval = 50}
                Dim idle As Integer
                AddHandler timer.Tick,
                    Sub()
                        Dim top = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Visible)
                        If top Is Nothing Then Return
                        If steps.Count > 0 AndAlso steps.Peek()(top) Then
                            steps.Dequeue()
                            idle = 0
                        Else
                            idle += 1
                            If idle > 200 Then
                                unanswered = top.Name
                                top.Close()
                            End If
                        End If
                    End Sub
                timer.Start()
                Try
                    body()
                Catch ex As Exception
                    failure = ExceptionDispatchInfo.Capture(ex)
                End Try
                timer.Dispose()
                For Each f In Application.OpenForms.Cast(Of Form)().ToList()
                    f.Dispose()
                Next
            End Sub)
        thread.SetApartmentState(ApartmentState.STA)
        thread.Start()
        thread.Join()
        If failure IsNot Nothing Then failure.Throw()
        Assert.Null(unanswered)
        Assert.Empty(steps)
    End Sub
End Class

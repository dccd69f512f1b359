Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading
Imports System.Windows.Forms
Imports Sample
Imports Xunit

' One program at a time: each test starts its own.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Starts the program through its own Main on a UI thread and runs steps on that thread,
''' answering each message box or dialog that a step opens; closes the program when disposed.</summary>
Public Class SampleProgram
    Implements IDisposable

    Private ReadOnly form As frmSDKSample
    Private ReadOnly ui As New Thread(AddressOf frmSDKSample.Main) With {.IsBackground = True}

    Public Sub New()
        ui.SetApartmentState(ApartmentState.STA)
        ui.Start()
        Dim deadline As DateTime = DateTime.Now.AddSeconds(30)
        Do While form Is Nothing
            If DateTime.Now > deadline Then Throw New TimeoutException("The form did not show.")
            Thread.Sleep(50)
            ' By index: the UI thread may add to OpenForms meanwhile, which would break an enumeration.
            form = Enumerable.Range(0, Application.OpenForms.Count).Select(Function(i) Application.OpenForms(i)).OfType(Of frmSDKSample)().FirstOrDefault(Function(f) f.Visible)
        Loop
    End Sub

    ''' <summary>Runs the step on the form's thread; each box or dialog that it opens is answered with
    ''' the button whose text is answer. Returns the messages of the boxes, in order.</summary>
    Public Function Run(ByVal stepOnForm As Action(Of frmSDKSample), Optional ByVal answer As String = "OK") As List(Of String)
        Dim messages As New List(Of String)
        Dim failure As Exception = Nothing
        form.Invoke(Sub()
                        Using watcher As New Windows.Forms.Timer With {.Interval = 200}
                            AddHandler watcher.Tick, Sub() AnswerBoxes(messages, answer)
                            watcher.Start()
                            Try
                                stepOnForm(form)
                            Catch ex As Exception
                                failure = ex
                            End Try
                        End Using
                    End Sub)
        If failure IsNot Nothing Then ExceptionDispatchInfo.Capture(failure).Throw()
        Return messages
    End Function

    Private Sub AnswerBoxes(ByVal messages As List(Of String), ByVal answer As String)
        For Each box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Visible AndAlso f IsNot form).ToList()
            ' A message box keeps its text in a string field of its own type (its other ones are
            ' Nothing for MsgBox); a dialog has none.
            For Each field As FieldInfo In box.GetType().GetFields(BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.DeclaredOnly)
                If field.FieldType Is GetType(String) AndAlso field.GetValue(box) IsNot Nothing Then messages.Add(CStr(field.GetValue(box)))
            Next
            Dim button As Button = FindButton(box, answer)
            If button Is Nothing Then box.Close() Else button.PerformClick()
        Next
    End Sub

    Private Shared Function FindButton(ByVal parent As Control, ByVal text As String) As Button
        For Each child As Control In parent.Controls
            If TypeOf child Is Button AndAlso child.Text = text Then Return DirectCast(child, Button)
            Dim inner As Button = FindButton(child, text)
            If inner IsNot Nothing Then Return inner
        Next
        Return Nothing
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Invoke(Sub() form.Close())
        ui.Join()
    End Sub
End Class

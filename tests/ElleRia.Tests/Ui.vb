''' <summary>
''' Answers the module's modal windows (dialogs, message boxes, input boxes) the way a user would, in the order
''' they are expected, from a timer that runs inside the modal message loop of the test's thread.
''' </summary>
Public Class Ui
    Implements IDisposable

    Private ReadOnly pending As New Queue(Of KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form)))
    Private WithEvents poll As New Timer With {.Interval = 40}
    Public ReadOnly Seen As New List(Of String)

    Public Sub New()
        poll.Start()
    End Sub

    ''' <summary>The next window of type T gets act.</summary>
    Public Function Expect(Of T As Form)(act As Action(Of T)) As Ui
        pending.Enqueue(New KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form))(Function(f) TypeOf f Is T, Sub(f) act(CType(f, T))))
        Return Me
    End Function

    ''' <summary>The next message box is answered with result.</summary>
    Public Function Answer(result As DialogResult) As Ui
        pending.Enqueue(New KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form))(
            Function(f) f.GetType().Name = "MessageBoxForm", Sub(f) f.DialogResult = result))
        Return Me
    End Function

    ''' <summary>The next input box gets text and OK.</summary>
    Public Function Type(text As String) As Ui
        pending.Enqueue(New KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form))(
            Function(f) f.GetType().Name.Contains("InputBox") OrElse f.GetType() Is GetType(Form),
            Sub(f)
                Descendants(f).OfType(Of TextBox)().First().Text = text
                f.DialogResult = DialogResult.OK
            End Sub))
        Return Me
    End Function

    Public ReadOnly Property Done As Boolean
        Get
            Return pending.Count = 0
        End Get
    End Property

    Private ReadOnly waiting As New Dictionary(Of Form, Date)

    ''' <summary>Answers the next expected window; one nobody expects is cancelled after 15 s, so the test fails, not hangs.</summary>
    Private Sub poll_Tick(sender As Object, e As EventArgs) Handles poll.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If Not (f.Visible AndAlso f.Modal) Then Continue For
            If pending.Count > 0 AndAlso pending.Peek().Key(f) Then
                Seen.Add(f.GetType().Name & ": " & f.Text)
                pending.Dequeue().Value.Invoke(f)
                Exit For
            End If
            If Not waiting.ContainsKey(f) Then waiting(f) = Now
            If Now - waiting(f) > TimeSpan.FromSeconds(15) Then
                Seen.Add("unexpected " & f.GetType().Name & ": " & f.Text)
                f.DialogResult = DialogResult.Cancel
            End If
        Next
    End Sub

    Public Shared Iterator Function Descendants(c As Control) As IEnumerable(Of Control)
        For Each child As Control In c.Controls
            Yield child
            For Each d In Descendants(child)
                Yield d
            Next
        Next
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        poll.Stop()
        poll.Dispose()
    End Sub
End Class

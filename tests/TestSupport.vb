Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Answers the message boxes the code under test opens, so that no test waits on a modal
''' dialog, and keeps their texts for the asserts.
''' </summary>
Public NotInheritable Class DialogWatcher
    Implements IDisposable

    Public ReadOnly Texts As New List(Of String)
    Private ReadOnly _answers As New Queue(Of DialogResult)
    Private ReadOnly _default As DialogResult
    Private ReadOnly _seen As New HashSet(Of Form)
    Private _stop As Boolean
    Private ReadOnly _thread As Thread

    Public Sub New(defaultAnswer As DialogResult, ParamArray answers() As DialogResult)
        _default = defaultAnswer
        For Each a In answers
            _answers.Enqueue(a)
        Next
        _thread = New Thread(AddressOf Watch) With {.IsBackground = True}
        _thread.Start()
    End Sub

    Private Sub Watch()
        Do Until _stop
            Dim forms As Form() = {}
            Try
                forms = Application.OpenForms.Cast(Of Form)().ToArray()
            Catch ex As InvalidOperationException
            End Try
            For Each f In forms
                If f.GetType().Name.Contains("MessageBox") AndAlso f.IsHandleCreated AndAlso f.Visible AndAlso Not _seen.Contains(f) Then
                    _seen.Add(f)
                    Dim answer As DialogResult
                    SyncLock _answers
                        answer = If(_answers.Count > 0, _answers.Dequeue(), _default)
                    End SyncLock
                    Dim target = f
                    f.BeginInvoke(New MethodInvoker(Sub()
                                                        SyncLock Texts
                                                            Texts.Add(MessageText(target))
                                                        End SyncLock
                                                        target.DialogResult = answer
                                                    End Sub))
                End If
            Next
            Thread.Sleep(50)
        Loop
    End Sub

    Private Shared Function MessageText(f As Form) As String
        Dim field = f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
        Return If(field Is Nothing, f.Text, CStr(field.GetValue(f)))
    End Function

    ''' <summary>All message texts seen so far, one per line.</summary>
    Public ReadOnly Property AllText As String
        Get
            SyncLock Texts
                Return String.Join(vbLf, Texts)
            End SyncLock
        End Get
    End Property

    Public Sub Dispose() Implements IDisposable.Dispose
        _stop = True
        _thread.Join()
    End Sub
End Class

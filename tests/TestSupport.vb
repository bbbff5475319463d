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

''' <summary>
''' The test database (the SQL Server stand-in the tests run against), for setting up rows and
''' reading back what the program wrote. Values go in as parameters @p0, @p1, ...
''' </summary>
Public Module Db
    Public ReadOnly Property ConnectionString As String
        Get
            Return Global.KommiCollo.My.MySettings.Default.ConfigConnectionString
        End Get
    End Property

    Private Function Command(con As SqlClient.SqlConnection, sql As String, values() As Object) As SqlClient.SqlCommand
        Dim com As New SqlClient.SqlCommand(sql, con)
        For i As Integer = 0 To values.Length - 1
            com.Parameters.AddWithValue("@p" & i.ToString, If(values(i), DBNull.Value))
        Next
        Return com
    End Function

    Public Function Scalar(sql As String, ParamArray values() As Object) As Object
        Using con As New SqlClient.SqlConnection(ConnectionString)
            con.Open()
            Return Command(con, sql, values).ExecuteScalar()
        End Using
    End Function

    Public Function Table(sql As String, ParamArray values() As Object) As DataTable
        Using con As New SqlClient.SqlConnection(ConnectionString)
            Dim dt As New DataTable
            Call New SqlClient.SqlDataAdapter(Command(con, sql, values)).Fill(dt)
            Return dt
        End Using
    End Function
End Module

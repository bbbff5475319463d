Imports System.Configuration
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
    ''' <summary>Type names of modal forms the watcher closes when they open (e.g. frmPrintOptions).</summary>
    Public ReadOnly CloseForms As New List(Of String)
    ''' <summary>Type names of the forms the watcher closed.</summary>
    Public ReadOnly Closed As New List(Of String)
    ''' <summary>The forms the watcher closed, to read what they showed.</summary>
    Public ReadOnly ClosedForms As New List(Of Form)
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
                If CloseForms.Contains(f.GetType().Name) AndAlso f.Visible AndAlso Not _seen.Contains(f) Then
                    _seen.Add(f)
                    Dim modalForm = f
                    f.BeginInvoke(New MethodInvoker(Sub()
                                                        Closed.Add(modalForm.GetType().Name)
                                                        ClosedForms.Add(modalForm)
                                                        modalForm.Close()
                                                    End Sub))
                ElseIf f.GetType().Name.Contains("MessageBox") AndAlso f.IsHandleCreated AndAlso f.Visible AndAlso Not _seen.Contains(f) Then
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

''' <summary>
''' Runs a form's own handlers and reads its private fields, as the program's events would.
''' </summary>
Public Module FormCode
    Private Const Flags As Reflection.BindingFlags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public

    ''' <summary>Calls the handler or method; a handler without arguments gets (Nothing, EventArgs.Empty).</summary>
    Public Function Run(target As Object, name As String, ParamArray args() As Object) As Object
        Dim method = target.GetType().GetMethod(name, Flags)
        If args.Length = 0 AndAlso method.GetParameters().Length = 2 Then args = {Nothing, EventArgs.Empty}
        Try
            Return method.Invoke(target, args)
        Catch ex As Reflection.TargetInvocationException
            Throw ex.InnerException
        End Try
    End Function

    ''' <summary>Types the text into the box and presses Enter, through the form's KeyUp handler.</summary>
    Public Sub Scan(target As Object, box As TextBox, handler As String, text As String)
        box.Text = text
        Run(target, handler, box, New KeyEventArgs(Keys.Enter))
    End Sub

    Public Function Field(target As Object, name As String) As Object
        Return target.GetType().GetField(name, Flags).GetValue(target)
    End Function
End Module

Public Module TestSettings
    ''' <summary>
    ''' Gives My.Settings the values of the tests' App.config. Under Mono the settings provider
    ''' reads the entry assembly's config file, and the test domain has no entry assembly, so
    ''' My.Settings would keep the built-in defaults (the production servers).
    ''' </summary>
    Public Sub Use()
        For Each group In {"userSettings", "applicationSettings"}
            Dim section = TryCast(ConfigurationManager.GetSection(group & "/KommiCollo.My.MySettings"), ClientSettingsSection)
            If section Is Nothing Then Continue For
            For Each element As SettingElement In section.Settings
                Global.KommiCollo.My.MySettings.Default(element.Name) = element.Value.ValueXml.InnerText
            Next
        Next
        Const prefix As String = "KommiCollo.My.MySettings."
        For Each cs As ConnectionStringSettings In ConfigurationManager.ConnectionStrings
            If cs.Name.StartsWith(prefix) Then Global.KommiCollo.My.MySettings.Default(cs.Name.Substring(prefix.Length)) = cs.ConnectionString
        Next
    End Sub
End Module

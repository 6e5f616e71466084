Imports System.Data.SqlClient
Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test's own database: the SQL Server stand-in on a free loopback port with a new data file,
''' its settings files in a new folder made the current directory, as the start command does.
''' Run shows a window as the program does and answers its dialogs from the window's own message loop.
''' </summary>
Public Class Harness
    Implements IDisposable

    Public ReadOnly Folder As String
    Public ReadOnly ConnectionString As String
    ''' <summary>The text of every message box shown during Run, in order.</summary>
    Public ReadOnly Messages As New List(Of String)
    Private ReadOnly listener As TcpListener

    Public Sub New()
        Folder = Path.Combine(Path.GetTempPath(), "editor-test-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Folder)
        Dim password = Guid.NewGuid().ToString("N")
        listener = SqlServerStandIn.Program.Start(0, "editor", password, "ProCal", Path.Combine(Folder, "data.db"),
                                                  Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Schema.sql"))
        Dim port = CType(listener.LocalEndpoint, IPEndPoint).Port
        SqlServerStandIn.Program.WriteSettings(Folder, port, "editor", password, "ProCal")
        ChDir(Folder)
        ConnectionString = New SqlConnectionStringBuilder With {.DataSource = "127.0.0.1," & port, .InitialCatalog = "ProCal",
                                                               .UserID = "editor", .Password = password}.ToString()
        Setting = ConnectionString
        Globals.userID = 0
        Globals.loggedin = False
        Globals.username = ""
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        listener.Stop()
        SqlConnection.ClearAllPools()
    End Sub

    ''' <summary>My.Settings ProCalConnectionString, which Form1 sets and the adapters read.</summary>
    Public Property Setting As String
        Get
            Return CStr(ProCal_User_Editor.My.MySettings.Default("ProCalConnectionString"))
        End Get
        Set(value As String)
            ProCal_User_Editor.My.MySettings.Default("ProCalConnectionString") = value
        End Set
    End Property

    ''' <summary>Adds a user as EditUser would, to UserDB as it stands before Form1's first start (no SigName).</summary>
    Public Sub AddUser(id As Integer, name As String, role As String, active As Boolean, password As String)
        Using connection As New SqlConnection(ConnectionString)
            Dim command As New SqlCommand("INSERT INTO UserDB (UserID, UserName, Password, FirstName, LastName, UserRole, Signatory, Signatory_Traceable, ActiveUser, DateCreated, InstWarn, ProcEdit) " &
                                          "VALUES (@id, @name, HASHBYTES('SHA2_512', @password), 'First', 'Last', @role, 0, 0, @active, @date, 0, 1)", connection)
            command.Parameters.Add("@id", SqlDbType.Int).Value = id
            command.Parameters.Add("@name", SqlDbType.NVarChar).Value = name
            command.Parameters.Add("@password", SqlDbType.VarChar).Value = password
            command.Parameters.Add("@role", SqlDbType.NVarChar).Value = role
            command.Parameters.Add("@active", SqlDbType.Bit).Value = active
            command.Parameters.Add("@date", SqlDbType.DateTime).Value = Now.Date
            connection.Open()
            command.ExecuteNonQuery()
        End Using
    End Sub

    Public Function Query(sql As String) As DataTable
        Dim table As New DataTable()
        Using adapter As New SqlDataAdapter(sql, ConnectionString)
            adapter.Fill(table)
        End Using
        Return table
    End Function

    ''' <summary>A step: what it acts on, once that is the window on top.</summary>
    Public Class [Step]
        Public Applies As Func(Of Form, Boolean)
        Public Act As Action(Of Form)
    End Class

    ''' <summary>A step that acts on the window on top once it is a T (and, if given, when holds).</summary>
    Public Shared Function [On](Of T As Form)(action As Action(Of T), Optional [when] As Func(Of T, Boolean) = Nothing) As [Step]
        Return New [Step] With {.Applies = Function(f) TypeOf f Is T AndAlso ([when] Is Nothing OrElse [when](CType(f, T))),
                                .Act = Sub(f) action(CType(f, T))}
    End Function

    ''' <summary>Starts the program's main window and logs in through its login dialog, then takes the steps.</summary>
    Public Sub RunLoggedIn(user As String, password As String, ParamArray steps As [Step]())
        Dim login = [On](Of LoginForm)(Sub(f)
                                           f.cboUserName.SelectedItem = user
                                           f.txtPassword.Text = password
                                           f.btnLogIn.PerformClick()
                                       End Sub)
        Run(Function() New Form1(), {login}.Concat(steps).ToArray())
    End Sub

    ''' <summary>Types Enter into a control, as the keyboard would.</summary>
    Public Shared Sub PressEnter(control As Control)
        GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).
            Invoke(control, {New KeyPressEventArgs(ChrW(Keys.Return))})
    End Sub

    ''' <summary>
    ''' Runs the form on a thread of its own as Application.Run does; the steps act in order on the window
    ''' on top, and message boxes are noted in Messages and closed. A step that waits 30 s, or that never
    ''' comes because the form closed first, fails the run; so do an exception that the program leaves
    ''' to the message loop and a program that still runs after 90 s.
    ''' </summary>
    Public Sub Run(start As Func(Of Form), ParamArray steps As [Step]())
        Dim failure As Exception = Nothing, thrown As Exception = Nothing
        Dim index = 0
        Dim fail = Sub(ex As Exception)
                       failure = ex
                       Application.ExitThread()
                   End Sub
        Dim ui As New Thread(
            Sub()
                Dim since = DateTime.Now
                Dim timer As New System.Windows.Forms.Timer With {.Interval = 50}
                AddHandler timer.Tick,
                    Sub()
                        Dim top = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Visible)
                        If top Is Nothing OrElse failure IsNot Nothing Then Return
                        If top.GetType().Name = "MessageBoxForm" Then
                            Messages.Add(CStr(top.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(top)))
                            top.Close()
                        ElseIf index < steps.Length AndAlso steps(index).Applies(top) Then
                            ' The action runs after this tick, so that a dialog it opens gets ticks of its own.
                            Dim act = steps(index).Act
                            index += 1
                            since = DateTime.Now
                            top.BeginInvoke(Sub()
                                                Try
                                                    act(top)
                                                Catch ex As Exception
                                                    fail(ex)
                                                End Try
                                            End Sub)
                        ElseIf (DateTime.Now - since).TotalSeconds > 30 Then
                            fail(New TimeoutException("Step " & index & " still waits; on top: " & top.Text))
                        End If
                    End Sub
                ' An exception that the program leaves to the message loop fails the run once it ends.
                Dim unhandled As ThreadExceptionEventHandler = Sub(sender, e) thrown = If(thrown, e.Exception)
                AddHandler Application.ThreadException, unhandled
                timer.Start()
                Application.Run(start())
                timer.Stop()
                RemoveHandler Application.ThreadException, unhandled
            End Sub)
        ui.SetApartmentState(ApartmentState.STA)
        ui.IsBackground = True
        ui.Start()
        If Not ui.Join(TimeSpan.FromSeconds(90)) Then Throw New TimeoutException("The program still runs after 90 s.")
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
        If thrown IsNot Nothing Then Throw New Exception("Unhandled: " & thrown.Message, thrown)
        Assert.True(index = steps.Length, "The program closed before step " & index & ".")
    End Sub
End Class

Imports Microsoft.VisualBasic.ApplicationServices
Imports System.Data.SqlClient

Public Class LoginForm

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

    End Sub

    Private Sub LoginForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' on start up load in the usersDB and fill the drop down combo with users
        '
        Me.UserDBTableAdapter.FillByAdminActive(Me.ProCalDataSet.UserDB)
        ' Keeps asking until at least one active user exists, reloading the table after each try,
        ' so the combo is never filled from an empty table.
        While Me.ProCalDataSet.UserDB.Rows.Count = 0
            MsgBox("No active users found, please create a user to continue")
            Dim form = New EditUser
            form.launchmode("create", 0)
            Me.UserDBTableAdapter.FillByAdminActive(Me.ProCalDataSet.UserDB)
        End While
        For Each row As ProCal_User_Editor.ProCalDataSet.UserDBRow In Me.ProCalDataSet.UserDB
            cboUserName.Items.Add(row.UserName)
        Next
    End Sub

    '
    ' upon selecting a username from the combo, display that users roles
    ' note, there should only be one role when connecting through this version of the software
    '
    Private Sub cboUserName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboUserName.SelectedIndexChanged
        If cboUserName.SelectedItem <> "" Or Nothing Then
            ' The user ID is stored on selection, not at login; the login history row written
            ' below uses it.
            txtUserLevel.Text = UserDBTableAdapter.getUserRolebyUserName(cboUserName.SelectedItem.ToString)
            Globals.userID = UserDBTableAdapter.getUserIdbyName(cboUserName.SelectedItem.ToString)
        End If
    End Sub

    '
    ' once the login button is clicked, check the password against the entry for that username in the DB
    ' if correct allow access to the app, open the form, if not correct then display error message
    ' only log in with the first role listed
    '
    Private Sub btnLogIn_Click(sender As Object, e As EventArgs) Handles btnLogIn.Click
        Dim ResponseMessage As Boolean = False
        Dim conn As New SqlConnection(My.Settings("ProCalConnectionString"))
        ' The password is hashed on the server with SHA2_512 and only the hash reaches uspLogin,
        ' which sends its verdict back as a one-column result.
        Dim command As SqlCommand = New SqlCommand("DECLARE @responseMessage nvarchar(250), @hash varbinary(64) set @hash = HASHBYTES('SHA2_512',@loginPassword)EXEC dbo.uspLogin @pLoginName = @loginName,@pPassword = @hash,@responseMessage = @responseMessage OUTPUT SELECT  @responseMessage as N'@responseMessage'") With {.Connection = conn, .CommandType = CommandType.Text}
        ' HASHBYTES hashes the single-byte varchar bytes here; sending NVarChar would give a
        ' different hash, so stored passwords would not match.
        command.Parameters.Add("@loginPassword", SqlDbType.VarChar).Value = txtPassword.Text
        command.Parameters.Add("@loginName", SqlDbType.NVarChar).Value = Convert.ToString(cboUserName.SelectedItem)
        conn.Open()

        command.CommandTimeout = 500
        Dim dr As SqlDataReader = command.ExecuteReader
        ' The last row read decides the result, and its text is converted to Boolean, so the
        ' procedure must answer with text such as True or False.
        Do While dr.Read
            ResponseMessage = dr.GetString(0)
        Loop
        dr.Close()

        conn.Close()
        If ResponseMessage Then
            Globals.username = cboUserName.SelectedItem.ToString
            Globals.loggedin = True
            ' The new history row takes the number after the one this query returns, e.g. 41 gives
            ' 42.
            Dim num As Integer = Logins_HistoryTableAdapter.getLoginsHistoryNum
            Logins_HistoryTableAdapter.InsertQuery(num + 1, Globals.userID, "User Logged In", "User Editor Utility", Now)
            Me.Close()
            Return
        Else
            MsgBox("Incorrect Username / Password, please try again")
        End If

    End Sub

    ''' <summary>
    ''' With KeyPreview left off, this handler does not see keys typed into child controls; the
    ''' password box handles Enter itself.
    ''' </summary>
    Private Sub LoginForm_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            Me.btnLogIn.PerformClick()
        End If
    End Sub

    Private Sub txtPassword_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPassword.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            Me.btnLogIn.PerformClick()
        End If
    End Sub
End Class

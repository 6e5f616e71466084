Imports System.Data.SqlClient

''' <summary>The rules, branches and error paths that the jobs rest on.</summary>
Public Class RuleTests
    Implements IDisposable

    ''' <summary>
    ''' The harness is created with each test instance and released in Dispose, so every test starts
    ''' from its own users, settings files and recorded messages.
    ''' </summary>
    Private ReadOnly h As New Harness()

    Public Sub Dispose() Implements IDisposable.Dispose
        h.Dispose()
    End Sub

    ''' <summary>
    ''' Each case breaks the startup in a different way: a missing settings file, a missing user
    ''' name file, or a readable password that the server refuses.
    ''' </summary>
    <Theory>
    <InlineData("SQL2023.dat", "An error occurred while loading connection settings, application is closing")>
    <InlineData("SQLUser.dat", "Error loading SQL username from file")>
    <InlineData("SQLPass.dat", "Error testing SQL connection: Login failed for user 'editor'.")>
    Public Sub MissingSettingsOrARefusedConnectionShowAnErrorAndClose(file As String, firstMessage As String)
        ' The password file is written with RndCrypt under the "SQLPass" key, so it still loads,
        ' but with the wrong password the connection test fails instead of the file read.
        If file = "SQLPass.dat" Then
            IO.File.WriteAllText(file, New Form1().RndCrypt("not the password", "SQLPass"))
        Else
            IO.File.Delete(file)
        End If
        h.Run(Function() New Form1())
        ' StartsWith is used because the first message can carry more text after the expected
        ' start, such as detail from the failure.
        Assert.StartsWith(firstMessage, h.Messages(0))
        ' Whatever fails first, the run must also show the closing message, and no one may end up
        ' logged in.
        Assert.Contains("An error occurred while loading connection settings, application is closing", h.Messages)
        Assert.False(Globals.loggedin)
    End Sub

    <Fact>
    Public Sub SigNameIsAddedOnceAndLeftOnTheNextStart()
        h.AddUser(1, "admin", "ADMINISTRATOR", True, "pw")
        ' The startup runs twice. The first start adds the column and the second must find it
        ' already present, so the empty message list shows that neither start raised an error.
        For start = 1 To 2
            h.Run(Function() New Form1(), Harness.On(Of LoginForm)(Sub(f) f.Close()))
        Next
        Assert.Empty(h.Messages)
        ' COL_LENGTH reports the column's size in bytes, so 200 confirms that the column exists
        ' with the expected width.
        Assert.Equal(200, h.Query("SELECT COL_LENGTH('UserDB', 'SigName')").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub LoginListHoldsOnlyActiveAdministrators()
        h.AddUser(1, "admin", "ADMINISTRATOR", True, "pw")
        ' The inactive administrator and the active engineer each fail exactly one of the two
        ' filters, active status and the ADMINISTRATOR role.
        h.AddUser(2, "retired", "ADMINISTRATOR", False, "pw")
        h.AddUser(3, "eng", "ENGINEER", True, "pw")
        Dim listed As String() = Nothing
        h.Run(Function() New Form1(), Harness.On(Of LoginForm)(Sub(f)
                                                                     listed = f.cboUserName.Items.Cast(Of String)().ToArray()
                                                                     f.Close()
                                                                 End Sub))
        Assert.Equal({"admin"}, listed)
    End Sub

    <Fact>
    Public Sub NoUserOrAWrongPasswordIsRefusedAndWritesNoLogin()
        h.AddUser(1, "admin", "ADMINISTRATOR", True, "right")
        Dim stillAsking = False
        ' The login form handlers are taken in turn. The first clicks with no user picked, the
        ' second picks a user but gives a wrong password, and the third only runs if the form is
        ' shown again after both refusals.
        h.Run(Function() New Form1(),
              Harness.On(Of LoginForm)(Sub(f)
                                           f.txtPassword.Text = "right"
                                           f.btnLogIn.PerformClick()
                                       End Sub),
              Harness.On(Of LoginForm)(Sub(f)
                                           f.cboUserName.SelectedItem = "admin"
                                           f.txtPassword.Text = "wrong"
                                           f.btnLogIn.PerformClick()
                                       End Sub),
              Harness.On(Of LoginForm)(Sub(f)
                                           stillAsking = True
                                           f.Close()
                                       End Sub))
        ' Both refusals give the same wording, so the message does not reveal whether the user
        ' name or the password was at fault.
        Assert.Equal({"Incorrect Username / Password, please try again", "Incorrect Username / Password, please try again"}, h.Messages)
        Assert.True(stillAsking)
        Assert.False(Globals.loggedin)
        ' A refused attempt must leave no "User Logged In" row behind.
        Assert.Equal(0, h.Query("SELECT COUNT(*) FROM Logins_History WHERE Event = N'User Logged In'").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub LoginHistoryRowIsNumberedOnePastTheCount()
        h.AddUser(1, "admin", "ADMINISTRATOR", True, "pw")
        Using connection As New SqlConnection(h.ConnectionString)
            connection.Open()
            ' The seeded IDs 10 to 12 are deliberately far from the row count, so a number taken
            ' from the highest ID (13) cannot be mistaken for one taken from the count.
            For Each id In {10, 11, 12}
                Dim command As New SqlCommand("INSERT INTO Logins_History (LogHistID, UserID, Event, Program, Event_DateTime) VALUES (@id, 1, N'Logged Out', N'Other', @at)", connection)
                command.Parameters.Add("@id", SqlDbType.Int).Value = id
                command.Parameters.Add("@at", SqlDbType.DateTime).Value = Now
                command.ExecuteNonQuery()
            Next
        End Using
        h.RunLoggedIn("admin", "pw", Harness.On(Of Form1)(Sub(f) f.Close()))
        ' There are three existing rows, so the count plus one gives 4 for the new login row.
        Assert.Equal(4, h.Query("SELECT LogHistID FROM Logins_History WHERE Event = N'User Logged In'").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub PasswordDialogRefusesMismatchedPasswordsAndAReminderEqualToItsAnswer()
        Dim colour As Color
        h.Run(Function() New PasswordCreation With {.getMode = 1},
              JobTests.Answer(1, "secret", "secreT"),
              Harness.On(Of PasswordCreation)(Sub(f)
                                                  ' The colour is read before the second box is
                                                  ' corrected, showing that the mismatched entry
                                                  ' turned TextBox2 red.
                                                  colour = f.TextBox2.BackColor
                                                  f.TextBox2.Text = "secret"
                                                  ' After the correction, the click must raise no
                                                  ' further message, because only one mismatch message
                                                  ' is expected.
                                                  f.Button1.PerformClick()
                                              End Sub))
        Assert.Equal(Color.Red, colour)
        ' In mode 0, the first answer repeats the question and is refused. The second answer
        ' differs and is accepted.
        h.Run(Function() New PasswordCreation With {.getMode = 0},
              JobTests.Answer(0, "Pet?", "Pet?"),
              JobTests.Answer(0, "Pet?", "Rex"))
        ' Messages from both runs build up in one list, in the order they were shown.
        Assert.Equal({"Passwords do not match", "Reminder Question and Answer cannot be the same"}, h.Messages)
    End Sub

    <Fact>
    Public Sub CreateAndEditRefuseAnEmptyUserNameAndAnUnpickedLevel()
        h.AddUser(1, "admin", "ADMINISTRATOR", True, "pw")
        ' Create is tried first with an empty name and then with a name but no level. Edit is
        ' tried first with the name cleared and then with a new name but the level unpicked.
        h.RunLoggedIn("admin", "pw",
                      Harness.On(Of Form1)(Sub(f) f.btnCreate.PerformClick()),
                      Harness.On(Of EditUser)(Sub(f) f.btnCreateEdit.PerformClick()),
                      Harness.On(Of EditUser)(Sub(f)
                                                  f.txtUserName.Text = "nolevel"
                                                  f.btnCreateEdit.PerformClick()
                                              End Sub),
                      Harness.On(Of EditUser)(Sub(f) f.Close()),
                      Harness.On(Of Form1)(Sub(f) f.btnEdit.PerformClick()),
                      Harness.On(Of EditUser)(Sub(f)
                                                  f.txtUserName.Text = ""
                                                  f.btnCreateEdit.PerformClick()
                                              End Sub),
                      Harness.On(Of EditUser)(Sub(f)
                                                  f.txtUserName.Text = "renamed"
                                                  f.cboUserLevel.SelectedIndex = -1
                                                  f.btnCreateEdit.PerformClick()
                                              End Sub),
                      Harness.On(Of EditUser)(Sub(f) f.Close()),
                      Harness.On(Of Form1)(Sub(f) f.Close()))
        Assert.Equal({"A User Name must be entered to create new Users", "A User Level must be selected to create new Users",
                      "A User Name must be entered to edit the user", "A User Level must be selected to edit the user"}, h.Messages)
        Dim users = h.Query("SELECT UserName, UserRole FROM UserDB").Rows
        ' Every attempt was refused, so the table still holds only the original admin row, neither
        ' renamed nor joined by new users.
        Assert.Equal(1, users.Count)
        Assert.Equal({"admin", "ADMINISTRATOR"}, users(0).ItemArray)
    End Sub
End Class

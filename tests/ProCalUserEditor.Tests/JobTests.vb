Imports System.Text

''' <summary>One test for each job in ../shared/JOBS.md, through the program's own forms.</summary>
Public Class JobTests
    Implements IDisposable

    ''' <summary>
    ''' A new Harness per test gives each test its own empty database, settings folder and current
    ''' directory, and resets the program's login globals before any form is built.
    ''' </summary>
    Private ReadOnly h As New Harness()

    ''' <summary>
    ''' Stops this test's server listener and clears the client's connection pools, so that no
    ''' pooled connection to a server that has stopped is reused by a later test.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        h.Dispose()
    End Sub

    ''' <summary>
    ''' Hashes the code page 1252 bytes of the text with SHA-512, so tests can compare the result
    ''' byte for byte with the hashes the program stores in Password and Phrase.
    ''' </summary>
    Friend Shared Function Sha512(text As String) As Byte()
        Using sha = System.Security.Cryptography.SHA512.Create()
            Return sha.ComputeHash(Encoding.GetEncoding(1252).GetBytes(text))
        End Using
    End Function

    ''' <summary>Fills EditUser's required boxes and saves.</summary>
    Friend Shared Sub FillAndSave(f As EditUser, name As String, level As Integer)
        ' The first and last names are fixed, and only the user name and level vary; the tests
        ' show that level index 1 is saved as ENGINEER and index 2 as TECHNICIAN.
        f.txtFirstName.Text = "New"
        f.txtLastName.Text = "Person"
        f.txtUserName.Text = name
        f.cboUserLevel.SelectedIndex = level
        ' Saving with a new user leads on to the PasswordCreation dialogs, which the Answer steps
        ' fill.
        f.btnCreateEdit.PerformClick()
    End Sub

    ''' <summary>
    ''' Acts on the PasswordCreation dialog only when its getMode equals mode, so a step meant for
    ''' one dialog never fires on the other; the tests use mode 1 for the password typed twice and
    ''' mode 0 for the reminder question and its phrase.
    ''' </summary>
    Friend Shared Function Answer(mode As Integer, first As String, second As String) As Harness.Step
        Return Harness.On(Of PasswordCreation)(Sub(f)
                                                    f.TextBox1.Text = first
                                                    f.TextBox2.Text = second
                                                    f.Button1.PerformClick()
                                                End Sub, Function(f) f.getMode = mode)
    End Function

    <Fact>
    Public Sub StartUpReadsTheEncryptedSettingsIntoTheConnectionString()
        ' Encrypting and then decrypting with the same key must give back the plain text, and the
        ' encrypted form must differ from it.
        Dim crypt As New Form1()
        Dim secret = crypt.RndCrypt("127.0.0.1,1433", "SQLServerAddress")
        Assert.NotEqual("127.0.0.1,1433", secret)
        Assert.Equal("127.0.0.1,1433", crypt.RndCrypt(secret, "SQLServerAddress"))

        h.AddUser(1, "admin", "ADMINISTRATOR", True, "pw")
        ' The setting is emptied, so the connection string that is seen at login can come only
        ' from the settings files the Harness wrote into the current folder.
        h.Setting = ""
        Dim seen As String = Nothing
        ' The step runs once LoginForm is on top, which is after Form1's start-up has read the
        ' settings; closing the login then ends the run.
        h.Run(Function() New Form1(), Harness.On(Of LoginForm)(Sub(f)
                                                                     seen = h.Setting
                                                                     f.Close()
                                                                 End Sub))
        Assert.Equal(h.ConnectionString, seen)
        ' A start-up that reads the settings without error shows no message box.
        Assert.Empty(h.Messages)
    End Sub

    <Fact>
    Public Sub StartUpAddsSigNameToUserDB()
        h.AddUser(1, "admin", "ADMINISTRATOR", True, "pw")
        ' COL_LENGTH gives NULL, which arrives as DBNull, while UserDB has no SigName column;
        ' after one start the column exists and is 200 bytes long.
        Assert.IsType(Of DBNull)(h.Query("SELECT COL_LENGTH('UserDB', 'SigName')").Rows(0)(0))
        h.Run(Function() New Form1(), Harness.On(Of LoginForm)(Sub(f) f.Close()))
        Assert.Equal(200, h.Query("SELECT COL_LENGTH('UserDB', 'SigName')").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub LoginListAsksForAFirstUserWhenThereIsNone()
        Dim listed As String() = Nothing
        ' With no users, start-up reports that none are active and opens EditUser before the
        ' login; the steps answer in that order: form, password, reminder, then the login list.
        h.Run(Function() New Form1(),
              Harness.On(Of EditUser)(Sub(f) FillAndSave(f, "first", 0)),
              Answer(1, "pw", "pw"),
              Answer(0, "Colour?", "Blue"),
              Harness.On(Of LoginForm)(Sub(f)
                                           listed = f.cboUserName.Items.Cast(Of String)().ToArray()
                                           f.Close()
                                       End Sub))
        Assert.Equal({"No active users found, please create a user to continue", "New User created successfully!"}, h.Messages)
        Assert.Equal({"first"}, listed)
        ' On an empty table the first user gets UserID 1.
        Assert.Equal(1, h.Query("SELECT UserID FROM UserDB WHERE UserName = N'first'").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub RightPasswordLogsInWritesHistoryAndOpensTheMainWindow()
        ' UserID 7 is chosen so the history row proves the logged-in user's own ID is written.
        h.AddUser(7, "admin", "ADMINISTRATOR", True, "Secret!")
        Dim level As String = Nothing
        Dim mainShown = False
        h.Run(Function() New Form1(),
              Harness.On(Of LoginForm)(Sub(f)
                                           f.cboUserName.SelectedItem = "admin"
                                           level = f.txtUserLevel.Text
                                           f.txtPassword.Text = "Secret!"
                                           ' Enter in the password box, rather than a click,
                                           ' checks that the key alone logs in.
                                           Harness.PressEnter(f.txtPassword)
                                       End Sub),
              Harness.On(Of Form1)(Sub(f)
                                       mainShown = True
                                       f.Close()
                                   End Sub))
        Assert.Equal("ADMINISTRATOR", level)
        Assert.True(mainShown)
        Assert.True(Globals.loggedin)
        Dim history = h.Query("SELECT UserID, Event, Program FROM Logins_History WHERE LogHistID = 1").Rows(0)
        Assert.Equal({7, "User Logged In", "User Editor Utility"}, history.ItemArray)
    End Sub

    <Fact>
    Public Sub MainWindowGridShowsEveryUser()
        h.AddUser(1, "admin", "ADMINISTRATOR", True, "pw")
        h.AddUser(2, "eng", "ENGINEER", True, "pw")
        ' An inactive user is included, so the grid must list inactive users as well as active
        ' ones.
        h.AddUser(3, "gone", "TECHNICIAN", False, "pw")
        Dim names As String() = Nothing
        h.RunLoggedIn("admin", "pw", Harness.On(Of Form1)(Sub(f)
                                                               ' Cell 1 of each row holds the user name.
                                                               names = f.UserDBDataGridView.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(1).Value)).ToArray()
                                                               f.Close()
                                                           End Sub))
        Assert.Equal({"admin", "eng", "gone"}, names)
    End Sub

    <Fact>
    Public Sub CreateUserStoresTheUserPasswordAndReminderHashed()
        ' With the admin at ID 5, the new user must get 6, one above the highest existing ID.
        h.AddUser(5, "admin", "ADMINISTRATOR", True, "pw")
        Dim names As String() = Nothing
        h.RunLoggedIn("admin", "pw",
                      Harness.On(Of Form1)(Sub(f) f.btnCreate.PerformClick()),
                      Harness.On(Of EditUser)(Sub(f) FillAndSave(f, "bob", 1)),
                      Answer(1, "bobs pw", "bobs pw"),
                      Answer(0, "First pet?", "Rex"),
                      Harness.On(Of Form1)(Sub(f)
                                               names = f.UserDBDataGridView.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(1).Value)).ToArray()
                                               f.Close()
                                           End Sub))
        Assert.Equal({"New User created successfully!"}, h.Messages)
        Assert.Equal({"admin", "bob"}, names)
        Dim user = h.Query("SELECT UserID, UserRole, ActiveUser, Password FROM UserDB WHERE UserName = N'bob'").Rows(0)
        ' Only the first three values are compared here; the Password bytes are checked against
        ' Sha512 on the next line.
        Assert.Equal({6, "ENGINEER", True}, user.ItemArray.Take(3))
        Assert.Equal(Sha512("bobs pw"), user("Password"))
        Dim reminder = h.Query("SELECT ResetID, UserID, Reminder, Phrase FROM Reset_Phrase").Rows(0)
        ' The reminder row is the first in Reset_Phrase (ResetID 1), linked to the new user 6 and
        ' holding the question as plain text and the answer hashed.
        Assert.Equal({1, 6, "First pet?"}, reminder.ItemArray.Take(3))
        Assert.Equal(Sha512("Rex"), reminder("Phrase"))
    End Sub

    <Fact>
    Public Sub EditUserSavesTheChanges()
        h.AddUser(1, "admin", "ADMINISTRATOR", True, "pw")
        h.AddUser(2, "eng", "ENGINEER", True, "pw")
        Dim shownName As String = Nothing, shownLevel As String = Nothing
        Dim grid As Object() = Nothing
        h.RunLoggedIn("admin", "pw",
                      Harness.On(Of Form1)(Sub(f)
                                               ' Making a cell in row 1 current selects the second
                                               ' user, eng, whom Edit then opens.
                                               f.UserDBDataGridView.CurrentCell = f.UserDBDataGridView.Rows(1).Cells(1)
                                               f.btnEdit.PerformClick()
                                           End Sub),
                      Harness.On(Of EditUser)(Sub(f)
                                                  shownName = f.txtUserName.Text
                                                  shownLevel = CStr(f.cboUserLevel.SelectedItem)
                                                  f.txtUserName.Text = "engineer"
                                                  f.txtEmail.Text = "eng@example.com"
                                                  ' Index 2 must save as TECHNICIAN, as the grid and
                                                  ' table checks below expect.
                                                  f.cboUserLevel.SelectedIndex = 2
                                                  f.chkUserActive.Checked = False
                                                  f.btnCreateEdit.PerformClick()
                                              End Sub),
                      Harness.On(Of Form1)(Sub(f)
                                               grid = f.UserDBDataGridView.Rows(1).Cells.Cast(Of DataGridViewCell)().Select(Function(c) c.Value).ToArray()
                                               f.Close()
                                           End Sub))
        Assert.Equal("eng", shownName)
        Assert.Equal("ENGINEER", shownLevel)
        Assert.Equal({2, "engineer"}, grid.Take(2))
        ' Grid cells 6 and 7 hold the role and the e-mail.
        Assert.Equal({"TECHNICIAN", "eng@example.com"}, grid.Skip(6).Take(2))
        Dim user = h.Query("SELECT UserName, UserRole, Email, ActiveUser FROM UserDB WHERE UserID = 2").Rows(0)
        Assert.Equal({"engineer", "TECHNICIAN", "eng@example.com", False}, user.ItemArray)
    End Sub

    <Fact>
    Public Sub SignatoryNameIsEnabledWhileEitherSignatoryBoxIsTicked()
        h.AddUser(1, "admin", "ADMINISTRATOR", True, "pw")
        Dim enabled As New List(Of Boolean)
        h.RunLoggedIn("admin", "pw",
                      Harness.On(Of Form1)(Sub(f) f.btnCreate.PerformClick()),
                      Harness.On(Of EditUser)(Sub(f)
                                                  ' The steps trace the rule: disabled with both boxes
                                                  ' clear, enabled when either box is ticked, even
                                                  ' while the other is cleared, and disabled again
                                                  ' when both are clear.
                                                  enabled.Add(f.txt_SigName.Enabled)
                                                  f.chkSignatory.Checked = True
                                                  enabled.Add(f.txt_SigName.Enabled)
                                                  f.chkSigAccredited.Checked = True
                                                  f.chkSigAccredited.Checked = False
                                                  enabled.Add(f.txt_SigName.Enabled)
                                                  f.chkSigAccredited.Checked = True
                                                  f.chkSignatory.Checked = False
                                                  enabled.Add(f.txt_SigName.Enabled)
                                                  f.chkSigAccredited.Checked = False
                                                  ' Or folds the label into the last check, so the
                                                  ' final False means neither the text box nor its
                                                  ' label stays enabled.
                                                  enabled.Add(f.txt_SigName.Enabled Or f.lbl_Sig.Enabled)
                                                  f.Close()
                                              End Sub),
                      Harness.On(Of Form1)(Sub(f) f.Close()))
        Assert.Equal({False, True, True, True, False}, enabled)
    End Sub

    <Fact>
    Public Sub ClosingTheMainWindowWritesLoggedOut()
        h.AddUser(3, "admin", "ADMINISTRATOR", True, "pw")
        ' Exit closes the main window after the login, so exactly two history rows are expected: 1
        ' for the login and 2 for the logout.
        h.RunLoggedIn("admin", "pw", Harness.On(Of Form1)(Sub(f) f.btnExit.PerformClick()))
        Dim rows = h.Query("SELECT LogHistID, UserID, Event FROM Logins_History ORDER BY LogHistID").Rows
        Assert.Equal(2, rows.Count)
        Assert.Equal({2, 3, "Logged Out"}, rows(1).ItemArray)
    End Sub
End Class

Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.IO
Imports System.Data.SqlClient


Public Class Form1

    ''' <summary>
    ''' Connection settings shared across the form: loadSettings fills it, and Check_UserDB and the
    ''' connection test build their SqlConnection from its ToString, so loadSettings must succeed
    ''' first.
    ''' </summary>
    Dim constringbuilder As New SqlConnectionStringBuilder

    Private Sub UserDBBindingNavigatorSaveItem_Click(sender As Object, e As EventArgs)
        ' Order matters: Validate commits the edit in the focused control, EndEdit pushes the
        ' current row into ProCalDataSet, and only then does UpdateAll write the pending changes
        ' to the database.
        Me.Validate()
        Me.UserDBBindingSource.EndEdit()
        Me.TableAdapterManager.UpdateAll(Me.ProCalDataSet)

    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        'get the sql connection settings
        If loadSettings() = False Then
            MsgBox("An error occurred while loading connection settings, application is closing")
            Application.Exit()
            Return
        End If

        Check_UserDB()


        ' ShowDialog blocks until the login form closes; Globals.loggedin is read only after that.
        Dim f2 = New LoginForm
        f2.ShowDialog()

        If Globals.loggedin = False Then
            Application.Exit()
            Return
        End If

        ' The grid is filled only after a successful login, so no user rows load for an
        ' unauthenticated session.
        Me.UserDBTableAdapter.Fill(Me.ProCalDataSet.UserDB)


    End Sub

    Private Sub Check_UserDB()
        'add signame in if not exists 
        Dim cmd As New SqlCommand
        cmd.CommandText = ""

        Try
            Using conn As New SqlConnection(constringbuilder.ToString)

                conn.Open()
                cmd.Connection = conn
                ' COL_LENGTH returns NULL only when the column is absent, so the ALTER runs once
                ' and later startups do nothing here.
                cmd.CommandText = "IF COL_LENGTH('UserDB', 'SigName') IS NULL
                                    BEGIN
                                        ALTER TABLE dbo.UserDB 
                                        ADD SigName nvarchar(100) null
                                    END"
                cmd.ExecuteNonQuery()

                cmd.CommandText = ""
                conn.Close()
            End Using
        Catch
            ' Any failure is only reported; Form1_Load continues to the login either way.
            MsgBox("Error: " + ErrorToString(), vbOKOnly, "Error: Check_UserDB")
        End Try


    End Sub

    Private Sub btnCreate_Click(sender As Object, e As EventArgs) Handles btnCreate.Click

        Dim s As New EditUser
        s.launchmode("create", 0)
        ' Reloads the table after launchmode returns so the grid shows any row the editor added.
        Me.UserDBTableAdapter.Fill(Me.ProCalDataSet.UserDB)
    End Sub
    Private Function loadSettings() As Boolean
        ' Only the existence of this file is checked here; the four settings files read below are
        ' separate.
        Dim ProCalPath As String = CurDir() + "\SQL2023.dat"
        Dim ServerName As String
        Dim UserName As String
        Dim Password As String
        Dim DBName As String

        If File.Exists(ProCalPath) = True Then
            'load the file
            'ServerName
            Try
                Using objReader As StreamReader = My.Computer.FileSystem.OpenTextFileReader(CurDir() + "\SQLServer.dat")
                    ServerName = objReader.ReadToEnd()
                    ' Each file is read whole and decoded with RndCrypt under its own key string,
                    ' so a file must be paired with the key it was written with.
                    ServerName = RndCrypt(ServerName, "SQLServerAddress")
                    objReader.Close()
                End Using
            Catch
                MsgBox("Error loading SQL Server name from file", vbOKOnly, "SQL Check Error")
                Return False
            End Try


            Try
                Using objReader As StreamReader = My.Computer.FileSystem.OpenTextFileReader(CurDir() + "\SQLUser.dat")
                    UserName = objReader.ReadToEnd()
                    UserName = RndCrypt(UserName, "SQLUserName")
                    objReader.Close()
                End Using
            Catch
                MsgBox("Error loading SQL username from file", vbOKOnly, "SQL Check Error")
                Return False
            End Try

            Try
                Using objReader As StreamReader = My.Computer.FileSystem.OpenTextFileReader(CurDir() + "\SQLPass.dat")
                    Password = objReader.ReadToEnd()
                    Password = RndCrypt(Password, "SQLPass")
                    objReader.Close()
                End Using
            Catch
                MsgBox("Error loading SQL password from file", vbOKOnly, "SQL Check Error")
                Return False
            End Try

            Try
                Using objReader As StreamReader = My.Computer.FileSystem.OpenTextFileReader(CurDir() + "\SQLDB.dat")
                    DBName = objReader.ReadToEnd()
                    DBName = RndCrypt(DBName, "SQLDBName")
                    objReader.Close()
                End Using
            Catch
                MsgBox("Error loading SQL database name from file", vbOKOnly, "SQL Check Error")
                Return False
            End Try


            Try

                constringbuilder.Item("Data Source") = ServerName
                constringbuilder.Item("Initial Catalog") = DBName
                constringbuilder.Password = Password
                constringbuilder.UserID = UserName


                ' The assembled string is also written to the ProCalConnectionString setting.
                My.Settings.Item("ProCalConnectionString") = constringbuilder.ToString

            Catch
                MsgBox("Error building SQL connection string", vbOKOnly, "SQL Check Error")
                Return False
            End Try


            'testing
            Using conn As New SqlConnection(constringbuilder.ToString)
                Try
                    ' A failed Open returns False with the error text; a successful one is closed
                    ' at once, since the test only proves the settings work.
                    conn.Open()
                Catch ex As Exception
                    MsgBox("Error testing SQL connection: " + ErrorToString(), vbOKOnly, "SQL Check Error")
                    Return False
                End Try

                If conn.State = ConnectionState.Open Then
                    conn.Close()
                End If
            End Using
            Return True
        Else
            ' A missing file returns False with no message of its own; Form1_Load shows the
            ' closing message instead.
            Return False
        End If


    End Function
    Private Sub btnEdit_Click(sender As Object, e As EventArgs) Handles btnEdit.Click
        Dim index As Integer
        Dim selectedrowindex As Integer

        selectedrowindex = UserDBDataGridView.CurrentCell.RowIndex
        ' The value in column 0 of the current row is used as the record index passed to the
        ' editor.
        index = UserDBDataGridView.Item(0, selectedrowindex).Value


        Dim s As New EditUser
        s.launchmode("edit", index)

        Me.UserDBTableAdapter.Fill(Me.ProCalDataSet.UserDB)
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Close()

    End Sub

    Private Sub Form1_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If Globals.loggedin = False Then Return
        ' The new history row takes the returned count plus one as its first field, e.g. 41 gives
        ' 42.
        Dim totalnumrows As Integer = Logins_HistoryTableAdapter1.getLoginsHistoryNum

        Logins_HistoryTableAdapter1.Insert(totalnumrows + 1, Globals.userID, "Logged Out", "User Editor Utility", Now)

    End Sub

    Function RndCrypt(ByVal Str As String, ByVal Password As String) As String
        Dim PwCode As Long, ByN As Long
        ' Rnd(-1) resets the generator so the Randomize that follows gives the same sequence on
        ' every call with the same seed.
        Rnd(-1)
        Randomize(Len(Password)) 'initialize random number generator
        For ByN = 1 To Len(Password) 'calculate code
            ' Each password character adds (position Mod 256) Xor its character code Xor a random
            ' byte, and the sum becomes the seed for the second pass.
            PwCode = PwCode + ((ByN Mod 256) Xor Asc(Mid$(Password, ByN, 1)) Xor Int(Rnd * 256))
        Next
        Rnd(-1)
        Randomize(PwCode) 'initialize random number generator
        For ByN = 1 To Len(Str) 'encrypt
            ' Each character is XORed with the next random byte from 0 to 255; XOR undoes itself
            ' (65 Xor 3 = 66, 66 Xor 3 = 65), so running the same key over the output restores the
            ' input, and an empty string comes back unchanged.
            Mid$(Str, ByN, 1) = Chr(Int(Rnd * 256) Xor Asc(Mid$(Str, ByN, 1)))
        Next
        RndCrypt = Str
    End Function
End Class

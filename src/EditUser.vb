''' <summary>
''' A dialog for creating a new user or editing an existing one in the UserDB table through the
''' typed table adapters. A caller uses launchmode to fill the role list, set editmode and, for
''' edits, load the stored row into the controls before the form is shown modally. The save button
''' branches on editmode. Edits run one update keyed by originaluserid. Creation inserts the row and
''' then opens two PasswordCreation dialogs in turn, for the password and then the reminder question
''' and phrase, storing each against the new id. The two signatory checkboxes together decide
''' whether the signature-name field can be edited.
''' </summary>
Public Class EditUser
    ''' <summary>
    ''' Set only by launchmode to "create" or "edit", and read by the save button to pick its
    ''' branch.
    ''' </summary>
    Dim editmode As String
    ''' <summary>
    ''' Holds the integer id passed to launchmode as a string, and is passed back as the key of
    ''' UpdateQuery.
    ''' </summary>
    Dim originaluserid As String

    Private Sub EditUser_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Fills the Reset_Phrase table, which the same adapter later reads for getNextID and
        ' writes to on creation.
        Reset_PhraseTableAdapter.Fill(ProCalDataSet1.Reset_Phrase)
    End Sub

    ''' <summary>
    ''' Any mode other than "create" or "edit" adds nothing and shows nothing; when userid is
    ''' omitted it is 0.
    ''' </summary>
    Public Sub launchmode(ByVal mode As String, Optional userid As Integer = Nothing)
        If mode = "create" Then
            editmode = mode
            ' The roles are added in this order so that SelectedIndex 0, 1 and 2 line up with the
            ' Select Case in edit mode.
            cboUserLevel.Items.Add("ADMINISTRATOR")
            cboUserLevel.Items.Add("ENGINEER")
            cboUserLevel.Items.Add("TECHNICIAN")
            Me.Text = "Create New User"
            Me.ShowDialog()
        ElseIf mode = "edit" Then
            editmode = mode
            originaluserid = userid
            cboUserLevel.Items.Add("ADMINISTRATOR")
            cboUserLevel.Items.Add("ENGINEER")
            cboUserLevel.Items.Add("TECHNICIAN")
            ' Only the rows that match userid are loaded, so the loop below runs once per matching
            ' user.
            UserDBTableAdapter1.FillByUSerID(ProCalDataSet1.UserDB, userid)
            ' ShowDialog is inside the loop, so the form opens only when a row was found; with no
            ' match, nothing is shown.
            For Each row As ProCalDataSet.UserDBRow In ProCalDataSet1.UserDB
                If IsDBNull(row.Title) = False Then
                    Me.txtTitle.Text = row.Title
                End If
                If IsDBNull(row.FirstName) = False Then
                    Me.txtFirstName.Text = row.FirstName
                End If
                If IsDBNull(row.LastName) = False Then
                    Me.txtLastName.Text = row.LastName
                End If
                If IsDBNull(row.UserName) = False Then
                    Me.txtUserName.Text = row.UserName
                End If
                If IsDBNull(row.Email) = False Then
                    Me.txtEmail.Text = row.Email
                End If
                If IsDBNull(row.DDI) = False Then
                    Me.txtPhoneNumber.Text = row.DDI
                End If
                If IsDBNull(row.Ext) = False Then
                    Me.txtExtension.Text = row.Ext
                End If
                ' A stored role outside the three listed leaves no level selected, and the save
                ' button will then refuse to save.
                Select Case row.UserRole
                    Case "ADMINISTRATOR"
                        Me.cboUserLevel.SelectedIndex = 0
                    Case "ENGINEER"
                        Me.cboUserLevel.SelectedIndex = 1
                    Case "TECHNICIAN"
                        Me.cboUserLevel.SelectedIndex = 2
                End Select
                If IsDBNull(row.Signatory) = False Then
                    ' Signatory drives chkSigAccredited, while Signatory_Traceable below drives
                    ' chkSignatory.
                    Select Case row.Signatory
                        Case False
                            Me.chkSigAccredited.Checked = False
                        Case True
                            Me.chkSigAccredited.Checked = True
                        Case Else
                            Me.chkSigAccredited.Checked = False
                    End Select
                End If
                If IsDBNull(row.Signatory_Traceable) = False Then
                    Select Case row.Signatory_Traceable
                        Case False
                            Me.chkSignatory.Checked = False
                        Case True
                            Me.chkSignatory.Checked = True
                        Case Else
                            Me.chkSignatory.Checked = False
                    End Select
                End If
                If IsDBNull(row.ActiveUser) = False Then
                    Select Case row.ActiveUser
                        Case False
                            Me.chkUserActive.Checked = False
                        Case True
                            Me.chkUserActive.Checked = True
                    End Select
                End If
                If IsDBNull(row.SigName) = False Then
                    txt_SigName.Text = row.SigName
                End If
                Me.btnCreateEdit.Text = "Save Changes"
                Me.Text = "Editing User " & row.UserName
                Me.ShowDialog()

            Next
        End If
    End Sub

    Private Sub btnCreateEdit_Click(sender As Object, e As EventArgs) Handles btnCreateEdit.Click
        If editmode = "edit" Then
            If txtUserName.Text = "" Then
                MsgBox("A User Name must be entered to edit the user")
                Exit Sub
            End If
            If cboUserLevel.SelectedItem = vbNullString Then
                MsgBox("A User Level must be selected to edit the user")
                Exit Sub
            End If

            ' The CheckState of each box is passed, not a Boolean, so an indeterminate box would
            ' send its own value.
            UserDBTableAdapter1.UpdateQuery(txtUserName.Text, txtTitle.Text, txtFirstName.Text, txtLastName.Text, cboUserLevel.SelectedItem.ToString(), txtEmail.Text, txtPhoneNumber.Text, txtExtension.Text, chkSigAccredited.CheckState, chkSignatory.CheckState, chkUserActive.CheckState, txt_SigName.Text, originaluserid)

            Me.Close()
            Exit Sub
        End If
        If txtUserName.Text = "" Then
            MsgBox("A User Name must be entered to create new Users")
            Exit Sub
        End If
        If cboUserLevel.SelectedItem = vbNullString Then
            MsgBox("A User Level must be selected to create new Users")
            Exit Sub
        End If
        ' The new id is the largest stored id plus one, so a maximum of 7 gives 8; if the sum has
        ' no value, the id falls back to 1.
        Dim nextuserid As Nullable(Of Integer) = UserDBTableAdapter1.getmaxid() + 1
        If Not nextuserid.HasValue Then nextuserid = 1
        Try
            ' If this insert fails, the method returns before any password or reminder dialog is
            ' opened.
            UserDBTableAdapter1.InsertQuery(nextuserid.Value, txtUserName.Text, txtTitle.Text, txtFirstName.Text, txtLastName.Text, cboUserLevel.SelectedItem.ToString(), txtEmail.Text, txtPhoneNumber.Text, txtExtension.Text, chkSigAccredited.CheckState, chkSignatory.CheckState, chkUserActive.CheckState, Now.Date.ToString, False, True, txt_SigName.Text)
        Catch ex As Exception
            MsgBox("An erorr occurred while saving new user")
            Exit Sub
        End Try
        ' Mode 1 collects the password. The value is read before Dispose because the dialog is
        ' gone afterwards.
        Dim getpassword As New PasswordCreation
        getpassword.getMode = 1
        getpassword.ShowDialog()
        Dim savedpassword As String = getpassword.savedPassword
        getpassword.Dispose()
        Try
            ' This update targets the row just inserted, so it must come after InsertQuery. On
            ' failure the new row stays and the form closes.
            UserDBTableAdapter1.UpdatePassword(savedpassword, nextuserid.Value)
        Catch ex As Exception
            MsgBox("An error occurred while saving the new user's password: " + ex.Message)
            Me.Close()
            Exit Sub
        End Try
        Dim getquestion As New PasswordCreation
        Dim reminderQuestion As String
        Dim reminderphrase As String
        ' Mode 0 collects the reminder question and phrase for the same new user.
        getquestion.getMode = 0
        getquestion.ShowDialog()
        reminderQuestion = getquestion.ReminderQuestion
        reminderphrase = getquestion.ReminderPhrase
        getquestion.Dispose()
        ' If getNextID throws, for example because it returns no value, the error is swallowed and
        ' the id stays 1.
        Dim resetid As Integer = 1
        Try
            Dim resetidget As Nullable(Of Integer) = Reset_PhraseTableAdapter.getNextID()
            resetid = resetidget.Value
        Catch ex As Exception
        End Try
        ' The phrase row is tied to the new user by nextuserid.
        Reset_PhraseTableAdapter.InsertQuery(resetid, nextuserid.Value, reminderphrase, reminderQuestion)
        MsgBox("New User created successfully!")
        Me.Close()
    End Sub

    ''' <summary>
    ''' The signature name stays editable while either signatory box is checked, and is disabled
    ''' only when both are clear.
    ''' </summary>
    Private Sub chkSignatory_CheckedChanged(sender As Object, e As EventArgs) Handles chkSignatory.CheckedChanged
        If chkSignatory.Checked = True Then
            lbl_Sig.Enabled = True
            txt_SigName.Enabled = True
        Else
            If chkSigAccredited.Checked = False Then
                lbl_Sig.Enabled = False
                txt_SigName.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Mirrors chkSignatory_CheckedChanged, so the order in which the two boxes change does not
    ''' matter.
    ''' </summary>
    Private Sub chkSigAccredited_CheckedChanged(sender As Object, e As EventArgs) Handles chkSigAccredited.CheckedChanged
        If chkSigAccredited.Checked = True Then
            lbl_Sig.Enabled = True
            txt_SigName.Enabled = True
        Else
            If chkSignatory.Checked = False Then
                lbl_Sig.Enabled = False
                txt_SigName.Enabled = False
            End If
        End If
    End Sub
End Class

Public Class PasswordCreation

    ''' <summary>
    ''' The setters discard the value; these properties only read back the text boxes once the
    ''' dialog closes.
    ''' </summary>
    Public Property savedPassword() As String
        Get
            Return Me.TextBox1.Text
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    ''' <summary>
    ''' Reads the same box as savedPassword; which one applies depends on the mode.
    ''' </summary>
    Public Property ReminderQuestion() As String
        Get
            Return Me.TextBox1.Text
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Property ReminderPhrase() As String
        Get
            Return Me.TextBox2.Text
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    'set up modes for the form
    'mode 1 = Password setting
    'mode 2 = Password Resetting
    Private mode As Integer = 0
    ''' <summary>
    ''' Load reads the mode, so set it before showing the form; any value but 1, including the
    ''' default 0, gives the reminder layout.
    ''' </summary>
    Public Property getMode() As Integer
        Get
            Return Me.mode
        End Get
        Set(ByVal value As Integer)
            Me.mode = value
        End Set
    End Property

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        'set a password

        If mode = 1 Then

            'check the passwords are the same first
            If TextBox1.Text <> TextBox2.Text Then
                TextBox2.BackColor = Color.Red
                MsgBox("Passwords do not match")
            Else
                ' Two empty boxes also match, so an empty password closes the dialog.
                Me.Close()
            End If
        Else
            'set a password reset
            'save the security question and its answer 
            If TextBox1.Text.Length > 0 AndAlso TextBox2.Text.Length > 0 Then
                If TextBox1.Text = TextBox2.Text Then
                    MsgBox("Reminder Question and Answer cannot be the same")
                Else
                    Me.Close()
                End If
            End If

        End If

    End Sub

    Private Sub PasswordCreation_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If mode = 1 Then
            Button1.Text = "Save Password"
            lblPassword.Text = "New Password"
            Label1.Text = "Re-Enter Password"
            TextBox1.UseSystemPasswordChar = True
            TextBox2.UseSystemPasswordChar = True
        Else
            Button1.Text = "Save Reminder Phrase"
            lblPassword.Text = "Enter Reminder Question"
            Label1.Text = "Enter Reminder Response"
            ' Clears the designer's asterisk so the question shows in plain text while the answer
            ' stays masked.
            TextBox1.PasswordChar = Nothing
            TextBox2.UseSystemPasswordChar = True
        End If


    End Sub
End Class

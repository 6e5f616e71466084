''' <summary>
''' Shared state for the whole process: the login form stores the chosen user's ID when a name is
''' picked, and the username and logged-in flag after a successful password check.
''' </summary>
Public Class Globals

    Public Shared serverprocallocation As String
    Public Shared username As String = ""
    ''' <summary>
    ''' Set as soon as a name is selected, before any password check, so it can be nonzero while
    ''' loggedin is still False.
    ''' </summary>
    Public Shared userID As Int32 = 0
    Public Shared loggedin As Boolean = False
    Public Shared logfilepath As String = ""
    Public Shared version_number As Integer = 6
    Public Shared major_revision As Integer = 0
    Public Shared minor_revision As Integer = 5
    Public Shared build_date As String = "15/03/2024"

End Class

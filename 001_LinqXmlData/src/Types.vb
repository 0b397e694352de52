''' <summary>
''' Holds the display names of the application's data categories as read-only strings, fixed when an
''' instance is created.
''' </summary>
Public Class Types

    'this class stores the contents of the Application
    Public Sub New()
        MyBase.New()
    End Sub
    ''' <summary>
    ''' Each field is an instance member, so a Types object must be created to read them.
    ''' </summary>
    Public ReadOnly Contacts As String = "Email Contacts"
    Public ReadOnly Passwords As String = "Passwords"
    Public ReadOnly Timetables As String = "School Timetable"
    Public ReadOnly Favourites As String = "Internet Favourites"
    Public ReadOnly Petrol As String = "Petrol Reports"
    Public ReadOnly Stocks As String = "Stock Taking"
    Public ReadOnly Accounts As String = "Accounting"
    Public ReadOnly Appointments As String = "Appointments"
    Public ReadOnly Documents As String = "Documents"
    Public ReadOnly Names As String = "Names"

End Class

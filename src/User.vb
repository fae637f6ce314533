Imports System.Configuration
Imports System.Security.Cryptography
Imports Mono.Data.Sqlite

Namespace Passwordstate

    Public Class User

        ' Adds a local login. The password is kept only as a salted hash; an empty Locale means the
        ' system-wide setting.
        Public Shared Sub AddNewFormsUser(ByVal UserID As String, ByVal FirstName As String, ByVal Surname As String, ByVal EmailAddress As String, ByVal Password As String, ByVal Locale As String, ByVal Department As String, ByVal Office As String, ByVal SiteID As String)

            ' Each call draws a new random 16-byte salt and runs PBKDF2 with 10000 iterations. The
            ' 32-byte result and the salt are stored as Base64 text of 44 and 24 characters.
            ' Checking a password later needs the same salt, iteration count and length.
            Using hash As New Rfc2898DeriveBytes(Password, 16, 10000)
                ' Forms users are always added enabled and with no UserPrincipalName. The argument
                ' order must match the column order of the insert in AddUser.
                AddUser(UserID, FirstName, Surname, EmailAddress, Convert.ToBase64String(hash.Salt), Convert.ToBase64String(hash.GetBytes(32)), Locale, "True", Department, Office, SiteID, "")
            End Using

        End Sub


        ' Adds a domain account, which has no password here.
        Public Shared Sub AddNewADUser(ByVal UserID As String, ByVal FirstName As String, ByVal Surname As String, ByVal EmailAddress As String, ByVal Locale As String, ByVal Enabled As String, ByVal Department As String, ByVal Office As String, ByVal SiteID As String, ByVal UserPrincipalName As String)

            AddUser(UserID, FirstName, Surname, EmailAddress, Nothing, Nothing, Locale, Enabled, Department, Office, SiteID, UserPrincipalName)

        End Sub


        Private Shared Sub AddUser(ParamArray values() As Object)

            Using connection As New SqliteConnection(ConfigurationManager.ConnectionStrings("Database").ConnectionString)
                Dim command As New SqliteCommand("INSERT INTO Users (UserID, FirstName, Surname, EmailAddress, PasswordSalt, PasswordHash, Locale, Enabled, Department, Office, SiteID, UserPrincipalName) VALUES (@0, @1, @2, @3, @4, @5, @6, @7, @8, @9, @10, @11)", connection)
                For index As Integer = 0 To values.Length - 1
                    command.Parameters.AddWithValue("@" & index, values(index))
                Next
                connection.Open()
                command.ExecuteNonQuery()
            End Using

        End Sub

    End Class

End Namespace

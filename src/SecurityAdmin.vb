Imports System.Configuration
Imports System.Web
Imports Mono.Data.Sqlite

Namespace Passwordstate

    Public Class SecurityAdmin

        ' True when the session's user holds the given security-administrator role.
        Public Shared Function QueryIfSecurityAdminRole(ByVal Role As String) As Boolean

            Using connection As New SqliteConnection(ConfigurationManager.ConnectionStrings("Database").ConnectionString)
                Dim command As New SqliteCommand("SELECT COUNT(*) FROM SecurityAdmins WHERE UserID = @UserID AND Role = @Role", connection)
                ' The user comes from the session that Common.QuerySessionStatus fills, so that
                ' call must come first in the request.
                command.Parameters.AddWithValue("@UserID", HttpContext.Current.Session("UserID"))
                command.Parameters.AddWithValue("@Role", Role)
                connection.Open()
                ' COUNT(*) always yields one row, so ExecuteScalar never returns null here.
                ' Duplicate role rows still give True.
                Return CInt(command.ExecuteScalar()) > 0
            End Using

        End Function

    End Class

End Namespace

Imports System.Configuration
Imports Mono.Data.Sqlite

Namespace Passwordstate

    Public Class SiteLocation

        ' Each non-empty condition is text that SiteLocation must contain.
        Public Shared Function QuerySiteLocations(ByVal SearchConditions() As String) As DataTable

            Using connection As New SqliteConnection(ConfigurationManager.ConnectionStrings("Database").ConnectionString)
                Dim command As New SqliteCommand("SELECT SiteID, SiteLocation FROM SiteLocations WHERE 1 = 1", connection)
                ' An empty array, or one holding only empty strings, gives every site. A null
                ' array throws at Length.
                For index As Integer = 0 To SearchConditions.Length - 1
                    If SearchConditions(index) <> "" Then
                        ' Each condition binds its own parameter, named after its array index, so
                        ' the names stay unique even where empty entries are skipped. For {"r",
                        ' "a"}, Berlin has an r but no a, so only Paris is kept.
                        command.CommandText &= " AND SiteLocation LIKE '%' || @Condition" & index & " || '%'"
                        command.Parameters.AddWithValue("@Condition" & index, SearchConditions(index))
                    End If
                Next
                command.CommandText &= " ORDER BY SiteLocation"

                Dim dt As New DataTable
                Call New SqliteDataAdapter(command).Fill(dt)
                Return dt
            End Using

        End Function

    End Class

End Namespace

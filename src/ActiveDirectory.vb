Imports System.Configuration
Imports Mono.Data.Sqlite

Namespace Passwordstate

    ''' <summary>
    ''' Every method here opens its own connection from the "Database" connection string and closes
    ''' it before returning.
    ''' </summary>
    Public Class ActiveDirectory

        ' SearchBy names a column of ADDomains and SearchValue the text it must contain; Enabled
        ' "True" lists only the enabled domains.
        Public Shared Function QueryADDomains(ByVal SearchBy As String, ByVal SearchValue As String, ByVal Enabled As String) As DataTable

            Using connection As New SqliteConnection(ConfigurationManager.ConnectionStrings("Database").ConnectionString)
                ' WHERE 1 = 1 lets each optional filter below be appended as an AND clause,
                ' whether or not an earlier filter was added.
                Dim command As New SqliteCommand("SELECT ADDomainNetBIOS, SiteID, DefaultDomain FROM ADDomains WHERE 1 = 1", connection)
                If SearchBy <> "" Then
                    ' SearchBy goes into the SQL as a backquoted column name, with each backquote
                    ' in it doubled so it stays inside the quotes. SearchValue is bound as a
                    ' parameter, and SQLite's LIKE ignores ASCII case, so "ar" matches PARIS.
                    command.CommandText &= " AND `" & SearchBy.Replace("`", "``") & "` LIKE '%' || @SearchValue || '%'"
                    command.Parameters.AddWithValue("@SearchValue", SearchValue)
                End If
                ' Any other value, such as "False" or "", keeps disabled domains in the list.
                If Enabled = "True" Then
                    command.CommandText &= " AND Enabled = 'True'"
                End If
                command.CommandText &= " ORDER BY ADDomainNetBIOS"

                Dim dt As New DataTable
                ' Fill opens the closed connection itself and closes it again, which is why no
                ' Open call comes before it.
                Call New SqliteDataAdapter(command).Fill(dt)
                Return dt
            End Using

        End Function

    End Class

End Namespace

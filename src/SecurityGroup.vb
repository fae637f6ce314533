Imports System.Configuration
Imports Mono.Data.Sqlite

Namespace Passwordstate

    Public Class SecurityGroup

        ' One row per local security group whose name contains SecurityGroupName. UserID holds the
        ' given UserID where that user is already a member of the group, else "".
        Public Shared Function QueryLocalSecurityGroupsForUser(ByVal UserID As String, ByVal SecurityGroupName As String) As DataTable

            Using connection As New SqliteConnection(ConfigurationManager.ConnectionStrings("Database").ConnectionString)
                ' The user test sits in the join condition rather than in WHERE, so groups the
                ' user is not in still come back, with a null m.UserID that IFNULL turns into "".
                ' Moved into WHERE, it would drop those groups. Two membership rows for one user
                ' and group would list that group twice.
                Dim command As New SqliteCommand("SELECT g.SecurityGroupID, g.SecurityGroupName, g.Description, g.SiteID, IFNULL(m.UserID, '') AS UserID " &
                    "FROM SecurityGroups g LEFT JOIN SecurityGroupMembers m ON m.SecurityGroupID = g.SecurityGroupID AND m.UserID = @UserID " &
                    "WHERE g.SecurityGroupName LIKE '%' || @SecurityGroupName || '%' ORDER BY g.SecurityGroupName", connection)
                command.Parameters.AddWithValue("@UserID", UserID)
                command.Parameters.AddWithValue("@SecurityGroupName", SecurityGroupName)

                Dim dt As New DataTable
                Call New SqliteDataAdapter(command).Fill(dt)
                Return dt
            End Using

        End Function


        ''' <summary>
        ''' Adds one membership row, after which QueryLocalSecurityGroupsForUser reports the UserID
        ''' for this group. The group name and full name are stored in the row as given, not looked
        ''' up.
        ''' </summary>
        Public Shared Sub AddUserToSecurityGroup(ByVal SecurityGroupID As String, ByVal SecurityGroupName As String, ByVal FullName As String, ByVal UserID As String)

            Using connection As New SqliteConnection(ConfigurationManager.ConnectionStrings("Database").ConnectionString)
                Dim command As New SqliteCommand("INSERT INTO SecurityGroupMembers (SecurityGroupID, SecurityGroupName, FullName, UserID) VALUES (@SecurityGroupID, @SecurityGroupName, @FullName, @UserID)", connection)
                command.Parameters.AddWithValue("@SecurityGroupID", SecurityGroupID)
                command.Parameters.AddWithValue("@SecurityGroupName", SecurityGroupName)
                command.Parameters.AddWithValue("@FullName", FullName)
                command.Parameters.AddWithValue("@UserID", UserID)
                connection.Open()
                command.ExecuteNonQuery()
            End Using

        End Sub

    End Class

End Namespace

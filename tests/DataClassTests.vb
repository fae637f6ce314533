Imports System.IO
Imports System.Security.Cryptography
Imports NUnit.Framework
Imports Passwordstate

' The rules that the page's jobs rest on, in the data classes, on a database of their own.
<TestFixture>
Public Class DataClassTests
    ''' <summary>
    ''' A random folder for each fixture instance, removed with all its contents in DeleteDatabase.
    ''' </summary>
    Private ReadOnly _folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())

    <OneTimeSetUp>
    Public Sub CreateDatabase()
        Directory.CreateDirectory(_folder)
        Site.CreateDatabase(_folder)
        ' This must run before any data class opens a connection. One-time setup runs once, before
        ' every test of the fixture.
        AppDomain.CurrentDomain.SetData("DataDirectory", _folder & "/")
    End Sub

    <OneTimeTearDown>
    Public Sub DeleteDatabase()
        Directory.Delete(_folder, True)
    End Sub

    Private Shared Function Column(dt As DataTable, name As String) As String()
        ' Row order is kept, so each assertion also checks the ORDER BY of the query.
        Return dt.Rows.Cast(Of DataRow)().Select(Function(row) row(name).ToString()).ToArray()
    End Function

    <Test>
    Public Sub EachNonEmptySiteConditionMustBeContained()
        CollectionAssert.AreEqual({"Berlin", "Paris"}, Column(SiteLocation.QuerySiteLocations({""}), "SiteLocation"))
        ' "R" still matches both sites, because LIKE ignores ASCII case, and the empty second
        ' condition adds no filter.
        CollectionAssert.AreEqual({"Berlin", "Paris"}, Column(SiteLocation.QuerySiteLocations({"R", ""}), "SiteLocation"))
        CollectionAssert.AreEqual({"Paris"}, Column(SiteLocation.QuerySiteLocations({"r", "a"}), "SiteLocation"))
    End Sub

    <Test>
    Public Sub DomainsFilterByEnabledAndByAColumn()
        CollectionAssert.AreEqual({"CORP", "PARIS"}, Column(ActiveDirectory.QueryADDomains("", "", "True"), "ADDomainNetBIOS"))
        ' "False" does not filter by Enabled, so OLD, which "True" hides, appears.
        CollectionAssert.AreEqual({"CORP", "OLD", "PARIS"}, Column(ActiveDirectory.QueryADDomains("", "", "False"), "ADDomainNetBIOS"))
        CollectionAssert.AreEqual({"PARIS"}, Column(ActiveDirectory.QueryADDomains("ADDomainNetBIOS", "ar", "True"), "ADDomainNetBIOS"))
    End Sub

    <Test>
    Public Sub GroupsCarryTheUserIDOnlyWhereTheUserIsAMember()
        Dim groups As DataTable = SecurityGroup.QueryLocalSecurityGroupsForUser("olduser", "")
        ' Groups come back in name order, one row each, and only the second has olduser as a
        ' member.
        CollectionAssert.AreEqual({"", "olduser", "", "", ""}, Column(groups, "UserID"))
        CollectionAssert.AreEqual({"Paris Finance", "Paris IT"}, Column(SecurityGroup.QueryLocalSecurityGroupsForUser("olduser", "paris"), "SecurityGroupName"))
    End Sub

    <Test>
    Public Sub PasswordsAreKeptAsSaltedHashes()
        User.AddNewFormsUser("hash1", "A", "B", "", "Secret#1", "", "", "", "0")
        ' The same password is stored twice, and the two hashes must differ, which only the random
        ' salt drawn on each call can cause.
        User.AddNewFormsUser("hash2", "A", "B", "", "Secret#1", "", "", "", "0")
        Dim rows As String() = Site.Query(_folder, "SELECT PasswordSalt, PasswordHash FROM Users WHERE UserID LIKE 'hash%' ORDER BY UserID").Split({vbLf}, StringSplitOptions.None)
        Assert.AreNotEqual(rows(0).Split("|"c)(1), rows(1).Split("|"c)(1))
        Dim saltAndHash As String() = rows(0).Split("|"c)
        ' Rebuilding the hash from the stored salt, with the same iteration count and 32 bytes,
        ' must give the stored hash. This is the check a sign-in needs.
        Using hash As New Rfc2898DeriveBytes("Secret#1", Convert.FromBase64String(saltAndHash(0)), 10000)
            Assert.AreEqual(saltAndHash(1), Convert.ToBase64String(hash.GetBytes(32)))
        End Using
    End Sub
End Class

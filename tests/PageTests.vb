Imports NUnit.Framework

' One test a job of the page, through the site as start.sh serves it.
<TestFixture>
Public Class PageTests
    ''' <summary>
    ''' One site, and so one database, serves every test in this fixture, so rows saved by one test
    ''' remain for the next; each save test looks up only its own user ID.
    ''' </summary>
    Private _site As Site

    <OneTimeSetUp>
    Public Sub StartSite()
        _site = New Site()
    End Sub

    <OneTimeTearDown>
    Public Sub StopSite()
        _site.Dispose()
    End Sub

    ''' <summary>
    ''' Every admin test starts here, and the 200 check fails the test at the page load rather than
    ''' at a later, less telling assertion.
    ''' </summary>
    Private Function OpenAsAdmin() As Browser
        Dim browser As New Browser(_site, "dom\admin", "admin")
        browser.Open()
        Assert.AreEqual(200, browser.Status)
        Return browser
    End Function

    <Test>
    Public Sub OpensWithSitesDomainsLocalesAndTheInternalGroups()
        Dim browser As Browser = OpenAsAdmin()
        CollectionAssert.AreEqual({"Internal", "Berlin", "Paris"}, browser.Texts("Sites"))
        ' The local login entry comes first, ahead of the domains, and CORP is the one selected
        ' when the page opens.
        CollectionAssert.AreEqual({"Create Local Login Account", "CORP", "PARIS"}, browser.Texts("ADDomainComboBox"))
        Assert.AreEqual("CORP", browser.SelectedText("ADDomainComboBox"))
        Assert.AreEqual("Use System Wide Locale Setting", browser.Texts("LocaleComboBox")(0))
        CollectionAssert.AreEqual({"Auditors", "Backup Operators"}, browser.Texts("SearchResultsListBox"))
    End Sub

    <Test>
    Public Sub UserWithoutTheRoleIsSentAway()
        Dim browser As New Browser(_site, "dom\jdoe", "jdoe")
        browser.Open()
        Assert.AreEqual(302, browser.Status)
        StringAssert.EndsWith("/error/nonsecurityadmin.aspx", browser.Location)
    End Sub

    <Test>
    Public Sub FormsBasedAuthenticationAsksForAPasswordAndNoDomain()
        ' A second site with its own folder, database and port, with web.config switched to forms
        ' authentication; Using stops and deletes it at the end of this test.
        Using formsSite As New Site(formsBasedAuthentication:=True)
            Dim browser As New Browser(formsSite, "dom\admin", "admin")
            browser.Open()
            Assert.AreEqual(200, browser.Status)
            Assert.IsFalse(browser.Shows("AD_UI1"))
            Assert.IsTrue(browser.Shows("AD_UI2"))
            ' Switching to site 1 and back to site 0 must still end on the first site's groups.
            browser.Post("Sites", "1", "__EVENTTARGET", "Sites")
            browser.Post("Sites", "0", "__EVENTTARGET", "Sites")
            Assert.AreEqual(200, browser.Status)
            CollectionAssert.AreEqual({"Auditors", "Backup Operators"}, browser.Texts("SearchResultsListBox"))
        End Using
    End Sub

    <Test>
    Public Sub SiteChangeSelectsItsDomainAndListsItsGroups()
        Dim browser As Browser = OpenAsAdmin()
        ' Name and value pairs as in a form post; __EVENTTARGET names the control whose change
        ' causes the postback.
        browser.Post("Sites", "1", "__EVENTTARGET", "Sites")
        Assert.AreEqual("PARIS", browser.SelectedText("ADDomainComboBox"))
        CollectionAssert.AreEqual({"Paris Finance", "Paris IT"}, browser.Texts("SearchResultsListBox"))
    End Sub

    <Test>
    Public Sub LocalLoginAsksForAPasswordAndADomainForAUserPrincipalName()
        Dim browser As Browser = OpenAsAdmin()
        ' An empty domain value picks the local login entry, which shows the password fields;
        ' value 0 picks a domain and shows the user principal name fields instead.
        browser.Post("ADDomainComboBox", "", "__EVENTTARGET", "ADDomainComboBox")
        Assert.IsTrue(browser.Shows("AD_UI2"))
        Assert.IsFalse(browser.Shows("UserPrincipalNameFields"))
        browser.Post("ADDomainComboBox", "0", "__EVENTTARGET", "ADDomainComboBox")
        Assert.IsFalse(browser.Shows("AD_UI2"))
        Assert.IsTrue(browser.Shows("UserPrincipalNameFields"))
    End Sub

    <Test>
    Public Sub SearchFiltersTheGroupsByName()
        Dim browser As Browser = OpenAsAdmin()
        ' An image button posts its click as name.x and name.y, so these two fields stand for a
        ' click on SearchButton.
        browser.Post("SearchTextBox", "audit", "SearchButton.x", "1", "SearchButton.y", "1")
        CollectionAssert.AreEqual({"Auditors"}, browser.Texts("SearchResultsListBox"))
    End Sub

    <Test>
    Public Sub GrantAndRevokeMoveTheSelectedGroupsOnTheGroupsTab()
        Dim browser As Browser = OpenAsAdmin()
        ' Argument 1 switches the tab strip to the groups tab.
        browser.Post("__EVENTTARGET", "RadTabStrip1", "__EVENTARGUMENT", "1")
        ' Posting the same list name twice selects two items, values 1 and 2; both move, leaving
        ' the search list empty.
        browser.Post("SearchResultsListBox", "1", "SearchResultsListBox", "2", "GrantButton", ">>")
        CollectionAssert.IsEmpty(browser.Texts("SearchResultsListBox"))
        CollectionAssert.AreEqual({"Auditors", "Backup Operators"}, browser.Texts("AddSecurityGroupListBox"))
        ' Revoking value 2 returns Backup Operators, so each group keeps its value across the
        ' move.
        browser.Post("AddSecurityGroupListBox", "2", "RevokeButton", "<<")
        CollectionAssert.AreEqual({"Backup Operators"}, browser.Texts("SearchResultsListBox"))
        CollectionAssert.AreEqual({"Auditors"}, browser.Texts("AddSecurityGroupListBox"))
        ' The details panel stays hidden, so the page is still on the groups tab after the grant
        ' and revoke posts.
        StringAssert.Contains("<div id=""DetailsPage"" style=""display:none;"">", browser.Html)
    End Sub

    <Test>
    Public Sub SaveWithADomainAddsTheUserAndTheGrantedGroups()
        Dim browser As Browser = OpenAsAdmin()
        browser.Post("SearchResultsListBox", "1", "GrantButton", ">>")
        browser.Post("UserID", "JSmith", "FirstName", "John", "Surname", "Smith", "UserPrincipalName", "jsmith@corp.example", "__EVENTTARGET", "SaveButton")
        Assert.AreEqual(302, browser.Status)
        StringAssert.EndsWith("/admin/users/default.aspx", browser.Location)
        ' The stored ID is the lower-cased domain and user joined by a backslash, corp\jsmith,
        ' with no password hash; IFNULL turns a missing hash into an empty last column.
        Assert.AreEqual("corp\jsmith|John|Smith|jsmith@corp.example|True|", _site.Sql("SELECT UserID, FirstName, Surname, UserPrincipalName, Enabled, IFNULL(PasswordHash, '') FROM Users WHERE UserID LIKE '%jsmith'"))
        ' The membership row keeps the user ID as typed, JSmith, not the domain form.
        Assert.AreEqual("1|Auditors|John Smith|JSmith", _site.Sql("SELECT * FROM SecurityGroupMembers WHERE UserID = 'JSmith'"))
    End Sub

    <Test>
    Public Sub SaveWithALocalLoginKeepsOnlyAHashOfThePassword()
        Dim browser As Browser = OpenAsAdmin()
        browser.Post("ADDomainComboBox", "", "__EVENTTARGET", "ADDomainComboBox")
        ' The padded ID is expected back trimmed and lower-cased as local1, with no domain prefix;
        ' three non-empty columns mean ID, salt and hash were all stored.
        browser.Post("UserID", "  Local1 ", "FirstName", "Lou", "Password", "Secret#1", "__EVENTTARGET", "SaveButton")
        Assert.AreEqual(302, browser.Status)
        Dim row As String = _site.Sql("SELECT UserID, PasswordSalt, PasswordHash FROM Users WHERE UserID LIKE '%local1%'")
        StringAssert.StartsWith("local1|", row)
        StringAssert.DoesNotContain("Secret#1", row)
        Assert.AreEqual(3, row.Split("|"c).Count(Function(column) column <> ""))
    End Sub

    <Test>
    Public Sub SaveAndAddAnotherComesBackWithTheDomain()
        Dim browser As Browser = OpenAsAdmin()
        ' Site 1 selects the PARIS domain, which then shows up both in the stored ID and as
        ' Domain=1 in the redirect.
        browser.Post("Sites", "1", "__EVENTTARGET", "Sites")
        browser.Post("UserID", "Anna", "FirstName", "Anna", "__EVENTTARGET", "SaveAddButton")
        Assert.AreEqual(302, browser.Status)
        StringAssert.EndsWith("/admin/users/add.aspx?Domain=1", browser.Location)
        Assert.AreEqual("paris\anna", _site.Sql("SELECT UserID FROM Users WHERE UserID LIKE '%anna'"))
    End Sub

    <Test>
    Public Sub CancelSavesNothing()
        Dim browser As Browser = OpenAsAdmin()
        browser.Post("UserID", "Nobody", "FirstName", "No", "__EVENTTARGET", "CancelButton")
        Assert.AreEqual(302, browser.Status)
        StringAssert.EndsWith("/admin/users/default.aspx", browser.Location)
        Assert.AreEqual("0", _site.Sql("SELECT COUNT(*) FROM Users WHERE UserID LIKE '%nobody'"))
    End Sub

    <Test>
    Public Sub WithNoDomainSetUpTheUserIsSentToRecordNotFoundAndWithNoDefaultThePageOpens()
        ' Copies the domains to table Kept and empties ADDomains; sqlite3 reads both statements
        ' from the one input.
        _site.Sql("CREATE TABLE Kept AS SELECT * FROM ADDomains; DELETE FROM ADDomains;")
        Try
            Dim browser As New Browser(_site, "dom\admin", "admin")
            browser.Open()
            Assert.AreEqual(302, browser.Status)
            StringAssert.EndsWith("/error/recordnotfound.aspx", browser.Location)
            ' Restores the domains with none marked default; the page must then open on the first
            ' site's groups.
            _site.Sql("INSERT INTO ADDomains SELECT * FROM Kept; UPDATE ADDomains SET DefaultDomain = 'False';")
            browser = New Browser(_site, "dom\admin", "admin")
            browser.Open()
            Assert.AreEqual(200, browser.Status)
            CollectionAssert.AreEqual({"Auditors", "Backup Operators"}, browser.Texts("SearchResultsListBox"))
        Finally
            ' Runs even when an assertion fails, so later tests on the shared site see the
            ' original domains and Kept is gone.
            _site.Sql("DELETE FROM ADDomains; INSERT INTO ADDomains SELECT * FROM Kept; DROP TABLE Kept;")
        End Try
    End Sub
End Class

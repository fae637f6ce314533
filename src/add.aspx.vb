Imports System.Web.UI.WebControls
Imports System.Web.UI
Imports System.Web
Imports System.Drawing
Imports System.Globalization
Imports Telerik.Web.UI
Imports System.Reflection
Imports Passwordstate

Partial Class admin_users_add
    Inherits Page

    ''' <summary>
    ''' On the first request this builds the whole form: it checks the session, blocks users without
    ''' the "PS User Accounts" role, fills the locale, site and security-group lists, and switches
    ''' between the forms and Active Directory layouts. On a postback it only copies Password.Text
    ''' into the field's value attribute, so the entered text is rendered back into the box when the
    ''' page returns.
    ''' </summary>
    Protected Sub Page_Load(sender As Object, e As EventArgs) Handles Me.Load

        If Page.IsPostBack = False Then

            Common.QuerySessionStatus(Page.Request.Url.AbsolutePath)

            litHead.Text = Environment.NewLine & Common.ReturnCSSStyling()

            UserID.Focus()

            If SecurityAdmin.QueryIfSecurityAdminRole("PS User Accounts") = False Then
                ' Passing True ends the response, so none of the list loading below runs for a
                ' user without the role.
                Response.Redirect("/error/nonsecurityadmin.aspx", True)
            End If

            PopulateLocaleCombobox()

            QuerySites()

            ' In forms mode the domain combobox is never filled and every new account needs a
            ' password. In AD mode the password validator stays off until the local login item is
            ' picked in ADDomainComboBox_SelectedIndexChanged.
            If HttpContext.Current.Session("FormsBasedAuthentication") = True Then
                AD_UI1.Visible = False
                AD_UI2.Visible = True
                UserPrincipalNameFields.Visible = False
                Password_RequiredFieldValidator.Enabled = True
            Else
                AD_UI1.Visible = True
                AD_UI2.Visible = False
                QueryADDomains()
                Password_RequiredFieldValidator.Enabled = False

                ' Selects the item whose text equals Session("DefaultDomain"). If none matches,
                ' such as when no domain is flagged as default, the selection is left unchanged.
                If ADDomainComboBox.Items.FindItemByText(Session("DefaultDomain")) IsNot Nothing Then
                    ADDomainComboBox.Items.FindItemByText(Session("DefaultDomain")).Selected = True
                End If
            End If

            ' The Then branch is empty. PreSelectSiteLocation matches against ADDomainComboBox
            ' items, and only QueryADDomains fills that box, which happens only in AD mode.
            If HttpContext.Current.Session("FormsBasedAuthentication") = True Then
            Else
                PreSelectSiteLocation()
            End If

            ' Empty filters load every group the query returns, but QueryLocalSecurityGroups still
            ' keeps only rows for the selected site.
            QueryLocalSecurityGroups("", "")
        Else
            Password.Attributes("value") = Password.Text
        End If

    End Sub


    ''' <summary>
    ''' Domain items carry their SiteID as the value, so a site picks the domain with the same ID.
    ''' For example, a site with SiteID 3 selects the first domain item whose value is "3". If no
    ''' domain matches, the selection stays as it was. The non-Internal branch leaves the password
    ''' validator in whatever state it already had.
    ''' </summary>
    Sub PreSelectSiteLocation()

        ' The "Internal" site uses the default domain, where one is listed, and requires a password.
        If Sites.SelectedItem.Text = "Internal" Then
            Password_RequiredFieldValidator.Enabled = True
            If ADDomainComboBox.Items.FindItemByText(Session("DefaultDomain")) IsNot Nothing Then
                ADDomainComboBox.Items.FindItemByText(Session("DefaultDomain")).Selected = True
            End If
        Else
            If ADDomainComboBox.FindItemByValue(Sites.SelectedValue) IsNot Nothing Then
                ADDomainComboBox.FindItemByValue(Sites.SelectedValue).Selected = True
            End If
        End If

    End Sub


    Sub QuerySites()

        Dim SearchConditions(0) As String
        SearchConditions(0) = ""

        Dim dt As DataTable = SiteLocation.QuerySiteLocations(SearchConditions)
        Dim x As Integer = 0

        For Each row As DataRow In dt.Rows
            Dim Combo As New RadComboBoxItem

            Combo.Text = row("SiteLocation").ToString()
            Combo.Value = row("SiteID")

            ' Rows are inserted at increasing positions, so they keep the table's order.
            Sites.Items.Insert(x, Combo)
            x += 1
        Next

        Dim item As New RadComboBoxItem
        item.Text = "Internal"
        item.Value = "0"
        ' Inserting at position 0 after the loop pushes every site down, so "Internal", with value
        ' "0", is always the first entry.
        Sites.Items.Insert(0, item)

        Sites.DataBind()
        dt.Dispose()

    End Sub


    Protected Sub CancelButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CancelButton.Click

        Response.Redirect("default.aspx")

    End Sub


    Sub PopulateLocaleCombobox()

        Dim x As Integer = 0
        Dim cultures() As CultureInfo = CultureInfo.GetCultures(CultureTypes.SpecificCultures Or CultureTypes.InstalledWin32Cultures)
        Dim Combo As RadComboBoxItem

        For Each country As CultureInfo In cultures
            Combo = New RadComboBoxItem()
            ' Each item shows the culture's name and short date format, for example "English
            ' (United States) - M/d/yyyy", with the value "en-US".
            Combo.Text = country.DisplayName & " - " & country.DateTimeFormat.ShortDatePattern
            Combo.Value = country.Name

            LocaleComboBox.Items.Insert(x, Combo)
            x += 1
        Next

        ' The list is sorted before the two fixed entries are added, so "Use System Wide Locale
        ' Setting" (empty value) stays at index 0 and the separator stays at index 1.
        LocaleComboBox.Items.Sort()

        Dim Item0 As New RadComboBoxItem
        Item0.Text = "Use System Wide Locale Setting"
        Item0.Value = ""
        LocaleComboBox.Items.Insert(0, Item0)

        Dim Item1 As New RadComboBoxItem
        Item1.Text = ""
        Item1.IsSeparator = True
        Item1.BackColor = Color.FromArgb(134, 146, 158)
        LocaleComboBox.Items.Insert(1, Item1)

    End Sub


    Sub QueryLocalSecurityGroups(ByVal UserID As String, ByVal SecurityGroupName As String)

        Dim dt As New DataTable
        ' The list is cleared first, so each call replaces the results. An empty table leaves the
        ' list empty.
        SearchResultsListBox.Items.Clear()


        dt = SecurityGroup.QueryLocalSecurityGroupsForUser(UserID, SecurityGroupName)

        If dt.Rows.Count = 0 Then
        Else
            For Each row As DataRow In dt.Rows

                Dim Item1 As New RadListBoxItem(row("SecurityGroupName").ToString(), row("SecurityGroupID").ToString())
                Item1.ImageUrl = "~/images/securitygroupslocal_12x12.png"
                Item1.ToolTip = row("Description").ToString()

                ' A row is listed only when its UserID column is blank and its SiteID equals the
                ' selected site's value. With "Internal" selected, that means rows whose SiteID is
                ' "0".
                If row("UserID").ToString() = "" And row("SiteID").ToString() = Sites.SelectedValue Then
                    SearchResultsListBox.Items.Add(Item1)
                End If

            Next
        End If

        dt.Dispose()

    End Sub


    Protected Sub GrantButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles GrantButton.Click

        ' The loop runs from the last index down to 0 and adds SelectedItem once for each selected
        ' index it finds.
        For index As Integer = SearchResultsListBox.Items.Count - 1 To 0 Step -1
            If SearchResultsListBox.Items(index).Selected Then
                AddSecurityGroupListBox.Items.Add(SearchResultsListBox.SelectedItem)
            End If
        Next

        ' The source list is re-sorted and its selection cleared, so the next grant starts with
        ' nothing selected.
        SearchResultsListBox.SortItems()
        SearchResultsListBox.ClearSelection()

    End Sub


    Protected Sub RevokeButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles RevokeButton.Click

        For index As Integer = AddSecurityGroupListBox.Items.Count - 1 To 0 Step -1
            If AddSecurityGroupListBox.Items(index).Selected Then
                SearchResultsListBox.Items.Add(AddSecurityGroupListBox.SelectedItem)
            End If
        Next

        ' Revoke re-sorts the search results the same way, so returned groups go back into their
        ' sorted place.
        SearchResultsListBox.SortItems()
        SearchResultsListBox.ClearSelection()

    End Sub


    Sub QueryADDomains()

        Dim dt As New DataTable

        dt = ActiveDirectory.QueryADDomains("", "", "True")

        If dt.Rows.Count = 0 Then
            HttpContext.Current.Session("FunctionCall") = "Page = " & Me.Page.Request.Url.AbsolutePath & ", Method = " & MethodBase.GetCurrentMethod.Name
            ' The redirect ends the response, so nothing below runs when no domain is set up.
            Response.Redirect("/error/recordnotfound.aspx", True)
        Else
            For Each row As DataRow In dt.Rows
                ' Each item's text is the domain's NetBIOS name and its value is the SiteID as
                ' text. PreSelectSiteLocation relies on that value.
                Dim Combo As New RadComboBoxItem(row("ADDomainNetBIOS"), row("SiteID").ToString())

                ADDomainComboBox.Items.Add(Combo)

                ' If several rows are flagged as default, the last one wins. If none is flagged,
                ' the session keeps whatever value an earlier request stored.
                If row("DefaultDomain") = "True" Then
                    Session("DefaultDomain") = row("ADDomainNetBIOS")
                End If
            Next
        End If

        dt.Dispose()

        Dim item1 As New RadComboBoxItem
        ' This is added after the loop at index 0, so it always leads the list. Its empty value is
        ' what the save handlers test for to create a forms login instead of a domain one.
        item1.Text = "Create Local Login Account"
        item1.Value = ""
        ADDomainComboBox.Items.Insert(0, item1)

    End Sub


    Protected Sub SaveButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SaveButton.Click

        If HttpContext.Current.Session("FormsBasedAuthentication") = True Or ADDomainComboBox.SelectedValue = "" Then
            Passwordstate.User.AddNewFormsUser(LCase(UserID.Text.Trim()), FirstName.Text, Surname.Text, EmailAddress.Text, Password.Text, LocaleComboBox.SelectedValue, Department.Text, Office.Text, Sites.SelectedValue)
        Else
            Passwordstate.User.AddNewADUser(LCase(ADDomainComboBox.SelectedItem.Text & "\" & UserID.Text), FirstName.Text, Surname.Text, EmailAddress.Text, LocaleComboBox.SelectedValue, "True", Department.Text, Office.Text, Sites.SelectedValue, UserPrincipalName.Text)
        End If

        ' Each chosen group gets its ID, name, the full name "FirstName Surname" and the raw
        ' UserID.Text, without the domain prefix or lowercasing.
        For index As Integer = AddSecurityGroupListBox.Items.Count - 1 To 0 Step -1
            SecurityGroup.AddUserToSecurityGroup(AddSecurityGroupListBox.Items(index).Value, AddSecurityGroupListBox.Items(index).Text, FirstName.Text & " " & Surname.Text, UserID.Text)
        Next

        Response.Redirect("default.aspx")

    End Sub


    ''' <summary>
    ''' This saves exactly as SaveButton_Click does, then reloads this page for another entry. The
    ''' Domain query value is the selected domain item's value (its SiteID text, or empty for a
    ''' local login), URL-encoded.
    ''' </summary>
    Protected Sub SaveAddButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SaveAddButton.Click

        If HttpContext.Current.Session("FormsBasedAuthentication") = True Or ADDomainComboBox.SelectedValue = "" Then
            Passwordstate.User.AddNewFormsUser(LCase(UserID.Text.Trim()), FirstName.Text, Surname.Text, EmailAddress.Text, Password.Text, LocaleComboBox.SelectedValue, Department.Text, Office.Text, Sites.SelectedValue)
        Else
            Passwordstate.User.AddNewADUser(LCase(ADDomainComboBox.SelectedItem.Text & "\" & UserID.Text), FirstName.Text, Surname.Text, EmailAddress.Text, LocaleComboBox.SelectedValue, "True", Department.Text, Office.Text, Sites.SelectedValue, UserPrincipalName.Text)
        End If

        For index As Integer = AddSecurityGroupListBox.Items.Count - 1 To 0 Step -1
            SecurityGroup.AddUserToSecurityGroup(AddSecurityGroupListBox.Items(index).Value, AddSecurityGroupListBox.Items(index).Text, FirstName.Text & " " & Surname.Text, UserID.Text)
        Next

        Response.Redirect("add.aspx?Domain=" & HttpContext.Current.Server.UrlEncode(ADDomainComboBox.SelectedValue))

    End Sub


    Protected Sub ADDomainComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As Telerik.Web.UI.RadComboBoxSelectedIndexChangedEventArgs) Handles ADDomainComboBox.SelectedIndexChanged

        ' The local login item is matched by its text, not its value. It shows both UI panels,
        ' hides the UPN fields and requires a password. A domain item hides the second panel and
        ' shows the UPN fields instead.
        If ADDomainComboBox.SelectedItem.Text = "Create Local Login Account" Then
            AD_UI1.Visible = True
            AD_UI2.Visible = True
            UserPrincipalNameFields.Visible = False
            Password_RequiredFieldValidator.Enabled = True
        Else
            AD_UI1.Visible = True
            AD_UI2.Visible = False
            UserPrincipalNameFields.Visible = True
            Password_RequiredFieldValidator.Enabled = False
        End If

        UserID.Focus()

    End Sub


    Private Sub SearchButton_Click(ByVal sender As Object, ByVal e As ImageClickEventArgs) Handles SearchButton.Click
        ' The search passes no user ID. Results are still limited to the selected site's
        ' unassigned groups.
        QueryLocalSecurityGroups("", SearchTextBox.Text)
    End Sub


    Private Sub Sites_SelectedIndexChanged(ByVal sender As Object, ByVal e As Telerik.Web.UI.RadComboBoxSelectedIndexChangedEventArgs) Handles Sites.SelectedIndexChanged
        ' The domain is picked again first, then the groups are reloaded for the new site using
        ' the typed user ID.
        PreSelectSiteLocation()
        QueryLocalSecurityGroups(UserID.Text, "")
    End Sub

End Class

INSERT INTO SecurityAdmins (UserID, Role) VALUES ('dom\admin', 'PS User Accounts');
INSERT INTO SiteLocations (SiteID, SiteLocation) VALUES (1, 'Paris'), (2, 'Berlin');
INSERT INTO ADDomains (ADDomainNetBIOS, SiteID, DefaultDomain, Enabled) VALUES ('CORP', 0, 'True', 'True'), ('PARIS', 1, 'False', 'True'), ('OLD', 2, 'False', 'False');
INSERT INTO SecurityGroups (SecurityGroupID, SecurityGroupName, Description, SiteID) VALUES
    (1, 'Auditors', 'Audit', 0), (2, 'Backup Operators', 'Backups', 0),
    (3, 'Paris Finance', 'Finance', 1), (4, 'Paris IT', 'IT', 1), (5, 'Berlin Sales', 'Sales', 2);
INSERT INTO SecurityGroupMembers (SecurityGroupID, SecurityGroupName, FullName, UserID) VALUES (2, 'Backup Operators', 'Old User', 'olduser');

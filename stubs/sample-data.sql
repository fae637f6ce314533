-- Sample data, a stand-in for a real installation's: what trying each job of the page needs.
INSERT INTO SecurityAdmins (UserID, Role) VALUES ('dom\admin', 'PS User Accounts');
INSERT INTO SiteLocations (SiteID, SiteLocation) VALUES (1, 'London'), (2, 'Sydney');
INSERT INTO ADDomains (ADDomainNetBIOS, SiteID, DefaultDomain, Enabled) VALUES ('DOM', 0, 'True', 'True'), ('LONDOM', 1, 'False', 'True');
INSERT INTO SecurityGroups (SecurityGroupName, Description, SiteID) VALUES
    ('Administrators', 'Internal administrators', 0),
    ('Help Desk', 'Internal help desk', 0),
    ('R&D <East>', 'Research', 0),
    ('London Finance', 'Finance in London', 1),
    ('London IT', 'IT in London', 1),
    ('Sydney Sales', 'Sales in Sydney', 2);

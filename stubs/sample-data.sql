-- Stands in for the application's other screens, where domains, accounts, sites and security
-- administrators are entered.
INSERT INTO SiteLocations (SiteID, SiteLocation) VALUES (1, 'Head Office'), (2, 'Branch Office');

INSERT INTO PrivilegedAccounts (PrivilegedAccountID, Description, UserName, Enabled) VALUES
    (1, 'Service Account Reader', 'CORP\svc-read', 1),
    (2, 'Directory Lookup', 'CORP\svc-lookup', 1),
    (3, 'Archived Reader', 'CORP\svc-old', 0);

INSERT INTO ADDomains (ADDomainID, ADDomainNetBIOS, ADDomainLDAP, FQDN, PAReadID, SiteID, UsedForAuthentication, LDAP, DefaultDomain) VALUES
    (1, 'CORP', 'DC=corp,DC=example,DC=com', 'corp.example.com', 1, 1, 1, 1, 1),
    (2, 'LAB', 'DC=lab,DC=example,DC=com', 'lab.example.com', 2, 0, 0, 0, 0);

INSERT INTO SecurityAdminRoles (UserID, RoleName) VALUES ('admin', 'PS Active Directory Domains');

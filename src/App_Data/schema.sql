-- The tables behind the Edit Active Directory Domain page. BIT columns read as Boolean and INT
-- columns as Int32.
CREATE TABLE ADDomains (
    ADDomainID INTEGER PRIMARY KEY,
    ADDomainNetBIOS TEXT NOT NULL,
    ADDomainLDAP TEXT NOT NULL,
    FQDN TEXT NOT NULL DEFAULT '',
    PAReadID INT,
    SiteID INT NOT NULL DEFAULT 0,
    UsedForAuthentication BIT NOT NULL DEFAULT 1,
    LDAP BIT NOT NULL DEFAULT 1,
    DefaultDomain BIT NOT NULL DEFAULT 0
);

CREATE TABLE PrivilegedAccounts (
    PrivilegedAccountID INTEGER PRIMARY KEY,
    Description TEXT NOT NULL,
    UserName TEXT NOT NULL,
    Enabled BIT NOT NULL DEFAULT 1
);

CREATE TABLE SiteLocations (
    SiteID INTEGER PRIMARY KEY,
    SiteLocation TEXT NOT NULL
);

CREATE TABLE SecurityAdminRoles (
    UserID TEXT NOT NULL,
    RoleName TEXT NOT NULL,
    PRIMARY KEY (UserID, RoleName)
);

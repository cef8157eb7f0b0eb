-- A small sample data set: the page shows nothing without one, and the tests use it.
INSERT INTO SiteLocations VALUES (1, 'East London'), (2, 'Sydney'), (3, 'Berlin');

INSERT INTO HostTypes VALUES ('Database Server'), ('Domain Controller'), ('Web Server'), ('Workstation');

-- 'Windows Server 2012' is stored twice; the page lists it once.
INSERT INTO OperatingSystems VALUES (1, 'Windows Server 2012'), (2, 'Linux'), (3, 'Windows 10'), (4, 'Windows Server 2012');

INSERT INTO Hosts VALUES
    (1, 'win2k12-web01', 0, 'Web Server', 'Windows Server 2012', 'RDP'),
    (2, 'win2k12-web02', 0, 'Web Server', 'Windows Server 2012', 'RDP'),
    (3, 'WIN2K12-DC01', 0, 'Domain Controller', 'Windows Server 2012', 'RDP'),
    (4, 'ServerA-Win', 0, 'Web Server', 'Windows 10', 'RDP'),
    (5, 'ServerB-Linux', 0, 'Web Server', 'Windows 10', 'RDP'),
    (6, 'win2k12-lon01', 1, 'Web Server', 'Windows Server 2012', 'RDP'),
    (7, 'win2k12-syd01', 2, 'Domain Controller', 'Windows Server 2012', 'RDP'),
    (8, 'linux-web01', 0, 'Web Server', 'Linux', 'SSH'),
    (9, 'linux-db01', 0, 'Database Server', 'Linux', 'SSH'),
    (10, 'win2k12-ws01', 0, 'Workstation', 'Windows Server 2012', 'RDP'),
    (11, 'sql-db01', 0, 'Database Server', 'Windows Server 2012', 'SQL'),
    (12, 'tv-ws01', 0, 'Workstation', 'Windows 10', 'Teamviewer');

INSERT INTO PasswordLists VALUES
    (1, 'Servers\Windows', 'windows.png', 0),
    (2, 'Servers\Linux', 'linux.png', 0),
    (3, 'London\Servers', 'server.png', 1),
    (4, 'Finance', 'finance.png', 0);

-- alice may use lists 1, 2 and 3; bob lists 1 and 4.
INSERT INTO PasswordListACL VALUES (1, 'alice'), (2, 'alice'), (3, 'alice'), (1, 'bob'), (4, 'bob');

INSERT INTO Passwords VALUES
    (1, 1, 'Domain Admin', 'administrator', 'Windows domain admin'),
    (2, 1, 'Web Admin', 'webadmin', 'IIS servers'),
    (3, 2, 'Root', 'root', 'Linux root'),
    (4, 3, 'London Admin', 'lonadmin', 'London site'),
    (5, 4, 'Finance DB', 'finance', 'Finance only');

INSERT INTO RemoteSessionCredentials VALUES
    (1, 'alice', 'Windows servers', 'win2k12*', 'win2k12-web02', 0, 'Web Server,Domain Controller', 'Windows Server 2012', 'RDP', 1, 'Servers\Windows -> administrator'),
    (2, 'alice', 'Teamviewer workstations', '', '', 0, 'Workstation', '', 'Teamviewer', 0, ''),
    (3, 'alice', 'SQL servers', 'sql*', '', 0, 'Database Server', 'Windows Server 2012,Windows 10', 'SQL', 0, ''),
    (4, 'bob', 'Finance servers', '', '', 0, '', '', 'RDP', 5, 'Finance -> finance'),
    (5, 'alice', 'Linux servers', 'linux*', '', 0, 'Web Server,Database Server', 'Linux', 'SSH', 3, 'Servers\Linux -> root'),
    (6, 'alice', 'Finance link', '', '', 0, '', '', 'RDP', 5, 'Finance -> finance'),
    (7, 'alice', 'London servers', 'win2k12-lon*', '', 1, 'Web Server', '', 'RDP', 4, 'London\Servers -> lonadmin'),
    (8, 'bob', 'Finance hosts', '', '', 0, 'Database Server', '', 'RDP', 5, 'Finance -> finance');

INSERT INTO SystemSettings VALUES ('body { font-family: Verdana, Arial, sans-serif; font-size: 12px; }');

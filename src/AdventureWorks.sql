-- The AdventureWorks tables and columns that the reports read, with a few sample rows.
CREATE SCHEMA Person;
CREATE SCHEMA HumanResources;

CREATE TABLE Person.Contact (
    ContactID int NOT NULL PRIMARY KEY,
    FirstName nvarchar(50) NOT NULL,
    LastName nvarchar(50) NOT NULL,
    EmailAddress nvarchar(50) NULL,
    Phone nvarchar(25) NULL
);

CREATE TABLE HumanResources.Department (
    DepartmentID smallint NOT NULL PRIMARY KEY,
    Name nvarchar(50) NOT NULL
);

CREATE TABLE HumanResources.Employee (
    EmployeeID int NOT NULL PRIMARY KEY,
    ContactID int NOT NULL
);

CREATE TABLE HumanResources.EmployeeDepartmentHistory (
    EmployeeID int NOT NULL,
    DepartmentID smallint NOT NULL,
    StartDate datetime NOT NULL,
    EndDate datetime NULL,
    PRIMARY KEY (EmployeeID, DepartmentID, StartDate)
);

INSERT INTO Person.Contact (ContactID, FirstName, LastName, EmailAddress, Phone) VALUES
    (1, 'Anna', 'Berg', 'anna0@adventure-works.com', '555-0101'),
    (2, 'Tom', 'Olsen', 'tom0@adventure-works.com', '555-0102'),
    (3, 'Maria', 'Lopez', 'maria0@adventure-works.com', '555-0103'),
    (4, 'Jon', 'Kraft', 'jon0@adventure-works.com', '555-0104'),
    (5, 'Lea', 'Stein', 'lea0@adventure-works.com', '555-0105'),
    (6, 'Paul', 'Weber', 'paul0@adventure-works.com', '555-0106'),
    (7, 'Eva', 'Lind', 'eva0@adventure-works.com', '555-0107'),
    (8, 'Omar', 'Haddad', 'omar0@adventure-works.com', '555-0108'),
    (9, 'Nina', 'Ross', 'nina0@adventure-works.com', '555-0109'),
    (10, 'Ivan', 'Petrov', 'ivan0@adventure-works.com', '555-0110'),
    (11, 'Sara', 'Nilsen', 'sara0@adventure-works.com', '555-0111'),
    (12, 'Ken', 'Ito', 'ken0@adventure-works.com', '555-0112'),
    (13, 'Rita', 'Moreau', 'rita0@adventure-works.com', '555-0113'),
    (14, 'Luis', 'Ortega', 'luis0@adventure-works.com', '555-0114'),
    (15, 'Mia', 'Hansen', 'mia0@adventure-works.com', '555-0115'),
    (16, 'Piet', 'Vos', 'piet0@adventure-works.com', '555-0116'),
    (17, 'Ada', 'Kowal', 'ada0@adventure-works.com', '555-0117'),
    (18, 'Ben', 'Clark', 'ben0@adventure-works.com', '555-0118');

INSERT INTO HumanResources.Department (DepartmentID, Name) VALUES
    (1, 'Engineering'),
    (2, 'Tool Design'),
    (3, 'Sales'),
    (4, 'Marketing'),
    (5, 'Purchasing');

INSERT INTO HumanResources.Employee (EmployeeID, ContactID) VALUES
    (1, 1), (2, 2), (3, 3), (4, 4), (5, 5), (6, 6), (7, 7), (8, 8), (9, 9), (10, 10), (11, 11), (12, 12), (13, 13), (14, 14), (15, 15), (16, 16), (17, 17), (18, 18);

-- Anna Berg moved from Sales to Engineering; Purchasing has no employees.
INSERT INTO HumanResources.EmployeeDepartmentHistory (EmployeeID, DepartmentID, StartDate, EndDate) VALUES
    (1, 3, '2001-02-01', '2003-06-30'),
    (1, 1, '2003-07-01', NULL),
    (2, 1, '2003-07-01', NULL),
    (3, 2, '2003-07-01', NULL),
    (4, 3, '2003-07-01', NULL),
    (5, 3, '2003-07-01', NULL),
    (6, 4, '2003-07-01', NULL),
    (7, 1, '2003-07-01', NULL),
    (8, 2, '2003-07-01', NULL),
    (9, 3, '2003-07-01', NULL),
    (10, 4, '2003-07-01', NULL),
    (11, 1, '2003-07-01', NULL),
    (12, 2, '2003-07-01', NULL),
    (13, 3, '2003-07-01', NULL),
    (14, 4, '2003-07-01', NULL),
    (15, 1, '2003-07-01', NULL),
    (16, 2, '2003-07-01', NULL),
    (17, 3, '2003-07-01', NULL),
    (18, 4, '2003-07-01', NULL);

-- Schema and sample rows of the Northwind database that the SQL Server stand-in serves (made up
-- for this project). Columns stand in the order the code reads them.
CREATE TABLE Customers (CustomerID nchar(5) PRIMARY KEY, CompanyName nvarchar(40) NOT NULL, ContactName nvarchar(30), ContactTitle nvarchar(30), Address nvarchar(60), City nvarchar(15), Region nvarchar(15), PostalCode nvarchar(10), Country nvarchar(15), Phone nvarchar(24), Fax nvarchar(24));
CREATE TABLE Employees (EmployeeID integer PRIMARY KEY AUTOINCREMENT, LastName nvarchar(20) NOT NULL, FirstName nvarchar(10) NOT NULL);
CREATE TABLE Products (ProductID integer PRIMARY KEY AUTOINCREMENT, ProductName nvarchar(40) NOT NULL, SupplierID int, CategoryID int, QuantityPerUnit nvarchar(20), UnitPrice money, UnitsInStock smallint, UnitsOnOrder smallint, ReorderLevel smallint, Discontinued bit NOT NULL);
CREATE TABLE Orders (OrderID integer PRIMARY KEY AUTOINCREMENT, CustomerID nchar(5), EmployeeID int, OrderDate datetime, RequiredDate datetime, ShippedDate datetime, ShipVia int, Freight money, ShipName nvarchar(40), ShipAddress nvarchar(60), ShipCity nvarchar(15), ShipRegion nvarchar(15), ShipPostalCode nvarchar(10), ShipCountry nvarchar(15));
CREATE TABLE [Order Details] (OrderID int NOT NULL, ProductID int NOT NULL, UnitPrice money NOT NULL, Quantity smallint NOT NULL, Discount real NOT NULL, PRIMARY KEY (OrderID, ProductID));
CREATE VIEW [Order Items] AS SELECT OrderID, ProductID, UnitPrice, Quantity, Discount FROM [Order Details];

INSERT INTO Customers VALUES ('RATTC', 'Rattlesnake Canyon Grocery', 'Paula Wilson', 'Assistant Sales Representative', '2817 Milton Dr.', 'Albuquerque', 'NM', '87110', 'USA', '(505) 555-5939', '(505) 555-3620');
INSERT INTO Customers VALUES ('GREAT', 'Great Plains Provisions', 'Dale Harmon', 'Owner', '410 Prairie Ave.', 'Omaha', 'NE', '68102', 'USA', '(402) 555-0141', NULL);
INSERT INTO Customers VALUES ('HILLS', 'Hillside Market', 'Rosa Vega', 'Purchasing Manager', '77 Summit Rd.', 'Eugene', 'OR', '97401', 'USA', '(541) 555-0177', '(541) 555-0178');
INSERT INTO Customers VALUES ('LAKES', 'Lakeshore Foods', 'Tom Becker', 'Sales Agent', '12 Harbor St.', 'Duluth', 'MN', '55802', 'USA', '(218) 555-0112', NULL);
INSERT INTO Customers VALUES ('MAPLE', 'Maple Leaf Grocers', 'Claire Dubois', 'Marketing Manager', '300 King St.', 'Toronto', 'ON', 'M5H 1J9', 'Canada', '(416) 555-0190', '(416) 555-0191');
INSERT INTO Customers VALUES ('NORTH', 'Northern Pantry', 'Ian McLeod', 'Owner', '45 Yukon Way', 'Vancouver', 'BC', 'V6B 2W9', 'Canada', '(604) 555-0123', NULL);
INSERT INTO Customers VALUES ('PRAIR', 'Prairie Wholesale', 'Anne Kowal', 'Accounting Manager', '9 Wheat Rd.', 'Regina', 'SK', 'S4P 3Y2', 'Canada', '(306) 555-0166', NULL);
INSERT INTO Customers VALUES ('BERGE', 'Bergen Delikatesser', 'Nils Haugen', 'Sales Manager', 'Bryggen 5', 'Bergen', NULL, '5003', 'Norway', '55-12 34 56', NULL);
INSERT INTO Customers VALUES ('SOLEI', 'Soleil Epicerie', 'Marie Laurent', 'Owner', '18 rue du Port', 'Marseille', NULL, '13002', 'France', '91.55.01.02', '91.55.01.03');
INSERT INTO Customers VALUES ('ZOCAL', 'Zocalo Comestibles', 'Luis Ortega', 'Sales Representative', 'Av. Reforma 220', 'Mexico D.F.', NULL, '06600', 'Mexico', '(5) 555-0140', NULL);

INSERT INTO Employees VALUES (1, 'Adams', 'Laura');
INSERT INTO Employees VALUES (2, 'Brooks', 'Daniel');
INSERT INTO Employees VALUES (3, 'Chen', 'Mei');
INSERT INTO Employees VALUES (4, 'Dorsey', 'Frank');

INSERT INTO Products VALUES (1, 'Alpine Cheese', 1, 4, '10 - 500 g pkgs.', 21.35, 20, 0, 5, 0);
INSERT INTO Products VALUES (2, 'Blackberry Jam', 2, 2, '12 - 8 oz jars', 17, 40, 10, 10, 0);
INSERT INTO Products VALUES (3, 'Coastal Coffee', 3, 1, '16 - 500 g tins', 24, 15, 0, 10, 0);
INSERT INTO Products VALUES (4, 'Dried Apples', 2, 7, '50 - 300 g pkgs.', 30.4, 25, 0, 5, 0);
INSERT INTO Products VALUES (5, 'Egg Noodles', 4, 5, '24 - 250 g pkgs.', 9.75, 0, 0, 0, 1);
INSERT INTO Products VALUES (6, 'Fjord Salmon', 5, 8, '12 - 200 g pkgs.', 18.5, 30, 0, 10, 0);
INSERT INTO Products VALUES (7, 'Golden Syrup', 2, 2, '24 - 12 oz bottles', 12.25, 5, 0, 0, 1);
INSERT INTO Products VALUES (8, 'Herb Tea', 3, 1, '20 bags x 4 boxes', 14, 60, 0, 15, 0);

INSERT INTO Orders VALUES (10250, 'RATTC', 1, '1996-07-08 00:00:00', '1996-08-05 00:00:00', '1996-07-12 00:00:00', 2, 65.83, 'Rattlesnake Canyon Grocery', '2817 Milton Dr.', 'Albuquerque', 'NM', '87110', 'USA');
INSERT INTO Orders VALUES (10251, 'MAPLE', 2, '1996-07-09 00:00:00', '1996-08-06 00:00:00', '1996-07-15 00:00:00', 1, 41.34, 'Maple Leaf Grocers', '300 King St.', 'Toronto', 'ON', 'M5H 1J9', 'Canada');
INSERT INTO Orders VALUES (10252, 'GREAT', 3, '1996-07-10 00:00:00', '1996-08-07 00:00:00', '1996-07-16 00:00:00', 2, 51.3, 'Great Plains Provisions', '410 Prairie Ave.', 'Omaha', 'NE', '68102', 'USA');
INSERT INTO Orders VALUES (10253, 'NORTH', 1, '1996-07-11 00:00:00', '1996-08-08 00:00:00', '1996-07-17 00:00:00', 3, 58.17, 'Northern Pantry', '45 Yukon Way', 'Vancouver', 'BC', 'V6B 2W9', 'Canada');
INSERT INTO Orders VALUES (10254, 'BERGE', 4, '1996-07-12 00:00:00', '1996-08-09 00:00:00', '1996-07-24 00:00:00', 2, 22.98, 'Bergen Delikatesser', 'Bryggen 5', 'Bergen', NULL, '5003', 'Norway');
INSERT INTO Orders VALUES (10255, 'RATTC', 2, '1996-07-15 00:00:00', '1996-08-12 00:00:00', '1996-07-18 00:00:00', 3, 148.33, 'Rattlesnake Canyon Grocery', '2817 Milton Dr.', 'Albuquerque', 'NM', '87110', 'USA');
INSERT INTO Orders VALUES (10256, 'PRAIR', 3, '1996-07-16 00:00:00', '1996-08-13 00:00:00', NULL, 2, 13.97, 'Prairie Wholesale', '9 Wheat Rd.', 'Regina', 'SK', 'S4P 3Y2', 'Canada');
INSERT INTO Orders VALUES (10257, 'HILLS', 4, '1996-07-17 00:00:00', '1996-08-14 00:00:00', '1996-07-23 00:00:00', 3, 81.91, 'Hillside Market', '77 Summit Rd.', 'Eugene', 'OR', '97401', 'USA');
INSERT INTO Orders VALUES (10258, 'LAKES', 1, '1996-07-17 00:00:00', '1996-08-14 00:00:00', NULL, 1, 140.51, 'Lakeshore Foods', '12 Harbor St.', 'Duluth', 'MN', '55802', 'USA');
INSERT INTO Orders VALUES (10259, 'SOLEI', 2, '1996-07-18 00:00:00', '1996-08-15 00:00:00', '1996-07-25 00:00:00', 3, 3.25, 'Soleil Epicerie', '18 rue du Port', 'Marseille', NULL, '13002', 'France');
INSERT INTO Orders VALUES (10260, 'MAPLE', 3, '1996-07-19 00:00:00', '1996-08-16 00:00:00', '1996-07-29 00:00:00', 1, 55.09, 'Maple Leaf Grocers', '300 King St.', 'Toronto', 'ON', 'M5H 1J9', 'Canada');
INSERT INTO Orders VALUES (10261, 'ZOCAL', 4, '1996-07-19 00:00:00', '1996-08-16 00:00:00', NULL, 2, 3.05, 'Zocalo Comestibles', 'Av. Reforma 220', 'Mexico D.F.', NULL, '06600', 'Mexico');
INSERT INTO Orders VALUES (10262, 'RATTC', 4, '1996-07-22 00:00:00', '1996-08-19 00:00:00', '1996-07-25 00:00:00', 3, 48.29, 'Rattlesnake Canyon Grocery', '2821 Milton Dr.', 'Albuquerque', 'NM', '87110', 'USA');

INSERT INTO [Order Details] VALUES (10250, 1, 21.35, 10, 0);
INSERT INTO [Order Details] VALUES (10250, 3, 24, 35, 0.15);
INSERT INTO [Order Details] VALUES (10251, 2, 17, 6, 0.05);
INSERT INTO [Order Details] VALUES (10251, 8, 14, 15, 0);
INSERT INTO [Order Details] VALUES (10252, 4, 30.4, 40, 0.05);
INSERT INTO [Order Details] VALUES (10252, 6, 18.5, 25, 0);
INSERT INTO [Order Details] VALUES (10253, 1, 21.35, 20, 0);
INSERT INTO [Order Details] VALUES (10253, 7, 12.25, 42, 0);
INSERT INTO [Order Details] VALUES (10254, 3, 24, 15, 0.15);
INSERT INTO [Order Details] VALUES (10254, 6, 18.5, 21, 0.15);
INSERT INTO [Order Details] VALUES (10255, 2, 17, 20, 0);
INSERT INTO [Order Details] VALUES (10255, 4, 30.4, 35, 0);
INSERT INTO [Order Details] VALUES (10255, 8, 14, 25, 0);
INSERT INTO [Order Details] VALUES (10256, 1, 21.35, 15, 0);
INSERT INTO [Order Details] VALUES (10256, 6, 18.5, 12, 0);
INSERT INTO [Order Details] VALUES (10257, 3, 24, 25, 0);
INSERT INTO [Order Details] VALUES (10257, 5, 9.75, 6, 0);
INSERT INTO [Order Details] VALUES (10258, 2, 17, 50, 0.2);
INSERT INTO [Order Details] VALUES (10258, 8, 14, 65, 0.2);
INSERT INTO [Order Details] VALUES (10259, 4, 30.4, 10, 0);
INSERT INTO [Order Details] VALUES (10260, 1, 21.35, 16, 0.25);
INSERT INTO [Order Details] VALUES (10260, 7, 12.25, 50, 0);
INSERT INTO [Order Details] VALUES (10261, 6, 18.5, 20, 0);
INSERT INTO [Order Details] VALUES (10262, 2, 17, 12, 0.2);
INSERT INTO [Order Details] VALUES (10262, 3, 24, 15, 0);
INSERT INTO [Order Details] VALUES (10262, 4, 30.4, 2, 0);

-- Stand-in for the AdventureWorks database on SQL Server, which can't be had here: a SQLite script with the four tables that 002_LinqToEntitiesDemo maps (AdventureWorksModel.ssdl) and a few made-up rows.
--   sqlite3 AdventureWorks.sqlite < stubs/AdventureWorks.sql

CREATE TABLE [Vendor] (
    [VendorID] integer PRIMARY KEY AUTOINCREMENT NOT NULL,
    [AccountNumber] nvarchar NOT NULL,
    [Name] nvarchar NOT NULL,
    [CreditRating] tinyint NOT NULL,
    [PreferredVendorStatus] bit NOT NULL,
    [ActiveFlag] bit NOT NULL,
    [PurchasingWebServiceURL] nvarchar NULL,
    [ModifiedDate] datetime NOT NULL
);

CREATE TABLE [Address] (
    [AddressID] integer PRIMARY KEY AUTOINCREMENT NOT NULL,
    [AddressLine1] nvarchar NOT NULL,
    [City] nvarchar NOT NULL
);

CREATE TABLE [VendorAddress] (
    [VendorID] int NOT NULL REFERENCES [Vendor] ([VendorID]),
    [AddressID] int NOT NULL REFERENCES [Address] ([AddressID]),
    [AddressTypeID] int NOT NULL,
    [ModifiedDate] datetime NOT NULL,
    PRIMARY KEY ([VendorID], [AddressID])
);

CREATE TABLE [ProductVendor] (
    [ProductID] int NOT NULL,
    [VendorID] int NOT NULL REFERENCES [Vendor] ([VendorID]),
    PRIMARY KEY ([ProductID], [VendorID])
);

INSERT INTO [Vendor] VALUES (1, 'NORDRAD0001', 'Nordrad Teile', 1, 1, 1, 'http://nordrad.example/bestellung', '2008-04-30 00:00:00');
INSERT INTO [Vendor] VALUES (2, 'ALTLAGER0001', 'Altlager Handel', 5, 0, 0, NULL, '2008-04-30 00:00:00');
INSERT INTO [Vendor] VALUES (3, 'BERGWERK0001', 'Bergwerk Komponenten', 2, 0, 1, NULL, '2008-04-30 00:00:00');
INSERT INTO [Vendor] VALUES (4, 'KETTE0001', 'Kette und Ritzel', 3, 1, 1, NULL, '2008-04-30 00:00:00');

INSERT INTO [Address] VALUES (1, 'Hafenstrasse 12', 'Hamburg');
INSERT INTO [Address] VALUES (2, 'Lagerweg 3', 'Bremen');
INSERT INTO [Address] VALUES (3, 'Alte Gasse 7', 'Kassel');
INSERT INTO [Address] VALUES (4, 'Schachtweg 1', 'Bochum');
INSERT INTO [Address] VALUES (5, 'Gleisring 40', 'Dortmund');
INSERT INTO [Address] VALUES (6, 'Marktplatz 2', 'Erfurt');

-- AddressTypeID: 3 Hauptsitz, 5 Versand. Kette und Ritzel has no address; Erfurt belongs to no vendor.
INSERT INTO [VendorAddress] VALUES (1, 1, 3, '2008-04-30 00:00:00');
INSERT INTO [VendorAddress] VALUES (1, 2, 5, '2008-04-30 00:00:00');
INSERT INTO [VendorAddress] VALUES (2, 3, 3, '2008-04-30 00:00:00');
INSERT INTO [VendorAddress] VALUES (3, 4, 3, '2008-04-30 00:00:00');
INSERT INTO [VendorAddress] VALUES (3, 5, 5, '2008-04-30 00:00:00');

INSERT INTO [ProductVendor] VALUES (1, 1);
INSERT INTO [ProductVendor] VALUES (2, 1);
INSERT INTO [ProductVendor] VALUES (3, 1);
INSERT INTO [ProductVendor] VALUES (3, 3);
INSERT INTO [ProductVendor] VALUES (4, 4);

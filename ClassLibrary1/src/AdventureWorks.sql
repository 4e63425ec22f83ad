-- The table behind AdventureWorksDataSetTable, with a few seed rows (PostgreSQL).
-- Report1 reads the address columns, Testing the product columns, EmailReport the sales columns.
DROP TABLE IF EXISTS AdventureWorksDataSetTable;
CREATE TABLE AdventureWorksDataSetTable (
    "AddressID" serial PRIMARY KEY,
    "AddressLine2" varchar(60),
    "City" varchar(30) NOT NULL,
    "ProductID" integer,
    "ProductNumber" varchar(25),
    "Color" varchar(15),
    "Name" varchar(50),
    "SalesPersonID" integer,
    "TerritoryID" integer,
    "Bonus" numeric(10, 2),
    "ModifiedDate" timestamp
);
INSERT INTO AdventureWorksDataSetTable ("AddressLine2", "City", "ProductID", "ProductNumber", "Color", "Name", "SalesPersonID", "TerritoryID", "Bonus", "ModifiedDate") VALUES
    ('Suite 100', 'Bothell', 680, 'FR-R92B-58', 'Black', 'HL Road Frame', 275, 2, 4100.00, '2026-01-15'),
    ('Suite 100', 'Seattle', 706, 'FR-R92R-58', 'Red', 'Road Bike & Co', 276, 4, 2000.00, '2026-02-20'),
    ('Apt 5', 'Redmond', 707, 'HL-U509-R', 'Red', 'Sport-100 Helmet', 277, 3, 2500.00, '2026-03-05'),
    (NULL, 'Portland', 708, 'HL-U509', 'Black', 'Mountain Bike Socks', 278, 6, 500.00, '2026-04-10'),
    ('Unit 7', 'Renton', 709, 'SO-B909-M', 'White', 'Mountain Bike Shorts', 279, 5, 6700.00, '2026-05-25'),
    ('Apt 5', 'Kent', 710, 'SO-B909-L', 'Blue', 'Touring Tire Tube', 280, 1, 5000.00, '2026-06-30');

CREATE TABLE Supplier (SupplierName VARCHAR(50));
CREATE TABLE Magazine (MagazineCode VARCHAR(50), MagazineName VARCHAR(50), SupplierName VARCHAR(50));
CREATE TABLE Distribute (ClientCode VARCHAR(50), ClientName VARCHAR(50), Taken INTEGER, Return INTEGER, Sold INTEGER, Pec DOUBLE, NetPrice DOUBLE, TotalPrice DOUBLE, MagazineCode VARCHAR(50), MagazineName VARCHAR(50));

-- Sample database for the SQL Server stand-in (stubs/SqlServer): a second database, Sales, with
-- int, float, varchar and datetime columns to make a report from with the new-report wizard.
-- Start the stand-in with --create Sales=stubs/SqlServer/Sales.sql to have it in the data folder.

CREATE TABLE SALES (
    ID int NOT NULL PRIMARY KEY,
    REGION varchar(50) NULL,
    PRODUCT varchar(50) NULL,
    QUANTITY int NULL,
    PRICE float NULL,
    SOLD datetime NULL
);

INSERT INTO SALES (ID, REGION, PRODUCT, QUANTITY, PRICE, SOLD) VALUES (1, 'North', 'Tea', 12, 2.5, '2026-01-15 10:00:00');
INSERT INTO SALES (ID, REGION, PRODUCT, QUANTITY, PRICE, SOLD) VALUES (2, 'North', 'Coffee', 7, 4.25, '2026-02-03 11:30:00');
INSERT INTO SALES (ID, REGION, PRODUCT, QUANTITY, PRICE, SOLD) VALUES (3, 'South', 'Tea', 20, 2.5, '2026-02-20 09:15:00');
INSERT INTO SALES (ID, REGION, PRODUCT, QUANTITY, PRICE, SOLD) VALUES (4, 'South', 'Coffee', 5, 4.25, '2026-03-08 16:45:00');
INSERT INTO SALES (ID, REGION, PRODUCT, QUANTITY, PRICE, SOLD) VALUES (5, 'East', 'Tea', 9, 2.75, '2026-03-21 14:00:00');
INSERT INTO SALES (ID, REGION, PRODUCT, QUANTITY, PRICE, SOLD) VALUES (6, 'East', 'Coffee', 14, 4.0, '2026-04-02 08:20:00');

-- The customers, their orders and the stored procedure that the form calls; rerunnable.
DROP TABLE IF EXISTS Orders;
DROP TABLE IF EXISTS Customers;
CREATE TABLE Customers (cust_pk integer PRIMARY KEY, cust_FirstName varchar(50) NOT NULL, cust_LastName varchar(50) NOT NULL);
CREATE TABLE Orders (or_pk integer PRIMARY KEY, or_cust_pk integer NOT NULL REFERENCES Customers, or_Date date NOT NULL, or_Total numeric(10, 2) NOT NULL);
INSERT INTO Customers VALUES (1, 'Ann', 'Smith'), (2, 'Bob', 'Jones'), (3, 'Carl', 'Brown'), (4, 'Dora', 'Jones');
INSERT INTO Orders VALUES (1, 1, '2024-03-01', 19.99), (2, 2, '2024-01-15', 5.00), (3, 1, '2024-02-10', 120.50), (4, 4, '2024-04-02', 42.00);

-- The customer's orders, oldest first, one line each: key, date and total.
CREATE OR REPLACE FUNCTION GetOrderSummary(cust_pk integer) RETURNS varchar AS $$
    SELECT string_agg('Order ' || or_pk || ', ' || to_char(or_Date, 'YYYY-MM-DD') || ', ' || or_Total, E'\n' ORDER BY or_Date)
    FROM Orders WHERE or_cust_pk = cust_pk
$$ LANGUAGE sql;

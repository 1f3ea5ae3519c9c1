CREATE TABLE Customers (
    cust_pk INTEGER PRIMARY KEY,
    cust_FirstName TEXT NOT NULL,
    cust_MiddleName TEXT,
    cust_LastName TEXT NOT NULL
);

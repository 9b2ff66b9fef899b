CREATE TABLE customers (custID INTEGER PRIMARY KEY, custEmail TEXT, custPassword TEXT);
CREATE TABLE users (userEmail TEXT, userPassword TEXT);

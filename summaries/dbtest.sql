CREATE TABLE student (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    firstname VARCHAR(50),
    lastname VARCHAR(50),
    age INTEGER
);

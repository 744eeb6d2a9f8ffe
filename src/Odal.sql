CREATE TABLE Användare (
    ID INTEGER PRIMARY KEY,
    Anv TEXT,
    Lösen TEXT
);

CREATE TABLE FAST (
    ID INTEGER PRIMARY KEY,
    BRF TEXT,
    [LGH-nr] TEXT,
    Gata TEXT,
    [Port-nr] TEXT,
    Våning TEXT,
    [Vind-nr] TEXT,
    [Källare-nr] TEXT,
    [Cykel-nr] TEXT,
    [Brevlåda-nr] TEXT,
    [Nyckel-nr] TEXT,
    [Soprum-nr] TEXT,
    [Ute-utr] TEXT,
    Redskap TEXT,
    Styrelse TEXT,
    Telefon TEXT,
    [E-post] TEXT
);

CREATE TABLE Anv (
    ID INTEGER PRIMARY KEY,
    Anv TEXT,
    Lösen TEXT
);

-- Schema of the empty catalogue that "Datei > neue Datenbank erzeugen" writes out (cdbase.db,
-- made from this file with: sqlite3 cdbase.db < cdbase.sql). main.vb reads cd by column index,
-- so the order of cd's columns matters. Text compares without case, as in Jet.
CREATE TABLE interpret (
    id INTEGER PRIMARY KEY AUTOINCREMENT,
    interpret VARCHAR(50) COLLATE NOCASE
);
CREATE TABLE cd (
    id INTEGER PRIMARY KEY AUTOINCREMENT,
    diskid INT,
    interpret INT,
    album VARCHAR(50) COLLATE NOCASE,
    tracks INT,
    totaltime INT,
    jahr INT,
    kategory VARCHAR(15) COLLATE NOCASE,
    genre VARCHAR(20) COLLATE NOCASE,
    art VARCHAR(15) COLLATE NOCASE,
    bemerkung VARCHAR(150) COLLATE NOCASE,
    ort VARCHAR(75) COLLATE NOCASE,
    status VARCHAR(20) COLLATE NOCASE,
    hinweis VARCHAR(75) COLLATE NOCASE
);
CREATE TABLE titel (
    id INTEGER PRIMARY KEY AUTOINCREMENT,
    cdid INT,
    nr INT,
    titeltext VARCHAR(75) COLLATE NOCASE,
    titeltime INT,
    interpret INT
);
CREATE TABLE doppelcd (
    id INTEGER PRIMARY KEY AUTOINCREMENT,
    cd1 INT,
    cd2 INT
);

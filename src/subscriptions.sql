-- The database of WinSubscriptions (subscriptions.mdb), in SQLite's dialect.
CREATE TABLE subscrip (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    Naam VARCHAR(50) COLLATE NOCASE,
    URL VARCHAR(50),
    Gebruiker VARCHAR(25),
    Wachtwoord VARCHAR(25),
    Ingangsdatum DATETIME,
    Notes VARCHAR(300),
    Categorie INTEGER
);
CREATE TABLE Gebruikersnamen (ID INTEGER PRIMARY KEY AUTOINCREMENT, Gebruikersnaam VARCHAR(50));
CREATE TABLE Wachtwoorden (ID INTEGER PRIMARY KEY AUTOINCREMENT, Wachtwoord VARCHAR(50));
CREATE TABLE categories (ID INTEGER PRIMARY KEY, Categorie VARCHAR(25));
INSERT INTO categories VALUES (0, 'Development'), (1, 'Provider'), (2, 'Werk'), (3, 'Overig'), (4, 'P2P');

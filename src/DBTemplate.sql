-- Schema of DBTemplate.ti_, the empty data file that New File and the demo generator copy.
-- The data file is a SQLite database, read through the Jet stand-in in stubs/Jet (a stand-in
-- for Microsoft Jet's OLE DB provider handing work to SQLite). The build runs this script with
-- sqlite3 into the output folder.
-- Column types are declared so that the stand-in reports them as Jet would: INTEGER as Long
-- (Int32), BOOLEAN as Yes/No, DATETIME as Date/Time, DOUBLE as Double, VARCHAR(n) as Text(n),
-- TEXT as Memo. ID is the AutoNumber key of every table. Text compares case-insensitively, as in
-- Jet.

CREATE TABLE VERSIONE (Versione VARCHAR(20));
INSERT INTO VERSIONE (Versione) VALUES ('1');

-- Exactly one row: the program reads Rows(0) and updates without WHERE.
CREATE TABLE Preferenze (
  ID INTEGER PRIMARY KEY AUTOINCREMENT,
  Intestazione VARCHAR(100) COLLATE NOCASE,
  SimboloValuta VARCHAR(10) COLLATE NOCASE,
  SimboloOre VARCHAR(10) COLLATE NOCASE,
  TipoOre1 VARCHAR(50) COLLATE NOCASE,
  TipoOre2 VARCHAR(50) COLLATE NOCASE,
  TipoOre3 VARCHAR(50) COLLATE NOCASE,
  IDs TEXT);
INSERT INTO Preferenze (ID) VALUES (1);

-- Categories: row 1 is the "(non definito)" category that new items get.
CREATE TABLE CategorieDipendenti (ID INTEGER PRIMARY KEY AUTOINCREMENT, Nome VARCHAR(50) COLLATE NOCASE UNIQUE);
CREATE TABLE CategorieCenter     (ID INTEGER PRIMARY KEY AUTOINCREMENT, Nome VARCHAR(50) COLLATE NOCASE UNIQUE);
CREATE TABLE CategorieAssenze    (ID INTEGER PRIMARY KEY AUTOINCREMENT, Nome VARCHAR(50) COLLATE NOCASE UNIQUE);
CREATE TABLE CategorieSpese      (ID INTEGER PRIMARY KEY AUTOINCREMENT, Nome VARCHAR(50) COLLATE NOCASE UNIQUE);
CREATE TABLE CategorieForniture  (ID INTEGER PRIMARY KEY AUTOINCREMENT, Nome VARCHAR(50) COLLATE NOCASE UNIQUE);
INSERT INTO CategorieDipendenti (ID, Nome) VALUES (1, '(non definito)');
INSERT INTO CategorieCenter     (ID, Nome) VALUES (1, '(non definito)');
INSERT INTO CategorieAssenze    (ID, Nome) VALUES (1, '(non definito)');
INSERT INTO CategorieSpese      (ID, Nome) VALUES (1, '(non definito)');
INSERT INTO CategorieForniture  (ID, Nome) VALUES (1, '(non definito)');

-- Items: employees and centres have Attivo, the other three do not.
CREATE TABLE Dipendenti (ID INTEGER PRIMARY KEY AUTOINCREMENT, Nome VARCHAR(50) COLLATE NOCASE UNIQUE,
  IDCategoria INTEGER DEFAULT 1, Note TEXT, Attivo BOOLEAN NOT NULL DEFAULT 1);
CREATE TABLE Center (ID INTEGER PRIMARY KEY AUTOINCREMENT, Nome VARCHAR(50) COLLATE NOCASE UNIQUE,
  IDCategoria INTEGER DEFAULT 1, Note TEXT, Attivo BOOLEAN NOT NULL DEFAULT 1);
CREATE TABLE Assenze (ID INTEGER PRIMARY KEY AUTOINCREMENT, Nome VARCHAR(50) COLLATE NOCASE UNIQUE,
  IDCategoria INTEGER DEFAULT 1, Note TEXT);
CREATE TABLE Spese (ID INTEGER PRIMARY KEY AUTOINCREMENT, Nome VARCHAR(50) COLLATE NOCASE UNIQUE,
  IDCategoria INTEGER DEFAULT 1, Note TEXT);
CREATE TABLE Forniture (ID INTEGER PRIMARY KEY AUTOINCREMENT, Nome VARCHAR(50) COLLATE NOCASE UNIQUE,
  IDCategoria INTEGER DEFAULT 1, Note TEXT);

-- Entries. Tipo: P attendance, A absence, S expense, F supply.
CREATE TABLE Registrazioni (
  ID INTEGER PRIMARY KEY AUTOINCREMENT,
  Tipo VARCHAR(1) COLLATE NOCASE,
  Data DATETIME,
  IDDipendente INTEGER, IDCenter INTEGER, IDAssenza INTEGER, IDSpesa INTEGER, IDFornitura INTEGER,
  Ore1 DOUBLE, Ore2 DOUBLE, Ore3 DOUBLE, Presenze DOUBLE,
  Assenze DOUBLE, Spese DOUBLE, Forniture DOUBLE,
  Note VARCHAR(255) COLLATE NOCASE);
CREATE INDEX Registrazioni_Data ON Registrazioni (Data);
CREATE INDEX Registrazioni_Tipo ON Registrazioni (Tipo);
CREATE INDEX Registrazioni_IDDipendente ON Registrazioni (IDDipendente);
CREATE INDEX Registrazioni_IDCenter ON Registrazioni (IDCenter);
CREATE INDEX Registrazioni_IDAssenza ON Registrazioni (IDAssenza);
CREATE INDEX Registrazioni_IDSpesa ON Registrazioni (IDSpesa);
CREATE INDEX Registrazioni_IDFornitura ON Registrazioni (IDFornitura);

-- Saved queries of the file, in Jet's own SQL, as Jet keeps them inside the database. The
-- stand-in expands a saved query named where a table would stand, and binds the command's
-- parameters by position to the names of its PARAMETERS clause.
CREATE TABLE MSysQueries (Name VARCHAR(64) PRIMARY KEY COLLATE NOCASE, SQL TEXT);

-- RegistrazioniBASE: the entries of one mode (DammiModo: D, C, A, S or F) dated from DammiDaData
-- to DammiAData inclusive. Principal: the entry's item of the mode's own table; counterpart: the
-- entry's other item. Prefix* is the mode letter of the table that the ID points into.
INSERT INTO MSysQueries (Name, SQL) VALUES ('RegistrazioniBASE',
'PARAMETERS DammiDaData DateTime, DammiAData DateTime, DammiModo Text(255);
SELECT r.ID, r.Tipo, r.Data,
       ''D'' AS PrefixPrincipale, r.IDDipendente AS IDPrincipale, p.Nome AS NomePrincipale,
       ''C'' AS PrefixControparte, r.IDCenter AS IDControparte, c.Nome AS NomeControparte,
       r.Presenze, r.Ore1, r.Ore2, r.Ore3, r.Assenze, r.Spese, r.Forniture, r.Note
  FROM (Registrazioni AS r INNER JOIN Dipendenti AS p ON p.ID = r.IDDipendente) INNER JOIN Center AS c ON c.ID = r.IDCenter
 WHERE [DammiModo] = ''D'' AND r.Tipo = ''P'' AND r.Data BETWEEN [DammiDaData] AND [DammiAData]
UNION ALL
SELECT r.ID, r.Tipo, r.Data, ''D'', r.IDDipendente, p.Nome, ''A'', r.IDAssenza, c.Nome,
       r.Presenze, r.Ore1, r.Ore2, r.Ore3, r.Assenze, r.Spese, r.Forniture, r.Note
  FROM (Registrazioni AS r INNER JOIN Dipendenti AS p ON p.ID = r.IDDipendente) INNER JOIN Assenze AS c ON c.ID = r.IDAssenza
 WHERE [DammiModo] = ''D'' AND r.Tipo = ''A'' AND r.Data BETWEEN [DammiDaData] AND [DammiAData]
UNION ALL
SELECT r.ID, r.Tipo, r.Data, ''D'', r.IDDipendente, p.Nome, ''S'', r.IDSpesa, c.Nome,
       r.Presenze, r.Ore1, r.Ore2, r.Ore3, r.Assenze, r.Spese, r.Forniture, r.Note
  FROM (Registrazioni AS r INNER JOIN Dipendenti AS p ON p.ID = r.IDDipendente) INNER JOIN Spese AS c ON c.ID = r.IDSpesa
 WHERE [DammiModo] = ''D'' AND r.Tipo = ''S'' AND r.Data BETWEEN [DammiDaData] AND [DammiAData]
UNION ALL
SELECT r.ID, r.Tipo, r.Data, ''C'', r.IDCenter, p.Nome, ''D'', r.IDDipendente, c.Nome,
       r.Presenze, r.Ore1, r.Ore2, r.Ore3, r.Assenze, r.Spese, r.Forniture, r.Note
  FROM (Registrazioni AS r INNER JOIN Center AS p ON p.ID = r.IDCenter) INNER JOIN Dipendenti AS c ON c.ID = r.IDDipendente
 WHERE [DammiModo] = ''C'' AND r.Tipo = ''P'' AND r.Data BETWEEN [DammiDaData] AND [DammiAData]
UNION ALL
SELECT r.ID, r.Tipo, r.Data, ''C'', r.IDCenter, p.Nome, ''F'', r.IDFornitura, c.Nome,
       r.Presenze, r.Ore1, r.Ore2, r.Ore3, r.Assenze, r.Spese, r.Forniture, r.Note
  FROM (Registrazioni AS r INNER JOIN Center AS p ON p.ID = r.IDCenter) INNER JOIN Forniture AS c ON c.ID = r.IDFornitura
 WHERE [DammiModo] = ''C'' AND r.Tipo = ''F'' AND r.Data BETWEEN [DammiDaData] AND [DammiAData]
UNION ALL
SELECT r.ID, r.Tipo, r.Data, ''A'', r.IDAssenza, p.Nome, ''D'', r.IDDipendente, c.Nome,
       r.Presenze, r.Ore1, r.Ore2, r.Ore3, r.Assenze, r.Spese, r.Forniture, r.Note
  FROM (Registrazioni AS r INNER JOIN Assenze AS p ON p.ID = r.IDAssenza) INNER JOIN Dipendenti AS c ON c.ID = r.IDDipendente
 WHERE [DammiModo] = ''A'' AND r.Tipo = ''A'' AND r.Data BETWEEN [DammiDaData] AND [DammiAData]
UNION ALL
SELECT r.ID, r.Tipo, r.Data, ''S'', r.IDSpesa, p.Nome, ''D'', r.IDDipendente, c.Nome,
       r.Presenze, r.Ore1, r.Ore2, r.Ore3, r.Assenze, r.Spese, r.Forniture, r.Note
  FROM (Registrazioni AS r INNER JOIN Spese AS p ON p.ID = r.IDSpesa) INNER JOIN Dipendenti AS c ON c.ID = r.IDDipendente
 WHERE [DammiModo] = ''S'' AND r.Tipo = ''S'' AND r.Data BETWEEN [DammiDaData] AND [DammiAData]
UNION ALL
SELECT r.ID, r.Tipo, r.Data, ''F'', r.IDFornitura, p.Nome, ''C'', r.IDCenter, c.Nome,
       r.Presenze, r.Ore1, r.Ore2, r.Ore3, r.Assenze, r.Spese, r.Forniture, r.Note
  FROM (Registrazioni AS r INNER JOIN Forniture AS p ON p.ID = r.IDFornitura) INNER JOIN Center AS c ON c.ID = r.IDCenter
 WHERE [DammiModo] = ''F'' AND r.Tipo = ''F'' AND r.Data BETWEEN [DammiDaData] AND [DammiAData];');

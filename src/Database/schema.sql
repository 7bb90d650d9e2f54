-- The program's database, as plain SQL for SQLite (the stand-in for Jet, stubs/OleDb).
-- The database files Personale.mdb and Campionato.mdb (the Data Source of the Jet connection
-- strings DBARFConnectionString_personale/_campionato) are made from this script: when the file
-- a connection opens does not exist, stubs/OleDb/OleDbConnection.vb creates it and runs this script
-- in it. The script is embedded in the program (ApplicationVALTATROChampionsLeag.vbproj).
-- Tables and columns are named as the typed DataSet's rows name them. Keys that DataAccess
-- computes itself are plain INTEGER PRIMARY KEY; the designer's AutoIncrement keys use
-- AUTOINCREMENT. Relations whose rows the code removes with their parent cascade; the address
-- relations have no foreign key, because the code stores 0 / '0' for "no address".
-- Dates are stored as text 'yyyy-MM-dd HH:mm:ss', Booleans as 0/1. Text compares without regard
-- to case, as in Jet. Foreign keys are switched on per connection (PRAGMA foreign_keys = ON) by
-- the stand-in.

CREATE TABLE Campionati (
  IDCampionato   INTEGER  NOT NULL PRIMARY KEY,
  DataCreazione  DATETIME,
  DataInizio     DATETIME,
  DataFine       DATETIME,
  NomeCampionato TEXT(255) COLLATE NOCASE,
  Note           TEXT COLLATE NOCASE
);

CREATE TABLE Province (
  IDProvincia    TEXT(50) NOT NULL PRIMARY KEY COLLATE NOCASE,   -- numeric text ('40')
  Denominazione  TEXT(40) COLLATE NOCASE
);

CREATE TABLE Comuni (
  IDComune       INTEGER  NOT NULL PRIMARY KEY,
  codComune      TEXT(8) COLLATE NOCASE,
  Denominazione  TEXT(40) COLLATE NOCASE,
  IDProvincia    TEXT(8) COLLATE NOCASE                            -- Province.IDProvincia
);

CREATE TABLE FrazioniPaesi (
  IDFrazione     INTEGER  NOT NULL PRIMARY KEY,
  Denominazione  TEXT(255) COLLATE NOCASE,
  IDComune       INTEGER                                           -- Comuni.IDComune
);

CREATE TABLE Toponimi (
  ID             INTEGER PRIMARY KEY AUTOINCREMENT,
  Descrizione    TEXT(255) COLLATE NOCASE
);

CREATE TABLE Vie (
  IDVia          INTEGER  NOT NULL PRIMARY KEY,
  Toponimo       TEXT(255) COLLATE NOCASE,                         -- "Via", "Piazza", ...
  Descrizione    TEXT(255) COLLATE NOCASE,                         -- street name
  IDFrazione     INTEGER,
  IDComune       INTEGER
);

CREATE TABLE Operazioni (
  IDOperazione         INTEGER  NOT NULL PRIMARY KEY,
  DataCreazione        DATETIME,
  DataInizio           DATETIME,
  DataFine             DATETIME,
  TipoOperazione       TEXT(255) COLLATE NOCASE,
  NomeOperazione       TEXT(255) COLLATE NOCASE,
  DurataTeorica        TEXT(255) COLLATE NOCASE,                 -- "days;hours;minutes"
  DisattAutomatica     INTEGER,
  DisattAutomaticaArma BOOLEAN,
  PuntiOperColpito     INTEGER,
  PuntiRicon           INTEGER,
  AltroPunteggio       INTEGER,
  PuntiPenalty         INTEGER,
  Note                 TEXT COLLATE NOCASE,
  IDProvincia          TEXT(50) COLLATE NOCASE,                  -- '0' = none
  IDComune             INTEGER DEFAULT 0,
  IDFrazione           INTEGER DEFAULT 0,
  IDVia                INTEGER DEFAULT 0,
  IDCampionato         INTEGER                                   -- NULL in "personale" mode
);

CREATE TABLE SquadreValtatro (
  CodSquadra     INTEGER  NOT NULL PRIMARY KEY,
  Nome           TEXT(50) COLLATE NOCASE,
  IDProvincia    TEXT(50) COLLATE NOCASE,
  IDComune       INTEGER,
  IDFrazione     INTEGER,
  IDVia          INTEGER,
  Telefono       TEXT(50) COLLATE NOCASE,
  Cellulare      TEXT(50) COLLATE NOCASE,
  Email          TEXT(50) COLLATE NOCASE,
  NomeRef        TEXT(50) COLLATE NOCASE,                          -- 'SquadreOccasionali' marks an occasional team
  IDProvinciaRef TEXT(50) COLLATE NOCASE,
  IDComuneRef    INTEGER,
  IDFrazioneRef  INTEGER,
  IDViaRef       INTEGER,
  TelRef         TEXT(50) COLLATE NOCASE,
  CellRef        TEXT(50) COLLATE NOCASE,
  EmailRef       TEXT(50) COLLATE NOCASE,
  Note           TEXT COLLATE NOCASE
);

CREATE TABLE OperatoriVALTATRO (
  CodOperatore         INTEGER NOT NULL PRIMARY KEY,
  Nome                 TEXT(50) COLLATE NOCASE,
  CodSquadra           INTEGER REFERENCES SquadreValtatro(CodSquadra) ON DELETE CASCADE ON UPDATE CASCADE,
  CodOperatoreValtatro INTEGER                                   -- source operator of an occasional operator
);

CREATE TABLE CodiciCaschetti (
  ID             INTEGER PRIMARY KEY AUTOINCREMENT,
  CodOperatore   INTEGER REFERENCES OperatoriVALTATRO(CodOperatore) ON DELETE CASCADE ON UPDATE CASCADE,
  CodCaschetto   TEXT(50) COLLATE NOCASE,
  Predefinito    BOOLEAN
);

CREATE TABLE Obiettivi (
  IDObiettivo    INTEGER NOT NULL PRIMARY KEY,
  PuntiObiettivo INTEGER,
  PuntiCecchino  INTEGER,
  IDOperazione   INTEGER REFERENCES Operazioni(IDOperazione) ON DELETE CASCADE ON UPDATE CASCADE
);

CREATE TABLE SquadreOperazione (
  IDSquadra         INTEGER NOT NULL PRIMARY KEY,
  CodSquadra        INTEGER REFERENCES SquadreValtatro(CodSquadra) ON DELETE CASCADE ON UPDATE CASCADE,
  NumRicon          INTEGER,
  NumAltroPunteggio INTEGER,
  NumPenalty        INTEGER,
  Note              TEXT COLLATE NOCASE,
  Ritirata          BOOLEAN,
  IDOperazione      INTEGER REFERENCES Operazioni(IDOperazione) ON DELETE CASCADE ON UPDATE CASCADE,
  IDObiettivo       INTEGER REFERENCES Obiettivi(IDObiettivo) ON DELETE CASCADE ON UPDATE CASCADE   -- NULL for Combat
);

CREATE TABLE OperatoriOperazione (
  IDOperatore    INTEGER NOT NULL PRIMARY KEY,
  CodOperatore   INTEGER REFERENCES OperatoriVALTATRO(CodOperatore) ON DELETE CASCADE ON UPDATE CASCADE,
  DataInizio     DATETIME,
  DataFine       DATETIME,
  NumColpi       INTEGER,
  Note           TEXT COLLATE NOCASE,
  IDSquadra      INTEGER REFERENCES SquadreOperazione(IDSquadra) ON DELETE CASCADE ON UPDATE CASCADE
);

CREATE TABLE ObietSquadra (
  ID               INTEGER PRIMARY KEY AUTOINCREMENT,
  IDObiettivoPreso INTEGER REFERENCES Obiettivi(IDObiettivo) ON DELETE CASCADE ON UPDATE CASCADE,
  NumCecColpiti    INTEGER,
  IDSquadra        INTEGER REFERENCES SquadreOperazione(IDSquadra) ON DELETE CASCADE ON UPDATE CASCADE
);

-- Rows the program needs and cannot create. Nothing in the program inserts provinces or comuni.
-- The rows with id 0 are the "none" address that an operation or team saved without one stores;
-- they sort first, the row the province list skips.
INSERT INTO Province      (IDProvincia, Denominazione) VALUES ('0', '(nessuna)');
INSERT INTO Comuni        (IDComune, codComune, Denominazione, IDProvincia) VALUES (0, NULL, '(nessuno)', '0');
INSERT INTO FrazioniPaesi (IDFrazione, Denominazione, IDComune) VALUES (0, '(nessuna)', 0);
INSERT INTO Vie           (IDVia, Toponimo, Descrizione, IDFrazione, IDComune) VALUES (0, '-', '(nessuna)', 0, 0);

-- The provinces of Forli-Cesena and Ravenna (numeric ISTAT codes: the code filters on them
-- unquoted) and some of their comuni.
INSERT INTO Province (IDProvincia, Denominazione) VALUES ('39', 'Ravenna'), ('40', 'Forlì-Cesena');
INSERT INTO Comuni (IDComune, codComune, Denominazione, IDProvincia) VALUES
  (1, '040003', 'Bertinoro',    '40'),
  (2, '040007', 'Cesena',       '40'),
  (3, '040008', 'Cesenatico',   '40'),
  (4, '040012', 'Forlì',        '40'),
  (5, '040013', 'Forlimpopoli', '40'),
  (6, '039007', 'Cervia',       '39'),
  (7, '039010', 'Faenza',       '39'),
  (8, '039012', 'Lugo',         '39'),
  (9, '039014', 'Ravenna',      '39');

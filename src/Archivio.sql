-- The archive database (Librearia.FileArchvio, Arch0001.mdb): an SQLite file here, which the build
-- creates in the output folder from this schema when it is not there. Text is compared without
-- regard to case (COLLATE NOCASE), as Access compares it.

-- One vehicle's calibration: the columns TGAS.SalvaDB writes and TGAS.CaricaDB reads.
CREATE TABLE Archivio (
    id INTEGER PRIMARY KEY AUTOINCREMENT,
    Versione INTEGER, Release INTEGER,
    Marca TEXT COLLATE NOCASE, Modello TEXT COLLATE NOCASE, Cilindrata TEXT, NumCilindri TEXT,
    Targa TEXT COLLATE NOCASE, KM TEXT, KW TEXT, Ugelli TEXT, Motore TEXT, Centralina TEXT,
    NumSerie TEXT, Descrizione TEXT COLLATE NOCASE, Nota1 TEXT, Nota2 TEXT, Nota3 TEXT,
    Mappa TEXT, Settaggi TEXT, Inniettori TEXT, IdCliente INTEGER DEFAULT 0,
    DirettivaCEE TEXT, NumCalibrazione TEXT, Data1Calibrazione TEXT, Data2Calibrazione TEXT,
    Polaris_Centralina1 TEXT, Polaris_Centralina2 TEXT, Polaris_Centralina3 TEXT,
    Polaris_Centralina4 TEXT, Polaris_Centralina5 TEXT,
    Polaris_Inniettori1 TEXT, Polaris_Inniettori2 TEXT, Polaris_Inniettori3 TEXT,
    Polaris_Inniettori4 TEXT, Polaris_Inniettori5 TEXT,
    Polaris_Riduttore1 TEXT, Polaris_Riduttore2 TEXT, Polaris_Riduttore3 TEXT,
    Polaris_Riduttore4 TEXT, Polaris_Riduttore5 TEXT,
    c1 TEXT, c2 TEXT, c3 TEXT, c4 TEXT, c5 TEXT, c6 TEXT, c7 TEXT, c8 TEXT, c9 TEXT
);

-- FrmSalva's duplicate check: the records by brand, model and description.
CREATE VIEW dati AS SELECT id, Marca, Modello, Descrizione, Targa FROM Archivio;

-- The brands and their logo files in the Marche folder next to the program. "Tutte le marche"
-- starts with a space so that it sorts first: FrmMarche shows it first, and FrmSalva's brand list
-- leaves the first row out.
CREATE TABLE Marche (Marca TEXT COLLATE NOCASE, File TEXT);
INSERT INTO Marche (Marca, File) VALUES
    (' Tutte le marche', 'Tutte le marche.jpg'), ('Fiat', 'Fiat.jpg'), ('Ford', 'Ford.jpg'),
    ('Lancia', 'Lancia.jpg'), ('Opel', 'Opel.jpg'), ('Renault', 'Renault.jpg'),
    ('Volkswagen', 'Volkswagen.jpg');

-- The customers, with the contact details that FrmScheda shows.
CREATE TABLE Clienti (
    IdCliente INTEGER PRIMARY KEY AUTOINCREMENT,
    Cognome TEXT COLLATE NOCASE, Nome TEXT COLLATE NOCASE, Indirizzo TEXT, NumCivico TEXT,
    Comune TEXT, Provincia TEXT, Telefono TEXT, Cellulare TEXT, Fax TEXT, EMail TEXT, Nota TEXT
);

-- The work done on a control unit (FrmLavoro), by the unit's number.
CREATE TABLE Interventi (
    Id INTEGER PRIMARY KEY AUTOINCREMENT,
    NumCentralina TEXT, DataIntervento DATETIME, TempoParziale TEXT, Km INTEGER, Descrizione TEXT
);

-- The user's registration (FrmRegistr).
CREATE TABLE Licenza (
    Registrato TEXT, Utente TEXT, Nazione TEXT, Provincia TEXT, Comune TEXT, Cap TEXT,
    Indirizzo TEXT, Telefono TEXT, Email TEXT, Distributore TEXT, CdKey TEXT
);

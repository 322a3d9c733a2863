-- A small price list for tries and tests: two sectors, three categories, five articles.
-- Make an update file from it:  sqlite3 IR.db < sample.sql && mono ValnonoServer.exe pack IR.db IR010001.MD_
CREATE TABLE Gruppi (ID INTEGER PRIMARY KEY, Descrizione TEXT COLLATE NOCASE, Genitore INTEGER NOT NULL DEFAULT 0, Sorting INTEGER NOT NULL DEFAULT 0);
CREATE TABLE UnitaMisura (ID INTEGER PRIMARY KEY, Descrizione TEXT);
CREATE TABLE Immagini (ID INTEGER PRIMARY KEY, Immagine TEXT);
CREATE TABLE Articoli (Codice TEXT COLLATE NOCASE PRIMARY KEY, CodFornitore TEXT COLLATE NOCASE, Descrizione TEXT COLLATE NOCASE,
    Prezzo CURRENCY, PercentualeIVA CURRENCY, idGruppo INTEGER REFERENCES Gruppi(ID), idUM INTEGER REFERENCES UnitaMisura(ID),
    idImmagine INTEGER REFERENCES Immagini(ID));
CREATE INDEX ArticoliDescrizione ON Articoli (Descrizione);
CREATE TABLE DatiAzienda (NumberListino TEXT, LastUpdateListino DATETIME);

INSERT INTO Gruppi VALUES (1, 'Idraulica', 0, 1), (2, 'Elettrico', 0, 2),
    (10, 'Raccordi', 1, 0), (11, 'Tubi', 1, 0), (20, 'Cavi', 2, 0);
INSERT INTO UnitaMisura VALUES (1, 'PZ'), (2, 'MT');
INSERT INTO Immagini VALUES (1, 'raccordo.jpg');
INSERT INTO Articoli VALUES
    ('RAC001', 'V-10001', 'Raccordo ottone diritto 1/2', 2.50, 22, 10, 1, 1),
    ('RAC002', 'V-10002', 'Raccordo ottone a gomito 3/4', 3.80, 22, 10, 1, NULL),
    ('TUB010', 'V-20010', 'Tubo multistrato 16 mm', 1.95, 22, 11, 2, NULL),
    ('TUB020', 'V-20020', 'Tubo rame ricotto 14 mm', 6.40, 22, 11, 2, NULL),
    ('CAV150', 'V-30150', 'Cavo unipolare 1,5 mmq blu', 0.32, 22, 20, 2, NULL);
INSERT INTO DatiAzienda VALUES ('1', '2024-03-15');

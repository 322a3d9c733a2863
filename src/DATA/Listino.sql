-- The supplier's price list (Listino.MDB). Under the OleDb stand-in it is a SQLite database; the articles
-- arrive with the supplier's updates (Listino > Aggiorna listino), which replace the whole file.
CREATE TABLE Gruppi (ID INTEGER PRIMARY KEY, Descrizione TEXT COLLATE NOCASE, Genitore INTEGER NOT NULL DEFAULT 0, Sorting INTEGER NOT NULL DEFAULT 0);
CREATE TABLE UnitaMisura (ID INTEGER PRIMARY KEY, Descrizione TEXT);
CREATE TABLE Immagini (ID INTEGER PRIMARY KEY, Immagine TEXT);
CREATE TABLE Articoli (Codice TEXT COLLATE NOCASE PRIMARY KEY, CodFornitore TEXT COLLATE NOCASE, Descrizione TEXT COLLATE NOCASE,
    Prezzo CURRENCY, PercentualeIVA CURRENCY, idGruppo INTEGER REFERENCES Gruppi(ID), idUM INTEGER REFERENCES UnitaMisura(ID),
    idImmagine INTEGER REFERENCES Immagini(ID));
CREATE INDEX ArticoliDescrizione ON Articoli (Descrizione);
CREATE TABLE DatiAzienda (NumberListino TEXT, LastUpdateListino DATETIME);

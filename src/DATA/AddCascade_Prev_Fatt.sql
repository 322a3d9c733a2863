-- Release 1: the rows of quotes and invoices get ON DELETE CASCADE on their header's ID, so a
-- list's Elimina, which deletes only the header, takes the rows with it. SQLite cannot change a
-- foreign key in place: each row table is rebuilt (new table, copy, drop, rename, indexes). The
-- row tables are children only, so dropping them is allowed with foreign_keys on.
-- UpdateRelease sends this text and its own "UPDATE Release SET Number = 1;" as one command.
BEGIN TRANSACTION;

CREATE TABLE RighePreventivi_new (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    idRiga INT NOT NULL,
    idPreventivo INT NOT NULL REFERENCES Preventivi (ID) ON DELETE CASCADE,
    Codice NVARCHAR(20) NOT NULL,
    Descrizione NVARCHAR(100) NOT NULL,
    Testo NVARCHAR(500) NOT NULL,
    UM NVARCHAR(5) NOT NULL,
    Qta DECIMAL(18,4) NOT NULL,
    Sconto1 DECIMAL(18,4) NOT NULL,
    Sconto2 DECIMAL(18,4) NOT NULL,
    Ricarico1 DECIMAL(18,4) NOT NULL,
    Ricarico2 DECIMAL(18,4) NOT NULL,
    Totale DECIMAL(18,4) NOT NULL,
    PercIVA DECIMAL(18,4) NOT NULL,
    TotaleIvato DECIMAL(18,4) NOT NULL,
    Prezzo DECIMAL(18,4) NOT NULL,
    Immagine NVARCHAR(30)
);
INSERT INTO RighePreventivi_new (ID, idRiga, idPreventivo, Codice, Descrizione, Testo, UM, Qta, Sconto1, Sconto2,
        Ricarico1, Ricarico2, Totale, PercIVA, TotaleIvato, Prezzo, Immagine)
    SELECT ID, idRiga, idPreventivo, Codice, Descrizione, Testo, UM, Qta, Sconto1, Sconto2,
        Ricarico1, Ricarico2, Totale, PercIVA, TotaleIvato, Prezzo, Immagine FROM RighePreventivi;
DROP TABLE RighePreventivi;
ALTER TABLE RighePreventivi_new RENAME TO RighePreventivi;
CREATE INDEX IX_RighePreventivi ON RighePreventivi (idPreventivo);

CREATE TABLE FattureRig_new (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    idRiga INT NOT NULL,
    idFattura INT NOT NULL REFERENCES Fatture (ID) ON DELETE CASCADE,
    Codice NVARCHAR(20) NOT NULL,
    Descrizione NVARCHAR(100) NOT NULL,
    Testo NVARCHAR(500) NOT NULL,
    UM NVARCHAR(5) NOT NULL,
    Qta DECIMAL(18,4) NOT NULL,
    Prezzo DECIMAL(18,4) NOT NULL,
    Sconto1 DECIMAL(18,4) NOT NULL,
    Sconto2 DECIMAL(18,4) NOT NULL,
    Ricarico1 DECIMAL(18,4) NOT NULL,
    Ricarico2 DECIMAL(18,4) NOT NULL,
    Totale DECIMAL(18,4) NOT NULL,
    PercIVA DECIMAL(18,4) NOT NULL,
    TotaleIvato DECIMAL(18,4) NOT NULL
);
INSERT INTO FattureRig_new (ID, idRiga, idFattura, Codice, Descrizione, Testo, UM, Qta, Prezzo, Sconto1, Sconto2,
        Ricarico1, Ricarico2, Totale, PercIVA, TotaleIvato)
    SELECT ID, idRiga, idFattura, Codice, Descrizione, Testo, UM, Qta, Prezzo, Sconto1, Sconto2,
        Ricarico1, Ricarico2, Totale, PercIVA, TotaleIvato FROM FattureRig;
DROP TABLE FattureRig;
ALTER TABLE FattureRig_new RENAME TO FattureRig;
CREATE INDEX IX_FattureRig ON FattureRig (idFattura);

COMMIT;

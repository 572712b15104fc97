-- Schema of Fixtures.mdb, the database PribeTix reads (vbLauncher.6.vb, ACCESS_* methods).
-- Despite the .mdb name the file is SQLite: the build makes it beside PribeTix.exe with
--   sqlite3 -bail Fixtures.mdb < Fixtures.sql
-- and stubs/OleDb.vb reads it in place of the Access/Jet engine.

-- One row per fixture model, looked up by the product code the fixture reports
-- (SELECT * FROM Fixtures WHERE Product_Code = ?); columns are read by name.
-- The Yes/No columns are declared YESNO, so they read back as Boolean ("True"/"False").
CREATE TABLE Fixtures (
    Product_Code   INTEGER PRIMARY KEY,
    Nome           TEXT,
    Produttore     TEXT,
    CanaliDMX      INTEGER,
    Modus_DMX      YESNO NOT NULL DEFAULT 0,
    Modus_MASTER   YESNO NOT NULL DEFAULT 0,
    Modus_ARTNET   YESNO NOT NULL DEFAULT 0,
    Link_Manuale   TEXT,
    Link_PaginaWEB TEXT
);

-- Links of the SERVICE panel (SELECT * FROM Links); columns are read by position: the second
-- is the shown text, the third its type: WEB (a web address, opened on click), ADDRESS (an e-mail
-- address, opened as mailto:) or SKYPE (a Skype name). Only the first three rows are shown.
CREATE TABLE Links (
    ID    INTEGER PRIMARY KEY,
    Testo TEXT,
    Tipo  TEXT
);

-- The Winning11 database for SQLite, read through stubs/OleDb. Make it with:
--   sqlite3 Winning11.db < db/Winning11.sql
-- Dates are kept as text in the form the program writes them (dd/mm/yyyy).

CREATE TABLE Gemeente (
    GemeenteId INTEGER PRIMARY KEY AUTOINCREMENT,
    GemeenteNaam TEXT NOT NULL,
    Postcode TEXT NOT NULL
);

CREATE TABLE Deelnemer (
    DeelnemerId INTEGER PRIMARY KEY AUTOINCREMENT,
    Voornaam TEXT,
    Naam TEXT,
    Adres TEXT,
    GemeenteId INTEGER REFERENCES Gemeente(GemeenteId),
    Tel TEXT,
    Geboortedatum TEXT,
    Geslacht TEXT,
    Email TEXT,
    Passwoord TEXT
);

CREATE TABLE EKPloeg (
    EKPloegId INTEGER PRIMARY KEY AUTOINCREMENT,
    Naam TEXT NOT NULL
);

-- The ids 1 to 5 are read by Opvullen_Opstelling in this order.
CREATE TABLE Positie (
    PositieId INTEGER PRIMARY KEY,
    Positie TEXT NOT NULL
);

CREATE TABLE Speler (
    SpelerId INTEGER PRIMARY KEY AUTOINCREMENT,
    Naam TEXT NOT NULL,
    Waarde TEXT,
    PositieId INTEGER REFERENCES Positie(PositieId),
    EKPloegId INTEGER REFERENCES EKPloeg(EKPloegId)
);

CREATE TABLE PloegOpstelling (
    PloegOpstellingId INTEGER PRIMARY KEY,
    Naam TEXT NOT NULL
);

CREATE TABLE Speeldag (
    SpeeldagId INTEGER PRIMARY KEY,
    StartDatum TEXT
);

CREATE TABLE MCTPloeg (
    MCTPloegId INTEGER PRIMARY KEY AUTOINCREMENT,
    Naam TEXT NOT NULL,
    PloegOpstellingId INTEGER REFERENCES PloegOpstelling(PloegOpstellingId),
    DeelnemerId INTEGER REFERENCES Deelnemer(DeelnemerId),
    VanafSpeeldagId INTEGER REFERENCES Speeldag(SpeeldagId),
    AantalTransfers INTEGER
);

-- A player in a team cannot be deleted; deleting a team takes its players with it.
CREATE TABLE MCTPloegSpeler (
    MCTPloegSpelerId INTEGER PRIMARY KEY AUTOINCREMENT,
    MCTPloegId INTEGER NOT NULL REFERENCES MCTPloeg(MCTPloegId) ON DELETE CASCADE,
    SpelerId INTEGER NOT NULL REFERENCES Speler(SpelerId),
    VanafSpeeldagId INTEGER REFERENCES Speeldag(SpeeldagId),
    TotSpeeldagId INTEGER REFERENCES Speeldag(SpeeldagId)
);

CREATE TABLE Scores (
    SpelerId INTEGER NOT NULL,
    SpeeldagId INTEGER NOT NULL REFERENCES Speeldag(SpeeldagId),
    PuntenGoal TEXT,
    PuntenAanbieder TEXT,
    Punten45Min TEXT,
    PuntenCleanSheet TEXT,
    Strafpunten TEXT,
    PRIMARY KEY (SpelerId, SpeeldagId)
);

CREATE TABLE AlgemeneInfo (
    AlgemeneInfoId INTEGER PRIMARY KEY AUTOINCREMENT,
    StartDatum TEXT,
    EindDatum TEXT,
    StartTransferDatum TEXT
);

-- The agenda that clsAgendaDA reads. Begindatum and Einddatum are compared as text: keep them
-- as yyyy-mm-dd.
CREATE TABLE tblSportcategorie (SportcategorieId INTEGER PRIMARY KEY AUTOINCREMENT);
CREATE TABLE tblLeraar (LeraarId INTEGER PRIMARY KEY AUTOINCREMENT);
CREATE TABLE prmUur (UurId INTEGER PRIMARY KEY AUTOINCREMENT);
CREATE TABLE prmDag (DagId INTEGER PRIMARY KEY AUTOINCREMENT);
CREATE TABLE tblActiviteit (
    ActiviteitId INTEGER PRIMARY KEY AUTOINCREMENT,
    SportcategorieId INTEGER REFERENCES tblSportcategorie(SportcategorieId),
    Begindatum TEXT,
    Einddatum TEXT
);
CREATE TABLE tblAgenda (
    AgendaId INTEGER PRIMARY KEY AUTOINCREMENT,
    DagId INTEGER REFERENCES prmDag(DagId),
    UurId INTEGER REFERENCES prmUur(UurId),
    ActiviteitId INTEGER REFERENCES tblActiviteit(ActiviteitId),
    LeraarId INTEGER REFERENCES tblLeraar(LeraarId)
);
CREATE TABLE tblAgendaLid (AgendaId INTEGER REFERENCES tblAgenda(AgendaId));

INSERT INTO Positie (PositieId, Positie) VALUES
(1, 'Doelman'),
(2, 'Flankverdediger'),
(3, 'Centrale verdediger'),
(4, 'Middenvelder'),
(5, 'Aanvaller');

INSERT INTO PloegOpstelling (PloegOpstellingId, Naam) VALUES
(1, 'Klassiek'),
(2, 'Verdedigend'),
(3, 'Aanvallend');

INSERT INTO Gemeente (GemeenteNaam, Postcode) VALUES
('Antwerpen', '2000'),
('Brugge', '8000'),
('Gent', '9000'),
('Hasselt', '3500'),
('Leuven', '3000');

INSERT INTO Speeldag (SpeeldagId, StartDatum) VALUES
(1,'25/07/2026'),
(2,'01/08/2026'),
(3,'08/08/2026'),
(4,'15/08/2026'),
(5,'22/08/2026'),
(6,'29/08/2026'),
(7,'05/09/2026'),
(8,'12/09/2026'),
(9,'19/09/2026'),
(10,'26/09/2026'),
(11,'03/10/2026'),
(12,'10/10/2026'),
(13,'17/10/2026'),
(14,'24/10/2026'),
(15,'31/10/2026'),
(16,'07/11/2026'),
(17,'14/11/2026'),
(18,'21/11/2026'),
(19,'28/11/2026'),
(20,'05/12/2026'),
(21,'12/12/2026'),
(22,'19/12/2026'),
(23,'26/12/2026'),
(24,'02/01/2027'),
(25,'09/01/2027'),
(26,'16/01/2027'),
(27,'23/01/2027'),
(28,'30/01/2027'),
(29,'06/02/2027'),
(30,'13/02/2027'),
(31,'20/02/2027'),
(32,'27/02/2027'),
(33,'06/03/2027'),
(34,'13/03/2027');

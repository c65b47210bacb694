-- Database script of the model modelFirstAlt, in SQLite's dialect: one table per entity set,
-- foreign keys as the associations say.
--   sqlite3 modelFirstAlt.sqlite < modelFirstAlt.edmx.sql

CREATE TABLE [Mitarbeiter] (
    [MitarbeiterID] integer PRIMARY KEY AUTOINCREMENT NOT NULL,
    [Nachname] nvarchar NOT NULL,
    [Vorname] nvarchar NOT NULL
);

-- Leiter_MitarbeiterID: the association ProjekteMitarbeiter (Projekte.Leiter, Mitarbeiter.Leitet).
CREATE TABLE [Projekte] (
    [ProjektID] integer PRIMARY KEY AUTOINCREMENT NOT NULL,
    [Beschreibung] nvarchar NOT NULL,
    [Kostenstelle] int NOT NULL,
    [Leiter_MitarbeiterID] int NOT NULL REFERENCES [Mitarbeiter] ([MitarbeiterID])
);

CREATE TABLE [ProjektMitarbeiterZuordnung] (
    [ProjektID] int NOT NULL REFERENCES [Projekte] ([ProjektID]),
    [MitarbeiterID] int NOT NULL REFERENCES [Mitarbeiter] ([MitarbeiterID]),
    PRIMARY KEY ([ProjektID], [MitarbeiterID])
);

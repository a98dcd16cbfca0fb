-- Stand-in for the ERP's SQL Server database: the two ERP tables the program reads, with a few
-- sample rows, and the program's own table (../src/Towary_JK.sql) with sample data. Each run
-- starts them anew.
SET client_min_messages TO warning;
CREATE SCHEMA IF NOT EXISTS CDN;
DROP TABLE IF EXISTS CDN.TwrGrupy, CDN.Towary, CDN.Towary_JK;

-- Product groups: TwG_GrONumer is the parent group's TwG_GIDNumer (0: none).
CREATE TABLE CDN.TwrGrupy (TwG_GIDNumer integer PRIMARY KEY, TwG_GrONumer integer NOT NULL, TwG_Kod text NOT NULL);
INSERT INTO CDN.TwrGrupy VALUES
    (1, 0, 'Towary'), (2, 1, 'Bielizna'), (3, 2, 'Biustonosze'), (4, 1, 'Skarpety'), (5, 0, 'Usługi');

CREATE TABLE CDN.Towary (Twr_Kod text PRIMARY KEY, Twr_Nazwa text NOT NULL, Twr_TwGGIDNumer integer NOT NULL);
INSERT INTO CDN.Towary VALUES
    ('BIU-002', 'Biustonosz koronkowy', 3), ('BIU-001', 'Biustonosz sportowy', 3),
    ('BIU-003', 'Biustonosz bez fiszbin', 3), ('MAJ-001', 'Majtki bawełniane', 2),
    ('SKA-002', 'Skarpety wełniane', 4), ('SKA-001', 'Skarpety bawełniane', 4),
    ('USL-001', 'Haftowanie', 5);

\ir ../src/Towary_JK.sql
INSERT INTO CDN.Towary_JK (KOD_TOWARU, GW, NW, KARTON_ILOSC_DUZY, ROZMIAR, PLEC, KRAJ_POCHODZENIA, Opis_Nalepka) VALUES
    ('BIU-001', 0.15, 0.12, 48, '75B', 'K', 'PL', 'Biustonosz sportowy 75B'),
    ('BIU-002', 0.2, 0.18, 36, '80C', 'K', 'PL', 'Biustonosz koronkowy 80C'),
    ('SKA-001', 0.05, 0.04, 200, '39-42', 'M', 'PL', 'Skarpety 39-42');

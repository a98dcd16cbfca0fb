-- The program's own table in the ERP's database: the additional data of a product, one row per
-- product code (CDN.Towary.Twr_Kod).
CREATE TABLE IF NOT EXISTS CDN.Towary_JK (
    KOD_TOWARU text PRIMARY KEY,
    GW double precision,
    NW double precision,
    KARTON_ILOSC_DUZY integer,
    KARTON_ILOSC_MALY integer,
    ROZMIAR text,
    OBJ_POD_BIUSTEM text,
    PLEC text,
    DZIANINA text,
    KRAJ_POCHODZENIA text,
    SKLAD_DZIANINY text,
    OPAK_JEDNOSTKOWE integer,
    KARTON_H double precision,
    KARTON_W double precision,
    KARTON_D double precision,
    KARTON_OBJ_M3 double precision,
    KARTON_TARA double precision,
    Opis_Nalepka text
);

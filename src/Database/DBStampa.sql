-- Schema del database di stampa Database/DBStampa.mdb (SQLite): righe del riepilogo inventario.

CREATE TABLE Riep_Inventario (
    IDUbicazione VARCHAR,
    CodBene VARCHAR,
    DescrizioneBene VARCHAR,
    [Note] VARCHAR
);

-- Stand-in data for CAJA.MDB, read as SQLite by the Jet engine's stand-in: the suite's disk and folder.
CREATE TABLE Sistema (Disco TEXT, Procesador TEXT);
INSERT INTO Sistema VALUES ('C:\', 'Caja\');

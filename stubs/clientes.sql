-- Stand-in data for a client database (.mdb), read as SQLite by the Jet engine's stand-in.
CREATE TABLE Clientes (idioma_trad TEXT);
INSERT INTO Clientes VALUES ('Es-Es');
-- ColorearNet: a form's colour scheme under its key; HTML colours.
CREATE TABLE Colores (clave TEXT PRIMARY KEY, fondo TEXT, letra TEXT, borde TEXT);
INSERT INTO Colores VALUES ('ComprobacionesCaja.ComprobacionesCaja.frmComprobacionesCaja', '#1F3A5F', 'Gold', 'Orange');
-- IdiomasNet: a designer text and its translation into a language.
CREATE TABLE Traducciones (idioma TEXT, texto TEXT, traduccion TEXT);
INSERT INTO Traducciones VALUES ('En-Gb', 'Comprobaciones de Caja', 'Till Checks'),
    ('En-Gb', 'Movimientos de tu Empresa', 'Your Business Movements'),
    ('En-Gb', 'SALIR', 'EXIT');

-- Tables that the UtilidadesNet stand-in reads: a form's colours (ARGB integers) by form key,
-- the base size of each terminal (disk and processor), and the texts of controls by name.

CREATE TABLE Colores (
    formulario TEXT PRIMARY KEY,
    padre INTEGER, hijo INTEGER, resalto INTEGER, boton INTEGER, marcoboton INTEGER,
    letra INTEGER, cajatexto INTEGER, foco INTEGER, barras INTEGER
);

CREATE TABLE Dimensiones (
    disco TEXT,
    procesador TEXT,
    ancho INT,
    alto INT
);

CREATE TABLE Traducciones (
    control TEXT,
    texto TEXT
);

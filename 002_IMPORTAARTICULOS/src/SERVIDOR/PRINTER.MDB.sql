-- PRINTER.MDB: the Access staging table the articles are pasted into; Form1 reads its columns by position.
CREATE TABLE IMPORTA_ARTICULOS (
    Id INTEGER PRIMARY KEY AUTOINCREMENT,
    EAN TEXT,
    REFERENCIA TEXT,
    NOMBRE TEXT,
    IVA TEXT,
    PRECIO TEXT,
    PLATAFORMA TEXT,
    STATUS TEXT,
    ACTIVO TEXT
);

-- ARTICULOS.SDF: the article table, columns in the order insert_row binds them.
CREATE TABLE ARTICULOS (
    id INT PRIMARY KEY,
    ean NVARCHAR(50),
    referencia NVARCHAR(50) UNIQUE,
    nombre NVARCHAR(255),
    iva NVARCHAR(10),
    precio NVARCHAR(20),
    plataform INT,
    status INT,
    activo NVARCHAR(10)
);

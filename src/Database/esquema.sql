-- The program's database. The form saves into Productos, Ingredientes_Producto_Elaborado and
-- pro_relfamilia; the views give the same rows under the names that its queries read.

CREATE TABLE Productos (
    Codigo INTEGER PRIMARY KEY,
    Nombre_boton TEXT,
    orden TEXT,
    Coste TEXT,
    Beneficio TEXT,
    PrecioVenta TEXT,
    Impuesto TEXT,
    FichImagen TEXT,
    EsDeEdi TEXT,
    Tipo_Producto INT,          -- 0 sale product, 1 elaborated product, 2 ingredient
    Posic_pantalla TEXT,
    Estado INT,
    VerEnCaja INT,              -- -1 shown in the till, 0 not shown
    Color_boton TEXT,
    Descripcion TEXT,
    Cod_promocion INT,
    Cod_zona INT,
    Cod_familia INT
);

CREATE TABLE Ingredientes_Producto_Elaborado (
    cod_producto INT,
    Cod_ingrediente INT,
    Cantidad TEXT
);

CREATE TABLE familias (
    cod_familia INT PRIMARY KEY,
    nombre_familia TEXT,
    nombre_corto TEXT,
    imagen TEXT,
    color INTEGER,
    orden INT
);

CREATE TABLE pro_relfamilia (
    cod_familia INT,
    Cod_producto INT
);

CREATE TABLE zonas (
    cod_zona INT PRIMARY KEY,
    nombre TEXT,
    orden INT
);

CREATE VIEW VistaProductos AS
SELECT Codigo, Nombre_boton AS Nombre, Nombre_boton AS producto, Coste, Impuesto, PrecioVenta AS PVP,
       Descripcion, Posic_pantalla AS Posicion, Cod_zona AS IDPosicion, Cod_zona AS TipoZona,
       Tipo_Producto AS Tipo, Color_boton AS Color, FichImagen AS imagen, VerEnCaja
FROM Productos;

CREATE VIEW ProductosVenta AS
SELECT Codigo, producto, imagen, VerEnCaja AS mostrar, VerEnCaja FROM VistaProductos WHERE Tipo = 2;

CREATE VIEW productos_elaborados AS
SELECT Codigo, Nombre_boton AS Nombre, PrecioVenta AS PVP, Coste, Impuesto AS IVA
FROM Productos WHERE Tipo_Producto = 1;

CREATE VIEW ingredientes AS
SELECT Codigo AS cod_ingrediente, Nombre_boton AS nombre FROM Productos;

CREATE VIEW detalles_productos AS
SELECT cod_producto AS cod_elaborado, Cod_ingrediente AS cod_ingrediente, Cantidad AS cantidad
FROM Ingredientes_Producto_Elaborado;

CREATE VIEW Secciones AS
SELECT cod_familia AS IDSeccion, nombre_familia AS Seccion FROM familias;

CREATE VIEW tbar_combinados AS
SELECT cod_producto AS IdElaborados, Cod_ingrediente AS EnteroIncluido FROM Ingredientes_Producto_Elaborado;

CREATE TRIGGER tbar_combinados_borrar INSTEAD OF DELETE ON tbar_combinados
BEGIN
    DELETE FROM Ingredientes_Producto_Elaborado
    WHERE cod_producto = OLD.IdElaborados AND Cod_ingrediente = OLD.EnteroIncluido;
END;

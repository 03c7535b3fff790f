-- Sample data for a new database.

INSERT INTO zonas VALUES (1, 'Barra', 1), (2, 'Terraza', 2);

INSERT INTO familias VALUES
    (1, 'Bebidas', 'BEB', NULL, -16744193, 1),
    (2, 'Postres', 'POS', NULL, -23296, 2),
    (3, 'Cocina', 'COC', NULL, -6632142, 3),
    (4, 'Panadería', 'PAN', NULL, NULL, 4),
    (5, 'Salsas', 'SAL', NULL, -32944, 5),
    (6, 'Otros', 'OTR', NULL, NULL, 6);

INSERT INTO Productos (Codigo, Nombre_boton, Coste, PrecioVenta, Impuesto, Tipo_Producto, VerEnCaja, Descripcion, Posic_pantalla, Cod_zona, Cod_familia, FichImagen, Color_boton) VALUES
    (1, 'Harina', '0.8', '0', '10', 2, 0, '1', '1', 1, 4, '', ''),
    (2, 'Azúcar', '1.1', '0', '10', 2, 0, '2', '2', 1, 4, '', ''),
    (3, 'Huevos', '2.2', '0', '10', 2, 0, '3', '3', 1, 3, '', ''),
    (4, 'Leche', '0.9', '0', '10', 2, 0, '4', '4', 1, 1, '', ''),
    (5, 'Nata', '1.5', '2', '10', 0, 0, '5', '5', 1, 2, '', ''),
    (6, 'Café', '0.3', '1.2', '10', 0, -1, '6', '6', 1, 1, '', ''),
    (7, 'Bizcocho', '3.5', '12', '10', 1, -1, 'Bizcocho casero', '7', 2, 1, '', '-23296');

INSERT INTO Ingredientes_Producto_Elaborado VALUES (7, 1, '2'), (7, 3, '4');

INSERT INTO pro_relfamilia VALUES (2, 7);

INSERT INTO Colores (formulario, padre, hijo, resalto, boton, marcoboton, letra, cajatexto, foco, barras) VALUES
    ('App.ProductosElaborados.frmPrincipal', -1286, -1, -23296, -5171, -7876885, -16777216, -1, -256, -7876885);

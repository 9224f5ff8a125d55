-- Filas que toda empresa necesita: documentos, categoría y centro de costos por defecto, un concepto, campos SICOSS fijos.
INSERT INTO Documentacion VALUES ('DocEmpleado1', 'DNI'), ('DocEmpleado2', 'CI'), ('DocEmpleado3', 'LC'),
  ('DocEmpleado4', 'LE'), ('DocEmpleadoA', 'CUIL'), ('DocEmpleador1', 'CUIT'),
  ('DocEmpleador2', 'Ingresos Brutos'), ('DocEmpleador3', 'Caja previsional');
INSERT INTO SCategoria SELECT Empleador, 'Sin Categoría', 'Conceptos sin categoría horaria' FROM Empresa;
INSERT INTO SCentroCosto SELECT Empleador, 'Sin Centro de costos', '', 'Centro de costos por defecto' FROM Empresa;
INSERT INTO SConceptos SELECT Empleador, 'Sueldo básico', 1, 'FF', 'Sin Categoría', '0', '', 0, 0,
  'Importe mensual de cada empleado' FROM Empresa;
INSERT INTO SCampoSIJP SELECT Empleador, c.* FROM Empresa, (VALUES ('CUIL', 'F', 'A', 'No aplicable', 1, 11),
  ('Apellido y Nombre', 'F', 'A', 'No aplicable', 12, 30), ('Cónyuge', 'F', 'A', 'No aplicable', 42, 1),
  ('Cantidad de Hijos', 'F', 'N', 'No aplicable', 43, 2), ('Código de Situación', 'F', 'A', 'No aplicable', 45, 2),
  ('Código de Condición', 'F', 'A', 'No aplicable', 47, 2), ('Código de Actividad', 'F', 'A', 'No aplicable', 49, 3),
  ('Código de Zona', 'F', 'A', 'No aplicable', 52, 2),
  ('Código de Modalidad de Contratación', 'F', 'A', 'No aplicable', 54, 3),
  ('Código de Obra Social', 'F', 'A', 'No aplicable', 57, 6)) AS c;

-- Liquidación modelo '1º ENERO 2006' (la que muestra y copia el estado Demo) de la Empresa Modelo S.A.
INSERT INTO Descripcion VALUES ('1º ENERO 2006', '2006-02-03 00:00:00', '2006-01-01 00:00:00', 'Empresa Modelo S.A.',
  'Av. Belgrano 1234, C.A.B.A.', 'Comercio mayorista', 'Av. Belgrano 1234, C.A.B.A.', '30-12345678-1', '901-123456-7',
  'SIJP', 'Diciembre 2005', '2006-01-09 00:00:00', 'Banco de la Nación Argentina', 'DNI', 'CI', 'LC', 'LE', 'CUIL',
  'CUIT', 'Ingresos Brutos', 'Caja previsional', 'Liquidación modelo de enero de 2006', 0, NULL);
INSERT INTO Empleado SELECT '1º ENERO 2006', column1, column2, column3, NULL, column4, column5, column6, column7,
  column8, column9, column10, '01 - Activo', '01 - Servicios comunes mayor de 18 años',
  '049 - Actividades no clasificadas', 'Capital Federal - 00', '008 - A tiempo completo indeterminado/trabajo permanente',
  '126205 - Obra Social de los Empleados de Comercio y Actividades Civiles (OSECAC)' FROM (VALUES
  (1, 'Gómez María Laura', '2001-03-01 00:00:00', 'Administración', 'Administrativo', 'Sueldo básico', 'Administrativa',
   'Casado/a', '27-25123456-1', 'Administración'),
  (2, 'Fernández Jorge Alberto', '2003-08-04 00:00:00', 'Depósito', 'Operario', 'Jornal', 'Operario de depósito',
   'Casado/a', '20-28456789-8', 'Depósito'),
  (3, 'Rodríguez Ana', '2004-10-01 00:00:00', 'Ventas', 'Vendedor', 'Sueldo básico', 'Vendedora',
   'Soltero/a', '27-32654321-2', 'Ventas'));
INSERT INTO Parcial VALUES
  ('1º ENERO 2006', 1, 'Gómez', 'María Laura', 1, 'Sueldo básico', 'FF', 1500, 1500, NULL, NULL, NULL, NULL, '1500'),
  ('1º ENERO 2006', 1, 'Gómez', 'María Laura', 4, 'Antigüedad', 'FF', 60, 60, NULL, NULL, NULL, NULL,
   '"FFijo:Sueldo básico"*"Antigüedad"/100'),
  ('1º ENERO 2006', 1, 'Gómez', 'María Laura', 5, 'Asignación por hijo', 'FA', 120, NULL, 120, NULL, NULL, NULL, '60*2'),
  ('1º ENERO 2006', 1, 'Gómez', 'María Laura', 10, 'Jubilación', 'FD', 171.6, NULL, NULL, 171.6, NULL, NULL, '"TotalBruto"*0,11'),
  ('1º ENERO 2006', 1, 'Gómez', 'María Laura', 11, 'Ley 19032', 'FD', 46.8, NULL, NULL, 46.8, NULL, NULL, '"TotalBruto"*0,03'),
  ('1º ENERO 2006', 1, 'Gómez', 'María Laura', 12, 'Obra social', 'FD', 46.8, NULL, NULL, 46.8, NULL, NULL, '"TotalBruto"*0,03'),
  ('1º ENERO 2006', 2, 'Fernández', 'Jorge Alberto', 2, 'Jornal', 'FM', 1496, 1496, NULL, NULL, 22, '22', '68'),
  ('1º ENERO 2006', 2, 'Fernández', 'Jorge Alberto', 3, 'Horas extras 50%', 'FH', 102, 102, NULL, NULL, 8, NULL, '12,75'),
  ('1º ENERO 2006', 2, 'Fernández', 'Jorge Alberto', 5, 'Asignación por hijo', 'FA', 60, NULL, 60, NULL, NULL, NULL, '60'),
  ('1º ENERO 2006', 2, 'Fernández', 'Jorge Alberto', 10, 'Jubilación', 'FD', 175.78, NULL, NULL, 175.78, NULL, NULL, '"TotalBruto"*0,11'),
  ('1º ENERO 2006', 2, 'Fernández', 'Jorge Alberto', 11, 'Ley 19032', 'FD', 47.94, NULL, NULL, 47.94, NULL, NULL, '"TotalBruto"*0,03'),
  ('1º ENERO 2006', 2, 'Fernández', 'Jorge Alberto', 12, 'Obra social', 'FD', 47.94, NULL, NULL, 47.94, NULL, NULL, '"TotalBruto"*0,03'),
  ('1º ENERO 2006', 3, 'Rodríguez', 'Ana', 1, 'Sueldo básico', 'FF', 1200, 1200, NULL, NULL, NULL, NULL, '1200'),
  ('1º ENERO 2006', 3, 'Rodríguez', 'Ana', 4, 'Antigüedad', 'FF', 12, 12, NULL, NULL, NULL, NULL,
   '"FFijo:Sueldo básico"*"Antigüedad"/100'),
  ('1º ENERO 2006', 3, 'Rodríguez', 'Ana', 10, 'Jubilación', 'FD', 133.32, NULL, NULL, 133.32, NULL, NULL, '"TotalBruto"*0,11'),
  ('1º ENERO 2006', 3, 'Rodríguez', 'Ana', 11, 'Ley 19032', 'FD', 36.36, NULL, NULL, 36.36, NULL, NULL, '"TotalBruto"*0,03'),
  ('1º ENERO 2006', 3, 'Rodríguez', 'Ana', 12, 'Obra social', 'FD', 36.36, NULL, NULL, 36.36, NULL, NULL, '"TotalBruto"*0,03');
INSERT INTO Valores VALUES ('1º ENERO 2006', 2, 'Fernández', 'Jorge Alberto', 'Horas extras 50%', 'Operario', 'FH', '12,75', 8);
INSERT INTO Resultado VALUES
  ('1º ENERO 2006', 1, 'Gómez', 'María Laura', 1560, 120, 265.2, 1414.8, 0, 'un mil cuatrocientos catorse con 80/100', 1),
  ('1º ENERO 2006', 2, 'Fernández', 'Jorge Alberto', 1598, 60, 271.66, 1386.34, 0,
   'un mil trescientos ochenta y seis con 34/100', 1),
  ('1º ENERO 2006', 3, 'Rodríguez', 'Ana', 1212, 0, 206.04, 1005.96, 0, 'un mil cinco con 96/100', 1);
INSERT INTO Hijos VALUES ('1º ENERO 2006', 1, 'Pérez Lucas', 'DNI', '43567890', '2003-05-10 00:00:00'),
  ('1º ENERO 2006', 1, 'Pérez Sofía', 'DNI', '46789012', '2005-09-22 00:00:00'),
  ('1º ENERO 2006', 2, 'Fernández Tomás', 'DNI', '44321098', '2004-02-15 00:00:00');
INSERT INTO CampoSIJP VALUES ('1º ENERO 2006', 'CUIL', 'F', 'A', 1, 11),
  ('1º ENERO 2006', 'Apellido y Nombre', 'F', 'A', 12, 30), ('1º ENERO 2006', 'Cónyuge', 'F', 'A', 42, 1),
  ('1º ENERO 2006', 'Cantidad de Hijos', 'F', 'N', 43, 2), ('1º ENERO 2006', 'Código de Situación', 'F', 'A', 45, 2),
  ('1º ENERO 2006', 'Código de Condición', 'F', 'A', 47, 2), ('1º ENERO 2006', 'Código de Actividad', 'F', 'A', 49, 3),
  ('1º ENERO 2006', 'Código de Zona', 'F', 'A', 52, 2),
  ('1º ENERO 2006', 'Código de Modalidad de Contratación', 'F', 'A', 54, 3),
  ('1º ENERO 2006', 'Código de Obra Social', 'F', 'A', 57, 6);

-- Primeras filas generales: configuración inicial (clave de acceso 1111) y la empresa raíz.
INSERT INTO Configuracion VALUES (1, 0, 1, 0, 1, 0, 0, 0, 1234064, 0);
INSERT INTO Empresas VALUES ('Empresa Modelo S.A.', 'Av. Belgrano 1234, C.A.B.A.', 'Comercio mayorista',
  'Av. Belgrano 1234, C.A.B.A.', '30-12345678-1', '901-123456-7', 'SIJP', 'Diciembre 2005',
  '2006-01-09 00:00:00', 'Banco de la Nación Argentina', 0, '0');

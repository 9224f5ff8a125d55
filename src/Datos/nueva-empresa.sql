-- Fila Empresa de la plantilla Direct.mdb, que Empresa.vb sobrescribe al crear una empresa.
INSERT INTO Empresa VALUES ('', '', '', '', '', '', '', '', NULL, '');

-- Fila Empresa de la empresa raíz, igual a su fila en Empresas.
INSERT INTO Empresa SELECT Empleador, Domicilio, Actividad, LugarPago, CUIT, Inscripcion, Caja,
  PeriodoDeposito, FechaDeposito, BancoDeposito FROM Empresas WHERE Directorio = '0';

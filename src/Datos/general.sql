-- Esquema de las tablas generales (solo en el director.mdb raíz): Configuracion y Empresas.
CREATE TABLE Configuracion (IdConfiguracion INTEGER PRIMARY KEY, DocEmpleado INTEGER,
  MaestroVentana BOOLEAN NOT NULL DEFAULT 0, MayusculaApellido BOOLEAN NOT NULL DEFAULT 0,
  CambiarPunto BOOLEAN NOT NULL DEFAULT 0, BorrarDatosIngresados BOOLEAN NOT NULL DEFAULT 0,
  BorrarDatosIngresadosGSueldo BOOLEAN NOT NULL DEFAULT 0, RedondeoTotalNeto BOOLEAN NOT NULL DEFAULT 0,
  Clave INTEGER, DirectorioContador INTEGER);
CREATE TABLE Empresas (Empleador TEXT COLLATE NOCASE PRIMARY KEY, Domicilio TEXT COLLATE NOCASE,
  Actividad TEXT COLLATE NOCASE, LugarPago TEXT COLLATE NOCASE, CUIT TEXT COLLATE NOCASE,
  Inscripcion TEXT COLLATE NOCASE, Caja TEXT COLLATE NOCASE, PeriodoDeposito TEXT COLLATE NOCASE,
  FechaDeposito DATETIME, BancoDeposito TEXT COLLATE NOCASE, DocEmpleador DOUBLE, Directorio TEXT COLLATE NOCASE);

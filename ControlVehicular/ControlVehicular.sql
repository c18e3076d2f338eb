-- Base de datos de Control Vehicular (SQLite, leida por el sustituto del proveedor Jet OleDb).
-- Tipos: TEXT COLLATE NOCASE, INTEGER, CURRENCY, DOUBLE, BIT (1/0), DATETIME ('yyyy-MM-dd HH:mm:ss').
-- El orden de columnas cuenta donde el codigo inserta sin lista de columnas.

-- Dependencia de esta instalacion (un solo renglon; Cve_Dep de 5 caracteres).
CREATE TABLE Cat_Dependencia (Cve_Dep TEXT COLLATE NOCASE PRIMARY KEY, Descripcion_Dep TEXT COLLATE NOCASE);

-- Catalogos de la importacion XML (FrmMdiPrincipal.Lee_XML), en su orden.
CREATE TABLE Cat_VehMarca (Cve_Marca INTEGER PRIMARY KEY, Descripcion_Mar TEXT COLLATE NOCASE);
CREATE TABLE Cat_VehLinea (Cve_Linea INTEGER PRIMARY KEY, Descripcion_Lin TEXT COLLATE NOCASE, Marca INTEGER);
CREATE TABLE Cat_VehTipo (Cve_Tipo INTEGER PRIMARY KEY, Descripcion_Tipo TEXT COLLATE NOCASE, Linea INTEGER);
CREATE TABLE Cat_VehClase (Cve_Clase INTEGER PRIMARY KEY, Descripcion_Clase TEXT COLLATE NOCASE);
CREATE TABLE Cat_VehPuertas (NoPuertas INTEGER PRIMARY KEY, Descripcion_Puertas TEXT COLLATE NOCASE);
CREATE TABLE Cat_TipoBaja (Cve_TipoBaja TEXT COLLATE NOCASE PRIMARY KEY, Descripcion_TipoBaja TEXT COLLATE NOCASE);
CREATE TABLE Cat_VehCapacidad (Cve_Capacidad INTEGER PRIMARY KEY, Descripcion_Cap TEXT COLLATE NOCASE);
-- Todas las dependencias (destino de las transferencias).
CREATE TABLE Cat_Dependencias (Cve_Dep TEXT COLLATE NOCASE PRIMARY KEY, Descripcion_Dep TEXT COLLATE NOCASE);
CREATE TABLE Cat_VehCilindros (NoCilindros INTEGER PRIMARY KEY, Descripcion_Cil TEXT COLLATE NOCASE);
CREATE TABLE Cat_Proveedores (Cve_Proveedor INTEGER PRIMARY KEY, Descripcion_Prov TEXT COLLATE NOCASE);
CREATE TABLE Cat_StatusCedula (Status TEXT COLLATE NOCASE PRIMARY KEY, Descripcion_Status TEXT COLLATE NOCASE);

-- Catalogos locales.
CREATE TABLE Cat_Municipio (Cve_Municipio INTEGER PRIMARY KEY, Descripcion_Mun TEXT COLLATE NOCASE);
CREATE TABLE Cat_Clasificacion (Id_Clasificacion INTEGER PRIMARY KEY, Descripcion_Clasif TEXT COLLATE NOCASE);
-- Años modelo; la vista vModelos da los que llegan al año siguiente al actual.
CREATE TABLE Cat_Modelos (Modelo INTEGER PRIMARY KEY);
CREATE TABLE Cat_TipoMovimiento (TipMov TEXT COLLATE NOCASE PRIMARY KEY, Descripcion_Mov TEXT COLLATE NOCASE);
CREATE TABLE Cat_Areas (Cve_Area TEXT COLLATE NOCASE PRIMARY KEY, Descripcion_Area TEXT COLLATE NOCASE);
CREATE TABLE Cat_GruposUsuarios (Tipo INTEGER PRIMARY KEY, Grupo TEXT COLLATE NOCASE);
CREATE TABLE Cat_Personal (Id_Empleado INTEGER PRIMARY KEY, CveDep TEXT COLLATE NOCASE, Nombre TEXT COLLATE NOCASE,
  Apellido_Paterno TEXT COLLATE NOCASE, Apellido_Materno TEXT COLLATE NOCASE, RFC TEXT COLLATE NOCASE,
  Cve_Area TEXT COLLATE NOCASE, Puesto TEXT COLLATE NOCASE, Titular BIT, Activo BIT);
CREATE TABLE Cat_Taller (Cve_Taller INTEGER PRIMARY KEY, Direccion TEXT COLLATE NOCASE, Telefono TEXT COLLATE NOCASE,
  Titular TEXT COLLATE NOCASE, Nombre TEXT COLLATE NOCASE, RFC TEXT COLLATE NOCASE);
CREATE TABLE Cat_Titulares (Id_Titular INTEGER PRIMARY KEY, Profesion_TitularDep TEXT COLLATE NOCASE,
  App_TitularDep TEXT COLLATE NOCASE, Apm_TitularDep TEXT COLLATE NOCASE, Nom_TitularDep TEXT COLLATE NOCASE,
  Profesion_TitularUaa TEXT COLLATE NOCASE, App_TitularUaa TEXT COLLATE NOCASE, Apm_TitularUaa TEXT COLLATE NOCASE,
  Nom_TitularUaa TEXT COLLATE NOCASE, Nom_Res_AMtto TEXT COLLATE NOCASE);
CREATE TABLE Cat_Encabezado (TituloUnidad TEXT COLLATE NOCASE, TituloArea TEXT COLLATE NOCASE);
CREATE TABLE Cat_Servicios (Id_Servicio INTEGER PRIMARY KEY, Descripcion_Ser TEXT COLLATE NOCASE);

-- Usuarios, permisos y bitacora.
CREATE TABLE Cat_Usuarios (Tipo INTEGER, Usuario TEXT COLLATE NOCASE PRIMARY KEY, ClaveHash TEXT,
  NombreUsuario TEXT COLLATE NOCASE, Id_Area TEXT COLLATE NOCASE, Permisos TEXT COLLATE NOCASE);
CREATE TABLE Cat_Permisos (Cve_Permiso TEXT COLLATE NOCASE PRIMARY KEY, Descripcion_Permiso TEXT COLLATE NOCASE);
CREATE TABLE Tbl_BitacoraMovimiento (Usuario TEXT COLLATE NOCASE, IdSesion INTEGER, FechaMov DATETIME,
  HoraInicial DATETIME, HoraFinal DATETIME, PRIMARY KEY (Usuario, IdSesion));
CREATE TABLE Tbl_DetalleBitacora (Usuario TEXT COLLATE NOCASE, IdSesion INTEGER, HoraMov DATETIME,
  DescripcionMov TEXT COLLATE NOCASE);

-- Cedulas.
CREATE TABLE Tbl_CedulaAlta (Id_Cedula TEXT COLLATE NOCASE PRIMARY KEY, Cve_Dep TEXT COLLATE NOCASE,
  YearGenerado INTEGER, NoCedula INTEGER, Fecha_Mov DATETIME, Status TEXT COLLATE NOCASE,
  Observaciones TEXT COLLATE NOCASE, Tipo TEXT COLLATE NOCASE, NombreResponsable TEXT COLLATE NOCASE,
  CargoResponsable TEXT COLLATE NOCASE, NombreElaboro TEXT COLLATE NOCASE, CargoElaboro TEXT COLLATE NOCASE);
CREATE TABLE Tbl_CedulaBaja (Id_Cedula TEXT COLLATE NOCASE PRIMARY KEY, Cve_Dep TEXT COLLATE NOCASE,
  YearGenerado INTEGER, NoCedula INTEGER, Fecha_Mov DATETIME, Status TEXT COLLATE NOCASE,
  Observaciones TEXT COLLATE NOCASE, Tipo TEXT COLLATE NOCASE, NombreResponsable TEXT COLLATE NOCASE,
  CargoResponsable TEXT COLLATE NOCASE, NombreElaboro TEXT COLLATE NOCASE, CargoElaboro TEXT COLLATE NOCASE,
  TipoCedula TEXT COLLATE NOCASE, IngresoAlmacenes BIT);
CREATE TABLE Tbl_CedulaTransferencia (Id_Cedula TEXT COLLATE NOCASE PRIMARY KEY, Cve_Dep TEXT COLLATE NOCASE,
  YearGenerado INTEGER, NoCedula INTEGER, Fecha_Mov DATETIME, Status TEXT COLLATE NOCASE,
  Observaciones TEXT COLLATE NOCASE, Tipo TEXT COLLATE NOCASE, CveDepReceptora TEXT COLLATE NOCASE,
  NombreResponsable TEXT COLLATE NOCASE, CargoResponsable TEXT COLLATE NOCASE, NombreElaboro TEXT COLLATE NOCASE,
  CargoElaboro TEXT COLLATE NOCASE);
CREATE TABLE Tbl_TitularesCedTrans (Id_Cedula TEXT COLLATE NOCASE PRIMARY KEY, T_DepEmisora TEXT COLLATE NOCASE,
  P_T_DepEmisora TEXT COLLATE NOCASE, T_UAADepEmisora TEXT COLLATE NOCASE, P_T_UAADepEmisora TEXT COLLATE NOCASE,
  T_DepReceptora TEXT COLLATE NOCASE, P_T_DepReceptora TEXT COLLATE NOCASE, T_UAADepReceptora TEXT COLLATE NOCASE,
  P_T_UAADepReceptora TEXT COLLATE NOCASE);
-- Vehiculos de cada solicitud de baja (ClaseCedula 'B') o de transferencia ('T').
CREATE TABLE Tbl_VehiculosSolicitud (ClaseCedula TEXT COLLATE NOCASE, Id_Cedula TEXT COLLATE NOCASE,
  No_Economico TEXT COLLATE NOCASE, Observaciones TEXT COLLATE NOCASE, PRIMARY KEY (ClaseCedula, Id_Cedula, No_Economico));
CREATE TABLE Tbl_NoEconomicos (Clave TEXT COLLATE NOCASE PRIMARY KEY, UltimoNumero INTEGER, Descripcion TEXT COLLATE NOCASE);

-- Vehiculos. Tmp_Vehiculos tiene exactamente las columnas de Tbl_Vehiculos, en el mismo orden.
CREATE TABLE Tbl_Vehiculos (Id_Cedula TEXT COLLATE NOCASE, No_Economico TEXT COLLATE NOCASE PRIMARY KEY,
  Cve_Marca INTEGER, Cve_Tipo INTEGER, Cve_Linea INTEGER, Cve_Clase INTEGER, Cve_Capacidad INTEGER,
  Cve_Municipio INTEGER, Modelo INTEGER, Serie TEXT COLLATE NOCASE, Color TEXT COLLATE NOCASE,
  RF_Vehicular TEXT COLLATE NOCASE, NoPuertas INTEGER, NoCilindros INTEGER, NoMotor TEXT COLLATE NOCASE,
  EstadoFisico TEXT COLLATE NOCASE, Placas TEXT COLLATE NOCASE, Factura TEXT COLLATE NOCASE, Importe_Adq CURRENCY,
  Cve_Proveedor INTEGER, Fecha_Adq DATETIME, Fecha_Alta DATETIME, Fecha_Mov DATETIME, Pedido TEXT COLLATE NOCASE,
  No_Requisicion TEXT COLLATE NOCASE, Id_Clasificacion INTEGER, YearEjercicio INTEGER, Cve_Area TEXT COLLATE NOCASE,
  Observaciones TEXT COLLATE NOCASE, TipMov TEXT COLLATE NOCASE, Historial TEXT COLLATE NOCASE);
CREATE TABLE Tmp_Vehiculos (Id_Cedula TEXT COLLATE NOCASE, No_Economico TEXT COLLATE NOCASE PRIMARY KEY,
  Cve_Marca INTEGER, Cve_Tipo INTEGER, Cve_Linea INTEGER, Cve_Clase INTEGER, Cve_Capacidad INTEGER,
  Cve_Municipio INTEGER, Modelo INTEGER, Serie TEXT COLLATE NOCASE, Color TEXT COLLATE NOCASE,
  RF_Vehicular TEXT COLLATE NOCASE, NoPuertas INTEGER, NoCilindros INTEGER, NoMotor TEXT COLLATE NOCASE,
  EstadoFisico TEXT COLLATE NOCASE, Placas TEXT COLLATE NOCASE, Factura TEXT COLLATE NOCASE, Importe_Adq CURRENCY,
  Cve_Proveedor INTEGER, Fecha_Adq DATETIME, Fecha_Alta DATETIME, Fecha_Mov DATETIME, Pedido TEXT COLLATE NOCASE,
  No_Requisicion TEXT COLLATE NOCASE, Id_Clasificacion INTEGER, YearEjercicio INTEGER, Cve_Area TEXT COLLATE NOCASE,
  Observaciones TEXT COLLATE NOCASE, TipMov TEXT COLLATE NOCASE, Historial TEXT COLLATE NOCASE);
CREATE TABLE Tbl_VehiculosHistorial (No_Economico TEXT COLLATE NOCASE, Fecha_Mov DATETIME, Historial TEXT COLLATE NOCASE);
CREATE TABLE Tbl_VehiculosActualizacion (No_Economico TEXT COLLATE NOCASE PRIMARY KEY, Placas TEXT COLLATE NOCASE,
  Observaciones TEXT COLLATE NOCASE, EstadoFisico TEXT COLLATE NOCASE);
-- Numeros economicos del sistema anterior.
CREATE TABLE Tbl_RelacionNumeros (No_Econ INTEGER, No_Economico TEXT COLLATE NOCASE);

-- Resguardos. Tbl_ResguardoHistorial tiene exactamente las columnas de Tbl_Resguardo, en el mismo orden.
CREATE TABLE Tbl_Resguardo (No_Economico TEXT COLLATE NOCASE, Id_Empleado INTEGER, CveDep TEXT COLLATE NOCASE,
  Fecha_Resguardo DATETIME, Km_Recibe DOUBLE, Edo_Motor TEXT COLLATE NOCASE, Edo_Frenos TEXT COLLATE NOCASE,
  Edo_SuspAmort TEXT COLLATE NOCASE, Edo_SistElect TEXT COLLATE NOCASE, Edo_Rines TEXT COLLATE NOCASE,
  Edo_Acumula TEXT COLLATE NOCASE, Edo_LLantas TEXT COLLATE NOCASE, Edo_Carroceria TEXT COLLATE NOCASE,
  Edo_Manija TEXT COLLATE NOCASE, Edo_Vestidura TEXT COLLATE NOCASE, Edo_Vidrios TEXT COLLATE NOCASE,
  Equipado TEXT COLLATE NOCASE, Herramientas TEXT COLLATE NOCASE, Observaciones TEXT COLLATE NOCASE,
  Status TEXT COLLATE NOCASE);
CREATE TABLE Tbl_ResguardoHistorial (No_Economico TEXT COLLATE NOCASE, Id_Empleado INTEGER, CveDep TEXT COLLATE NOCASE,
  Fecha_Resguardo DATETIME, Km_Recibe DOUBLE, Edo_Motor TEXT COLLATE NOCASE, Edo_Frenos TEXT COLLATE NOCASE,
  Edo_SuspAmort TEXT COLLATE NOCASE, Edo_SistElect TEXT COLLATE NOCASE, Edo_Rines TEXT COLLATE NOCASE,
  Edo_Acumula TEXT COLLATE NOCASE, Edo_LLantas TEXT COLLATE NOCASE, Edo_Carroceria TEXT COLLATE NOCASE,
  Edo_Manija TEXT COLLATE NOCASE, Edo_Vestidura TEXT COLLATE NOCASE, Edo_Vidrios TEXT COLLATE NOCASE,
  Equipado TEXT COLLATE NOCASE, Herramientas TEXT COLLATE NOCASE, Observaciones TEXT COLLATE NOCASE,
  Status TEXT COLLATE NOCASE);

-- Mantenimiento y servicios.
CREATE TABLE Tbl_Mantenimiento (Cve_Mantenimiento INTEGER PRIMARY KEY, No_Economico TEXT COLLATE NOCASE,
  Descripcion_Serv TEXT COLLATE NOCASE, Cve_Area TEXT COLLATE NOCASE, Fecha_Servicio DATETIME,
  Factura TEXT COLLATE NOCASE, Importe CURRENCY, Cve_Taller INTEGER, Kilometraje DOUBLE,
  Tipo_Mantenimiento TEXT COLLATE NOCASE, Observaciones TEXT COLLATE NOCASE);
CREATE TABLE Tbl_ListaServicios (Cve_Mantenimiento INTEGER, Id_Servicio INTEGER, PRIMARY KEY (Cve_Mantenimiento, Id_Servicio));
-- Datos del sistema anterior que migra FrmMantenimiento (Tmp_Mantenimiento lo crea su SELECT INTO).
CREATE TABLE Mantenimiento (No_Econ INTEGER, Llantas TEXT COLLATE NOCASE, Bateria TEXT COLLATE NOCASE,
  Afinacion TEXT COLLATE NOCASE, Lub_Gral TEXT COLLATE NOCASE, Frenos TEXT COLLATE NOCASE, Suspencion TEXT COLLATE NOCASE,
  Direccion TEXT COLLATE NOCASE, Trans_Aut TEXT COLLATE NOCASE, Serv_Elec TEXT COLLATE NOCASE, Ali_Balan TEXT COLLATE NOCASE,
  Sist_Embrague TEXT COLLATE NOCASE, Ojalat_Pint TEXT COLLATE NOCASE, RepGralMotor TEXT COLLATE NOCASE,
  AireAcon TEXT COLLATE NOCASE, Otros TEXT COLLATE NOCASE, Ubicacion TEXT COLLATE NOCASE, Fecha DATETIME,
  Factura TEXT COLLATE NOCASE, Importe CURRENCY, Taller INTEGER, Kilometraje DOUBLE, Tipo_Manto TEXT COLLATE NOCASE,
  Observaciones TEXT COLLATE NOCASE);
CREATE TABLE Tbl_RelacionAreas (CV_PAR TEXT COLLATE NOCASE, NuevaArea TEXT COLLATE NOCASE);

-- Vales de gasolina.
CREATE TABLE Tbl_FacturaValesGasolina (Id_Factura INTEGER PRIMARY KEY, NoFactura TEXT COLLATE NOCASE,
  Compañia TEXT COLLATE NOCASE, MontoTotal CURRENCY, MontoDisponible CURRENCY, FechaFactura DATETIME, FechaPago DATETIME);
CREATE TABLE Tbl_ValesGasolina (FolioRecibo INTEGER, Subfolio INTEGER, Id_Factura INTEGER, No_Economico TEXT COLLATE NOCASE,
  Fec_Entrega DATETIME, Folio_Inicial INTEGER, Folio_Final INTEGER, No_Vales INTEGER, Valor_Vale CURRENCY,
  Uso TEXT COLLATE NOCASE, Recibio TEXT COLLATE NOCASE, Observaciones TEXT COLLATE NOCASE, KmAnterior DOUBLE,
  KmActual DOUBLE, PRIMARY KEY (FolioRecibo, Subfolio));
CREATE TABLE Tbl_ControlFolioRecibo (FolioRecibo INTEGER);

-- Vistas.
CREATE VIEW vUsuarios AS
SELECT u.Usuario, u.Tipo, IFNULL(g.Grupo, '') AS Grupo, u.NombreUsuario, u.Id_Area,
  IFNULL(a.Descripcion_Area, '') AS Descripcion_Area, u.Permisos
FROM Cat_Usuarios u LEFT JOIN Cat_GruposUsuarios g ON g.Tipo = u.Tipo LEFT JOIN Cat_Areas a ON a.Cve_Area = u.Id_Area;

CREATE VIEW vCedulaAlta AS
SELECT c.Id_Cedula, c.Cve_Dep, c.YearGenerado, c.NoCedula, c.Fecha_Mov, c.Status, c.Observaciones, c.Tipo,
  c.NombreResponsable, c.CargoResponsable, c.NombreElaboro, c.CargoElaboro, v.No_Economico,
  IFNULL(m.Descripcion_Mar, '') AS Descripcion_Mar, IFNULL(l.Descripcion_Lin, '') AS Descripcion_Lin,
  IFNULL(t.Descripcion_Tipo, '') AS Descripcion_Tipo, IFNULL(k.Descripcion_Clase, '') AS Descripcion_Clase,
  v.Modelo, v.Serie, v.Placas, v.Color, v.NoMotor, v.TipMov
FROM Tbl_CedulaAlta c LEFT JOIN Tbl_Vehiculos v ON v.Id_Cedula = c.Id_Cedula
  LEFT JOIN Cat_VehMarca m ON m.Cve_Marca = v.Cve_Marca LEFT JOIN Cat_VehLinea l ON l.Cve_Linea = v.Cve_Linea
  LEFT JOIN Cat_VehTipo t ON t.Cve_Tipo = v.Cve_Tipo LEFT JOIN Cat_VehClase k ON k.Cve_Clase = v.Cve_Clase;

CREATE VIEW vCedulaBaja AS
SELECT c.Id_Cedula, c.Cve_Dep, c.YearGenerado, c.NoCedula, c.Fecha_Mov, c.Status, c.Observaciones, c.Tipo,
  c.NombreResponsable, c.CargoResponsable, c.NombreElaboro, c.CargoElaboro, c.TipoCedula, c.IngresoAlmacenes,
  v.No_Economico, IFNULL(m.Descripcion_Mar, '') AS Descripcion_Mar, IFNULL(l.Descripcion_Lin, '') AS Descripcion_Lin,
  IFNULL(t.Descripcion_Tipo, '') AS Descripcion_Tipo, IFNULL(k.Descripcion_Clase, '') AS Descripcion_Clase,
  v.Modelo, v.Serie, v.Placas, v.Color, v.NoMotor, v.TipMov, s.Observaciones AS ObservacionesSolicitud
FROM Tbl_CedulaBaja c LEFT JOIN Tbl_VehiculosSolicitud s ON s.ClaseCedula = 'B' AND s.Id_Cedula = c.Id_Cedula
  LEFT JOIN Tbl_Vehiculos v ON v.No_Economico = s.No_Economico
  LEFT JOIN Cat_VehMarca m ON m.Cve_Marca = v.Cve_Marca LEFT JOIN Cat_VehLinea l ON l.Cve_Linea = v.Cve_Linea
  LEFT JOIN Cat_VehTipo t ON t.Cve_Tipo = v.Cve_Tipo LEFT JOIN Cat_VehClase k ON k.Cve_Clase = v.Cve_Clase;

CREATE VIEW vCedulaTransferencia AS
SELECT c.Id_Cedula, c.Cve_Dep, c.YearGenerado, c.NoCedula, c.Fecha_Mov, c.Status, c.Observaciones, c.Tipo,
  c.CveDepReceptora, d.Descripcion_Dep AS DepReceptora, c.NombreResponsable, c.CargoResponsable, c.NombreElaboro,
  c.CargoElaboro, v.No_Economico, IFNULL(m.Descripcion_Mar, '') AS Descripcion_Mar,
  IFNULL(l.Descripcion_Lin, '') AS Descripcion_Lin, IFNULL(t.Descripcion_Tipo, '') AS Descripcion_Tipo,
  IFNULL(k.Descripcion_Clase, '') AS Descripcion_Clase, v.Modelo, v.Serie, v.Placas, v.Color, v.NoMotor, v.TipMov,
  s.Observaciones AS ObservacionesSolicitud
FROM Tbl_CedulaTransferencia c LEFT JOIN Cat_Dependencias d ON d.Cve_Dep = c.CveDepReceptora
  LEFT JOIN Tbl_VehiculosSolicitud s ON s.ClaseCedula = 'T' AND s.Id_Cedula = c.Id_Cedula
  LEFT JOIN Tbl_Vehiculos v ON v.No_Economico = s.No_Economico
  LEFT JOIN Cat_VehMarca m ON m.Cve_Marca = v.Cve_Marca LEFT JOIN Cat_VehLinea l ON l.Cve_Linea = v.Cve_Linea
  LEFT JOIN Cat_VehTipo t ON t.Cve_Tipo = v.Cve_Tipo LEFT JOIN Cat_VehClase k ON k.Cve_Clase = v.Cve_Clase;

-- Columnas en el orden de la lista de FrmListaVehiculos; Id_Empleado es 0 sin resguardo vigente.
CREATE VIEW vListaVehiculos AS
SELECT v.No_Economico, IFNULL(m.Descripcion_Mar, '') AS Descripcion_Mar, IFNULL(l.Descripcion_Lin, '') AS Descripcion_Lin,
  IFNULL(t.Descripcion_Tipo, '') AS Descripcion_Tipo, IFNULL(k.Descripcion_Clase, '') AS Descripcion_Clase,
  v.Modelo, v.Serie, v.Placas, v.TipMov, v.Id_Cedula, c.Status, IFNULL(r.Id_Empleado, 0) AS Id_Empleado
FROM Tbl_Vehiculos v LEFT JOIN Tbl_CedulaAlta c ON c.Id_Cedula = v.Id_Cedula
  LEFT JOIN Tbl_Resguardo r ON r.No_Economico = v.No_Economico AND r.Status <> 'B'
  LEFT JOIN Cat_VehMarca m ON m.Cve_Marca = v.Cve_Marca LEFT JOIN Cat_VehLinea l ON l.Cve_Linea = v.Cve_Linea
  LEFT JOIN Cat_VehTipo t ON t.Cve_Tipo = v.Cve_Tipo LEFT JOIN Cat_VehClase k ON k.Cve_Clase = v.Cve_Clase;

CREATE VIEW vVehiculosGeneral AS
SELECT v.No_Economico, m.Descripcion_Mar, l.Descripcion_Lin, t.Descripcion_Tipo, k.Descripcion_Clase,
  f.Descripcion_Clasif, v.Modelo, v.Serie, v.Placas, v.NoMotor, v.Color, v.NoCilindros, v.EstadoFisico,
  v.Cve_Area, a.Descripcion_Area, v.Observaciones, v.TipMov, r.Id_Empleado,
  TRIM(p.Nombre) || ' ' || TRIM(p.Apellido_Paterno) || ' ' || TRIM(p.Apellido_Materno) AS Resguardante, r.Fecha_Resguardo
FROM Tbl_Vehiculos v LEFT JOIN Cat_VehMarca m ON m.Cve_Marca = v.Cve_Marca
  LEFT JOIN Cat_VehLinea l ON l.Cve_Linea = v.Cve_Linea LEFT JOIN Cat_VehTipo t ON t.Cve_Tipo = v.Cve_Tipo
  LEFT JOIN Cat_VehClase k ON k.Cve_Clase = v.Cve_Clase LEFT JOIN Cat_Clasificacion f ON f.Id_Clasificacion = v.Id_Clasificacion
  LEFT JOIN Cat_Areas a ON a.Cve_Area = v.Cve_Area
  LEFT JOIN Tbl_Resguardo r ON r.No_Economico = v.No_Economico AND r.Status <> 'B'
  LEFT JOIN Cat_Personal p ON p.Id_Empleado = r.Id_Empleado
WHERE v.TipMov <> 'X';

CREATE VIEW RptResguardo AS
SELECT r.No_Economico, r.Id_Empleado,
  TRIM(p.Nombre) || ' ' || TRIM(p.Apellido_Paterno) || ' ' || TRIM(p.Apellido_Materno) AS Resguardante, p.Puesto,
  v.Cve_Area, a.Descripcion_Area, r.Fecha_Resguardo, r.Km_Recibe, r.Edo_Motor, r.Edo_Frenos, r.Edo_SuspAmort,
  r.Edo_SistElect, r.Edo_Rines, r.Edo_Acumula, r.Edo_LLantas, r.Edo_Carroceria, r.Edo_Manija, r.Edo_Vestidura,
  r.Edo_Vidrios, r.Equipado, r.Herramientas, r.Observaciones, m.Descripcion_Mar, l.Descripcion_Lin,
  t.Descripcion_Tipo, v.Modelo, v.Serie, v.Placas, v.Color
FROM Tbl_Resguardo r INNER JOIN Tbl_Vehiculos v ON v.No_Economico = r.No_Economico
  LEFT JOIN Cat_Personal p ON p.Id_Empleado = r.Id_Empleado LEFT JOIN Cat_Areas a ON a.Cve_Area = v.Cve_Area
  LEFT JOIN Cat_VehMarca m ON m.Cve_Marca = v.Cve_Marca LEFT JOIN Cat_VehLinea l ON l.Cve_Linea = v.Cve_Linea
  LEFT JOIN Cat_VehTipo t ON t.Cve_Tipo = v.Cve_Tipo
WHERE r.Status <> 'B';

CREATE VIEW vModelos AS
SELECT Modelo FROM Cat_Modelos WHERE Modelo <= CAST(strftime('%Y', 'now') AS INTEGER) + 1;

-- Datos iniciales.
INSERT INTO Cat_Dependencia VALUES ('00012', 'SECRETARIA DE ADMINISTRACION');
INSERT INTO Cat_Dependencias VALUES ('00012', 'SECRETARIA DE ADMINISTRACION'), ('00013', 'SECRETARIA DE SALUD'),
  ('00014', 'SECRETARIA DE EDUCACION');
INSERT INTO Cat_Encabezado VALUES ('GOBIERNO DEL ESTADO - SECRETARIA DE ADMINISTRACION', 'DIRECCION DE RECURSOS MATERIALES');
INSERT INTO Cat_Areas VALUES ('000120000000000', 'SECRETARIA DE ADMINISTRACION'),
  ('000120100000000', 'DIRECCION DE RECURSOS MATERIALES');
INSERT INTO Cat_GruposUsuarios VALUES (1, 'ADMINISTRADOR'), (2, 'CAPTURISTA'), (3, 'CONSULTA');

-- Claves de permiso: indices de FrmMdiPrincipal.MenuP unidos, como FrmAcceso.Button2_Click.
INSERT INTO Cat_Permisos VALUES ('0','Archivo'), ('00','Registro Vehicular'), ('000','Crear Cédulas'), ('001','-'),
  ('002','Capturar Datos'), ('003','Modificar Datos'), ('004','Listar Vehículos'), ('005','-'),
  ('006','Resguardos Vehiculares'), ('007','-'), ('008','Consultas'), ('01','Bitácora de Vehículos'),
  ('010','Mantenimiento y Servicio'), ('011','Control de Vales de Gasolina'), ('012','-'), ('013','Historial Vehiculo'),
  ('02','-'), ('03','Vehículos Inactivos'), ('04','-'), ('05','Catalogos'), ('06','-'), ('07','Cerrar Sesión'),
  ('08','-'), ('09','Salir'), ('1','Procesos'), ('10','Enviar Cédulas'), ('11','-'), ('12','Solicitud de Baja'),
  ('13','Solicitud Transferencia'), ('14','-'), ('15','Generar Anexo'), ('16','-'),
  ('17','Actualización de Información'), ('170','Altas'), ('171','Bajas'), ('172','Actualizació       n'),
  ('173','-'), ('174','Catálogos'), ('2','Reportes'), ('20','Generales'), ('21','Filtrados'), ('3','Utilerías'),
  ('30','Administrar Usuarios'), ('31','Configuración del Sistema'), ('32','Establecer Encabezado'),
  ('33','Respaldar Base de Datos'), ('34','Cambiar Password'), ('35','-'), ('36','Ruta de Envío de Cédulas'),
  ('4','Acerca de...');

-- Administrador: usuario ADMIN, contraseña ADMIN (ClaveHash = Base64(SHA1(UTF-16LE))), todos los permisos.
INSERT INTO Cat_Usuarios VALUES (1, 'ADMIN', 'OcGwHPQo8y/ZKMR8qrnBP5ePKN0=', 'ADMINISTRADOR DEL SISTEMA', '000120000000000',
  ',0,00,000,002,003,004,006,008,01,010,011,013,03,05,07,09,1,10,12,13,15,17,170,171,172,174,2,20,21,3,30,31,32,33,34,36,4,');

INSERT INTO Cat_VehMarca VALUES (1, 'NISSAN');
INSERT INTO Cat_VehLinea VALUES (1, 'TSURU', 1);
INSERT INTO Cat_VehTipo VALUES (1, 'SEDAN', 1);
INSERT INTO Cat_VehClase VALUES (1, 'AUTOMOVIL'), (2, 'CAMIONETA');
INSERT INTO Cat_VehPuertas VALUES (2, '2 PUERTAS'), (4, '4 PUERTAS');
INSERT INTO Cat_TipoBaja VALUES ('I', 'INCOSTEABLE'), ('T', 'TERMINO DE VIDA UTIL'), ('R', 'ROBO'), ('S', 'SINIESTRO');
INSERT INTO Cat_VehCapacidad VALUES (1, '5 PASAJEROS'), (2, '1 TONELADA');
INSERT INTO Cat_VehCilindros VALUES (4, '4 CILINDROS'), (6, '6 CILINDROS'), (8, '8 CILINDROS');
INSERT INTO Cat_Proveedores VALUES (1, 'AGENCIA AUTOMOTRIZ DEL ESTADO');
INSERT INTO Cat_StatusCedula VALUES ('S', 'EN PROCESO'), ('D', 'DEPENDENCIA'), ('P', 'PROCESADA'), ('B', 'BORRADA'),
  ('A', 'ACEPTADA'), ('R', 'RECIBIDA'), ('X', 'RECHAZADA');
INSERT INTO Cat_Modelos WITH RECURSIVE Anios(Modelo) AS (SELECT 1970 UNION ALL SELECT Modelo + 1 FROM Anios WHERE Modelo < 2050)
  SELECT Modelo FROM Anios;
INSERT INTO Cat_Municipio VALUES (1, 'CAPITAL');
INSERT INTO Cat_Clasificacion VALUES (1, 'ADMINISTRATIVO'), (2, 'OPERATIVO');
INSERT INTO Cat_TipoMovimiento VALUES ('R', 'Resguardado'), ('A', 'Activo'), ('D', 'Donado'),
  ('E', 'Solicitud de Transferencia'), ('S', 'Solicitud de Baja'), ('T', 'Transferido'), ('V', 'Vendido'),
  ('X', 'Eliminado por Error'), ('Z', 'Subastado');
INSERT INTO Cat_Personal VALUES (1, '00012', 'JUAN', 'PEREZ', 'LOPEZ', 'PELJ800101AB1', '000120000000000',
  'JEFE DE RECURSOS MATERIALES', 0, 1);
INSERT INTO Cat_Taller VALUES (1, 'AV. JUAREZ 100', '5550000000', 'PEDRO RAMIREZ', 'TALLER MECANICO CENTRAL', 'TMC900101AB1');
INSERT INTO Cat_Titulares VALUES (1, 'LIC.', 'GARCIA', 'MORALES', 'MARIA', 'ING.', 'HERNANDEZ', 'RUIZ', 'JOSE',
  'PEDRO RAMIREZ');
INSERT INTO Cat_Servicios VALUES (1, 'LLANTAS'), (2, 'BATERIA'), (3, 'AFINACION'), (4, 'LUBRICACION GENERAL'),
  (5, 'FRENOS'), (6, 'SUSPENSION'), (7, 'DIRECCION'), (8, 'TRANSMISION AUTOMATICA'), (9, 'SERVICIO ELECTRICO'),
  (10, 'ALINEACION Y BALANCEO'), (11, 'SISTEMA DE EMBRAGUE'), (12, 'HOJALATERIA Y PINTURA'),
  (13, 'REPARACION GENERAL DE MOTOR'), (14, 'AIRE ACONDICIONADO');

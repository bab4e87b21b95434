-- The SQL Server side of the back end (AdmonConnectionString), as MariaDB tables: what the
-- stand-in in stubs/SqlServer hands the statements to. Worked out from the program's queries
-- (garnerexDAL, garnerexEL). Every column has a default, as the program inserts a few
-- columns and reads the others back: text '', numbers 0, dates 1900-01-01.
-- Loaded by db/setup.sh; running it again keeps the tables and their rows.

-- Settings of one installation, chosen by Codigo = appSetting Config (PolizaDAO.Selecciona).
CREATE TABLE IF NOT EXISTS Config (
  Codigo VARCHAR(50) NOT NULL PRIMARY KEY,
  Activo INT DEFAULT 1,
  UrlWeb VARCHAR(100) DEFAULT '',
  EndPointCrm VARCHAR(100) DEFAULT '',
  EndPointCotQualitas VARCHAR(100) DEFAULT '',
  EndPointCobQualitas VARCHAR(100) DEFAULT '',
  EndPointImpQualitas VARCHAR(100) DEFAULT '',
  NoAgenteQualitas VARCHAR(100) DEFAULT '',
  NoNegocioQualitas VARCHAR(100) DEFAULT '',
  NoTarifaQualitas VARCHAR(100) DEFAULT '',
  DescuentoQualitas VARCHAR(100) DEFAULT '',
  DerechoQualitas VARCHAR(100) DEFAULT '',
  ZonificacionQualitas VARCHAR(100) DEFAULT '',
  EndosoQualitas VARCHAR(100) DEFAULT '',
  UserQualitas VARCHAR(100) DEFAULT '',
  PassQualitas VARCHAR(100) DEFAULT '',
  Ambiente INT DEFAULT 0,
  OplQualitas INT DEFAULT 0,
  EndPointOplQualitas VARCHAR(100) DEFAULT '',
  NoNegocioQualitasRC VARCHAR(100) DEFAULT '',
  NoTarifaQualitasRC VARCHAR(100) DEFAULT '',
  DescuentoQualitasRC VARCHAR(100) DEFAULT '',
  DerechoQualitasRC VARCHAR(100) DEFAULT '',
  ZonificacionQualitasRC VARCHAR(100) DEFAULT '',
  EndPointGnp VARCHAR(100) DEFAULT '',
  EndPointGnpImp VARCHAR(100) DEFAULT '',
  UserGnp VARCHAR(100) DEFAULT '',
  PassGnp VARCHAR(100) DEFAULT '',
  UserImpGnp VARCHAR(100) DEFAULT '',
  PassImpGnp VARCHAR(100) DEFAULT '',
  UserImpAgtGnp VARCHAR(100) DEFAULT '',
  PassImpAgtGnp VARCHAR(100) DEFAULT '',
  IntermediarioGnp VARCHAR(100) DEFAULT '',
  NoCaratulaGnp VARCHAR(100) DEFAULT '',
  CodPromocionGnp VARCHAR(100) DEFAULT '',
  NoTiendaGnp VARCHAR(100) DEFAULT '',
  ContrtatarGnp VARCHAR(100) DEFAULT '',
  DescuentoGnp VARCHAR(100) DEFAULT '',
  ComisionGnp VARCHAR(100) DEFAULT '',
  KeyGnp VARCHAR(100) DEFAULT '',
  UrlGnp VARCHAR(100) DEFAULT '',
  EndPointGnpRec VARCHAR(100) DEFAULT '',
  EndPointCatAba VARCHAR(100) DEFAULT '',
  EndPointConAba VARCHAR(100) DEFAULT '',
  EndPointCotAba VARCHAR(100) DEFAULT '',
  EndPointEmsAba VARCHAR(100) DEFAULT '',
  EndPointImpAba VARCHAR(100) DEFAULT '',
  EndPointRegAba VARCHAR(100) DEFAULT '',
  UserAba VARCHAR(100) DEFAULT '',
  PassAba VARCHAR(100) DEFAULT '',
  NoNegocioAba VARCHAR(100) DEFAULT '',
  NoAgenteAba VARCHAR(100) DEFAULT '',
  ConductoAba VARCHAR(100) DEFAULT '',
  AgrupacionAba INT DEFAULT 0,
  NoTarifaAba INT DEFAULT 0,
  DescuentoAba VARCHAR(100) DEFAULT '',
  UrlAba VARCHAR(100) DEFAULT '',
  ConsumidorAba VARCHAR(100) DEFAULT '',
  UserCobAba VARCHAR(100) DEFAULT '',
  DescuentoExtAba VARCHAR(100) DEFAULT '',
  EndPointCotZurich VARCHAR(100) DEFAULT '',
  EndPointEmsZurich VARCHAR(100) DEFAULT '',
  EndPointImpZurich VARCHAR(100) DEFAULT '',
  EndPointRecZurich VARCHAR(100) DEFAULT '',
  UserZurich VARCHAR(100) DEFAULT '',
  PassZurich VARCHAR(100) DEFAULT '',
  AgenteZurich VARCHAR(100) DEFAULT '',
  OficinaZurich VARCHAR(100) DEFAULT '',
  RelacionZurich VARCHAR(100) DEFAULT '',
  NoReqZurich INT DEFAULT 0,
  DescuentoZurich VARCHAR(100) DEFAULT '',
  RecargoZurich VARCHAR(100) DEFAULT '',
  EndPointAxa VARCHAR(100) DEFAULT '',
  UserAxa VARCHAR(100) DEFAULT '',
  PassAxa VARCHAR(100) DEFAULT '',
  AgenteAxa VARCHAR(100) DEFAULT '',
  UserImpAxa VARCHAR(100) DEFAULT '',
  PassImpAxa VARCHAR(100) DEFAULT '',
  ProductoAxa VARCHAR(100) DEFAULT '',
  SerieAxa VARCHAR(100) DEFAULT '',
  TipoPolAxa VARCHAR(100) DEFAULT '',
  DescuentoAxa DECIMAL(10,4) DEFAULT 0,
  DescuentoPkAxa DECIMAL(10,4) DEFAULT 0,
  TarifaAxa VARCHAR(100) DEFAULT '',
  TarifaPkAxa VARCHAR(100) DEFAULT '',
  EndPointCotAtlas VARCHAR(100) DEFAULT '',
  EndPointImpAtlas VARCHAR(100) DEFAULT '',
  UserPikAtlas VARCHAR(100) DEFAULT '',
  PassPikAtlas VARCHAR(100) DEFAULT '',
  UserAtlas VARCHAR(100) DEFAULT '',
  PassAtlas VARCHAR(100) DEFAULT '',
  AgenteAtlas VARCHAR(100) DEFAULT '',
  SucursalAtlas VARCHAR(100) DEFAULT '',
  NegocioAtlas VARCHAR(100) DEFAULT '',
  DescuentoAtlas VARCHAR(100) DEFAULT '',
  UrlAtlasImp VARCHAR(100) DEFAULT '',
  ClaveUdiAtlas VARCHAR(100) DEFAULT '',
  PorcUdiAutAtlas INT DEFAULT 0,
  PorcUdiPikAtlas INT DEFAULT 0,
  DescuentoPikAtlas DECIMAL(10,4) DEFAULT 0,
  EndPointCotGs VARCHAR(100) DEFAULT '',
  EndPointTokGs VARCHAR(100) DEFAULT '',
  UserGs VARCHAR(100) DEFAULT '',
  PassGs VARCHAR(100) DEFAULT '',
  EndPointHdi VARCHAR(100) DEFAULT '',
  UserHdi VARCHAR(100) DEFAULT '',
  PassHdi VARCHAR(100) DEFAULT '',
  AgenciaHdi VARCHAR(100) DEFAULT '',
  SumaAsegudaraHdi INT DEFAULT 0,
  DescuentoHdi INT DEFAULT 0,
  AgenciaImpHdi VARCHAR(100) DEFAULT '',
  EndPointAna VARCHAR(100) DEFAULT '',
  UserAna VARCHAR(100) DEFAULT '',
  PassAna VARCHAR(100) DEFAULT '',
  NombreAna VARCHAR(100) DEFAULT '',
  AmbienteAna VARCHAR(100) DEFAULT '',
  AgenteAna VARCHAR(100) DEFAULT '',
  TarifaAna INT DEFAULT 0,
  DescuentoAna INT DEFAULT 0,
  IdCobroTcAna INT DEFAULT 0,
  IdCobroRefAna INT DEFAULT 0,
  EndPointMapfre VARCHAR(100) DEFAULT '',
  EndPointCobMapfre VARCHAR(100) DEFAULT '',
  UserMapfre VARCHAR(100) DEFAULT '',
  PassMapfre VARCHAR(100) DEFAULT '',
  TokenMapfre VARCHAR(100) DEFAULT '',
  NegocioMapfre VARCHAR(100) DEFAULT '',
  GrupoMapfre VARCHAR(100) DEFAULT '',
  ContratoMapfre VARCHAR(100) DEFAULT '',
  AgenteMapfre VARCHAR(100) DEFAULT '',
  SectorMapfre INT DEFAULT 0,
  ZonaMapfre INT DEFAULT 0,
  DescuentoMapfre INT DEFAULT 0,
  ComisionMapfre INT DEFAULT 0,
  UrlMapfre VARCHAR(100) DEFAULT '',
  Url2Mapfre VARCHAR(100) DEFAULT '',
  Url3Mapfre VARCHAR(100) DEFAULT '',
  ContratoNuevoMapfre VARCHAR(100) DEFAULT '',
  RiesgoMapfre INT DEFAULT 0,
  Agente2Mapfre VARCHAR(100) DEFAULT '',
  EndPointTokAfirme VARCHAR(100) DEFAULT '',
  EndPointCotAfirme VARCHAR(100) DEFAULT '',
  UserAfirme VARCHAR(100) DEFAULT '',
  PassAfirme VARCHAR(100) DEFAULT '',
  DescuentoAfirme DECIMAL(10,4) DEFAULT 0,
  NegocioAfirme INT DEFAULT 0,
  ProductoAfirme INT DEFAULT 0,
  TipoPolizaAfirme INT DEFAULT 0,
  LineaNegocioAfirme INT DEFAULT 0,
  AgenteAfirme INT DEFAULT 0,
  UserLatino VARCHAR(100) DEFAULT '',
  PassLatino VARCHAR(100) DEFAULT '',
  TokenLatino VARCHAR(100) DEFAULT '',
  DescuentoLatino INT DEFAULT 0,
  AgenteLatino VARCHAR(100) DEFAULT '',
  EndPointLatino VARCHAR(100) DEFAULT '',
  AppLatino VARCHAR(100) DEFAULT '',
  TarifaLatino INT DEFAULT 0,
  EndPointSpLatino VARCHAR(100) DEFAULT '',
  AppSpLatino VARCHAR(100) DEFAULT '',
  TarifaSpLatino INT DEFAULT 0
);

-- Quote requests and policies, one row a NoCotizacion (PolizaAuto, PolizaDAO, Funciones).
CREATE TABLE IF NOT EXISTS Poliza (
  PolizaID INT AUTO_INCREMENT PRIMARY KEY,
  NoCotizacion VARCHAR(30) DEFAULT '',
  App VARCHAR(50) DEFAULT '',
  Status INT DEFAULT 0,
  Cotizacion VARCHAR(100) DEFAULT '',
  NoPoliza VARCHAR(50) DEFAULT '',
  NoPrePoliza VARCHAR(50) DEFAULT '',
  NoContrato VARCHAR(50) DEFAULT '',
  Referencia VARCHAR(100) DEFAULT '',
  Fecha_Expedicion DATETIME DEFAULT '1900-01-01',
  Fecha_Inicial DATETIME DEFAULT '1900-01-01',
  Fecha_Final DATETIME DEFAULT '1900-01-01',
  AseguradoraID INT DEFAULT 0,
  Aseguradora VARCHAR(50) DEFAULT '',
  TipoPlan VARCHAR(30) DEFAULT '',
  TipoPago VARCHAR(30) DEFAULT '',
  FormaPago VARCHAR(30) DEFAULT '',
  SumaAsegurada VARCHAR(30) DEFAULT '',
  PlazoPago INT DEFAULT 0,
  VencimientoPago DATETIME DEFAULT '1900-01-01',
  Expedicion DECIMAL(18,2) DEFAULT 0,
  PrimaNeta DECIMAL(18,2) DEFAULT 0,
  Recargo DECIMAL(18,2) DEFAULT 0,
  Derecho DECIMAL(18,2) DEFAULT 0,
  Descuento DECIMAL(18,2) DEFAULT 0,
  Impuesto DECIMAL(18,2) DEFAULT 0,
  TotalPagar DECIMAL(18,2) DEFAULT 0,
  PrimerPago DECIMAL(18,2) DEFAULT 0,
  SubPago DECIMAL(18,2) DEFAULT 0,
  Comision DECIMAL(18,2) DEFAULT 0,
  -- vehicle
  TipoID INT DEFAULT 0,
  MarcaID INT DEFAULT 0,
  ModeloID INT DEFAULT 0,
  AñoID INT DEFAULT 0,
  VersionID INT DEFAULT 0,
  Modelo VARCHAR(10) DEFAULT '',
  Descripcion VARCHAR(250) DEFAULT '',
  Valor INT DEFAULT 0,
  Pasajeros INT DEFAULT 0,
  NoSerie VARCHAR(30) DEFAULT '',
  NoMotor VARCHAR(30) DEFAULT '',
  Placas VARCHAR(20) DEFAULT '',
  Servicio VARCHAR(30) DEFAULT '',
  Uso VARCHAR(30) DEFAULT '',
  Linea VARCHAR(50) DEFAULT '',
  -- the insured
  Contacto VARCHAR(150) DEFAULT '',
  RazonSoc VARCHAR(150) DEFAULT '',
  Nombre VARCHAR(100) DEFAULT '',
  ApellidoP VARCHAR(100) DEFAULT '',
  ApellidoM VARCHAR(100) DEFAULT '',
  Sexo VARCHAR(20) DEFAULT '',
  Edad INT DEFAULT 0,
  Nacimiento DATETIME DEFAULT '1900-01-01',
  Constitucion DATETIME DEFAULT '1900-01-01',
  TipoRFC VARCHAR(20) DEFAULT '',
  RFC VARCHAR(20) DEFAULT '',
  Curp VARCHAR(20) DEFAULT '',
  Correo VARCHAR(150) DEFAULT '',
  Lada VARCHAR(10) DEFAULT '',
  Telefono VARCHAR(30) DEFAULT '',
  Celular VARCHAR(30) DEFAULT '',
  Ocupacion VARCHAR(100) DEFAULT '',
  Profesion VARCHAR(100) DEFAULT '',
  Giro VARCHAR(100) DEFAULT '',
  Nacionalidad VARCHAR(50) DEFAULT '',
  Entidad VARCHAR(50) DEFAULT '',
  Identificacion VARCHAR(50) DEFAULT '',
  NoIdentificacion VARCHAR(50) DEFAULT '',
  FolioMercantil VARCHAR(50) DEFAULT '',
  ApodLegal VARCHAR(150) DEFAULT '',
  Gobierno VARCHAR(20) DEFAULT '',
  Cargo VARCHAR(100) DEFAULT '',
  Direccion VARCHAR(200) DEFAULT '',
  NoExt VARCHAR(20) DEFAULT '',
  NoInt VARCHAR(20) DEFAULT '',
  Colonia VARCHAR(100) DEFAULT '',
  Delegacion VARCHAR(100) DEFAULT '',
  Ciudad VARCHAR(100) DEFAULT '',
  Estado VARCHAR(100) DEFAULT '',
  CP VARCHAR(10) DEFAULT '',
  -- the contracting party (Fac)
  RazonSocFac VARCHAR(150) DEFAULT '',
  NombreFac VARCHAR(100) DEFAULT '',
  ApellidoPFac VARCHAR(100) DEFAULT '',
  ApellidoMFac VARCHAR(100) DEFAULT '',
  NacimientoFac DATETIME DEFAULT '1900-01-01',
  TipoRFCFac VARCHAR(20) DEFAULT '',
  RFCFac VARCHAR(20) DEFAULT '',
  CurpFac VARCHAR(20) DEFAULT '',
  CorreoFac VARCHAR(150) DEFAULT '',
  LadaFac VARCHAR(10) DEFAULT '',
  TelefonoFac VARCHAR(30) DEFAULT '',
  CelularFac VARCHAR(30) DEFAULT '',
  OcupacionFac VARCHAR(100) DEFAULT '',
  NacionalidadFac VARCHAR(50) DEFAULT '',
  DireccionFac VARCHAR(200) DEFAULT '',
  NoExtFac VARCHAR(20) DEFAULT '',
  NoIntFac VARCHAR(20) DEFAULT '',
  ColoniaFac VARCHAR(100) DEFAULT '',
  DelegacionFac VARCHAR(100) DEFAULT '',
  EstadoFac VARCHAR(100) DEFAULT '',
  CPFac VARCHAR(10) DEFAULT '',
  KEY (NoCotizacion),
  KEY (NoPrePoliza),
  KEY (NoSerie)
);

-- Each insurer's quote for a request (Cotizaciones.CotizacionCal, FuncEL, Funciones.SelCotizacion).
CREATE TABLE IF NOT EXISTS PolizaCot (
  CotizacionID INT AUTO_INCREMENT PRIMARY KEY,
  NoCotizacion VARCHAR(30) DEFAULT '',
  Cotizacion VARCHAR(100) DEFAULT '',
  CotN VARCHAR(100) DEFAULT '',
  VerN VARCHAR(100) DEFAULT '',
  Version VARCHAR(100) DEFAULT '',
  AseguradoraID INT DEFAULT 0,
  TipoPlan VARCHAR(30) DEFAULT '',
  TipoPago VARCHAR(30) DEFAULT '',
  SumaAsegurada VARCHAR(30) DEFAULT '',
  PrimaNeta DECIMAL(18,2) DEFAULT 0,
  Recargo DECIMAL(18,2) DEFAULT 0,
  Derecho DECIMAL(18,2) DEFAULT 0,
  Descuento DECIMAL(18,2) DEFAULT 0,
  Impuesto DECIMAL(18,2) DEFAULT 0,
  TotalPagar DECIMAL(18,2) DEFAULT 0,
  PrimerPago DECIMAL(18,2) DEFAULT 0,
  SubPago DECIMAL(18,2) DEFAULT 0,
  Comision DECIMAL(18,2) DEFAULT 0,
  ClaveAmis VARCHAR(50) DEFAULT '',
  KEY (NoCotizacion)
);

-- Coverages of a quote (Cotizaciones.CoberturasCal).
CREATE TABLE IF NOT EXISTS PolizaCob (
  CoberturaID INT AUTO_INCREMENT PRIMARY KEY,
  NoCotizacion VARCHAR(30) DEFAULT '',
  Cotizacion VARCHAR(100) DEFAULT '',
  Clave VARCHAR(50) DEFAULT '',
  Descripcion VARCHAR(80) DEFAULT '',
  SumaAsegurada DECIMAL(18,2) DEFAULT 0,
  SaDesc VARCHAR(20) DEFAULT '',
  Deducible DECIMAL(18,2) DEFAULT 0,
  DedDesc VARCHAR(20) DEFAULT '',
  PrimaNeta DECIMAL(18,2) DEFAULT 0,
  PriDesc VARCHAR(20) DEFAULT '',
  Impuesto DECIMAL(18,2) DEFAULT 0,
  TotalPagar DECIMAL(18,2) DEFAULT 0,
  Recargo DECIMAL(18,2) DEFAULT 0,
  Derecho DECIMAL(18,2) DEFAULT 0,
  Descuento DECIMAL(18,2) DEFAULT 0,
  Bonificacion DECIMAL(18,2) DEFAULT 0,
  KEY (NoCotizacion)
);

-- Payment receipts of a quote (Cotizaciones.RecibosCal).
CREATE TABLE IF NOT EXISTS PolizaRes (
  ResumenID INT AUTO_INCREMENT PRIMARY KEY,
  NoCotizacion VARCHAR(30) DEFAULT '',
  Cotizacion VARCHAR(100) DEFAULT '',
  Fecha_Inicial DATETIME DEFAULT '1900-01-01',
  Fecha_Final DATETIME DEFAULT '1900-01-01',
  PrimaNeta DECIMAL(18,2) DEFAULT 0,
  Impuesto DECIMAL(18,2) DEFAULT 0,
  Recargo DECIMAL(18,2) DEFAULT 0,
  Derecho DECIMAL(18,2) DEFAULT 0,
  PrimaTotal DECIMAL(18,2) DEFAULT 0,
  Comision DECIMAL(18,2) DEFAULT 0,
  Descuento DECIMAL(18,2) DEFAULT 0,
  KEY (NoCotizacion)
);

-- Receipts of an issued policy (EL.Funciones.GeneraRecibos).
CREATE TABLE IF NOT EXISTS PolizaRec (
  ReciboID INT AUTO_INCREMENT PRIMARY KEY,
  NoCotizacion VARCHAR(30) DEFAULT '',
  Fecha_Vencimiento DATETIME DEFAULT '1900-01-01',
  Precio DECIMAL(18,2) DEFAULT 0,
  Costo DECIMAL(18,2) DEFAULT 0,
  Status INT DEFAULT 0,
  KEY (NoCotizacion)
);

-- Card and payment data (PolizaAuto.Tarjeta and Recibo, CobroDAO, ObjAxaInd).
CREATE TABLE IF NOT EXISTS PolizaPag (
  PagoID INT AUTO_INCREMENT PRIMARY KEY,
  NoCotizacion VARCHAR(30) DEFAULT '',
  FormaPago VARCHAR(30) DEFAULT '',
  Banco VARCHAR(100) DEFAULT '',
  Titular VARCHAR(150) DEFAULT '',
  NoTarjeta VARCHAR(30) DEFAULT '',
  Vencimiento VARCHAR(10) DEFAULT '',
  CodSeguridad VARCHAR(10) DEFAULT '',
  Tipo VARCHAR(30) DEFAULT '',
  ReciboID INT DEFAULT 0,
  Importe DECIMAL(18,2) DEFAULT 0,
  CodBanco VARCHAR(20) DEFAULT '',
  Mes VARCHAR(4) DEFAULT '',
  Anio VARCHAR(4) DEFAULT '',
  TipoTarjeta VARCHAR(20) DEFAULT '',
  Meses VARCHAR(4) DEFAULT '',
  NoAutorizacion VARCHAR(50) DEFAULT '',
  NoRecibo VARCHAR(50) DEFAULT '',
  KEY (NoCotizacion)
);

-- Documents an insurer returns for an issued policy (Emisiones).
CREATE TABLE IF NOT EXISTS PolizaDoc (
  DocumentoID INT AUTO_INCREMENT PRIMARY KEY,
  NoPoliza VARCHAR(50) DEFAULT '',
  NoCotizacion VARCHAR(30) DEFAULT '',
  Nombre VARCHAR(150) DEFAULT '',
  Url VARCHAR(500) DEFAULT '',
  Fecha_Expedicion DATETIME DEFAULT '1900-01-01',
  KEY (NoCotizacion)
);

-- Event log of the jobs (PolizaAuto.InsertaL).
CREATE TABLE IF NOT EXISTS PolizaLog (
  LogID INT AUTO_INCREMENT PRIMARY KEY,
  NoCotizacion VARCHAR(30) DEFAULT '',
  Evento VARCHAR(50) DEFAULT '',
  Aseguradora VARCHAR(50) DEFAULT '',
  Tipo VARCHAR(50) DEFAULT '',
  Mensaje TEXT,
  Fecha DATETIME DEFAULT '1900-01-01',
  `User` VARCHAR(50) DEFAULT '',
  KEY (NoCotizacion)
);

-- Numbering sequences (EL.Funciones.CodSecCNum): each # of Format is a digit.
CREATE TABLE IF NOT EXISTS CodSecNum (
  Type VARCHAR(30) NOT NULL PRIMARY KEY,
  NextRec INT DEFAULT 1,
  Format VARCHAR(30) DEFAULT ''
);

-- Insurers, by the numbers of VO.Enums.Aseguradora.
CREATE TABLE IF NOT EXISTS Aseguradora (
  AseguradoraID INT NOT NULL PRIMARY KEY,
  Nombre VARCHAR(50) DEFAULT '',
  Utilidad DECIMAL(10,4) DEFAULT 0,
  NoProveedor VARCHAR(30) DEFAULT '',
  NoCliente VARCHAR(30) DEFAULT ''
);

-- Users whose agent codes override Config's (PolizaDAO.Selecciona).
CREATE TABLE IF NOT EXISTS Usuario (
  `User` VARCHAR(50) NOT NULL PRIMARY KEY,
  Nombre VARCHAR(150) DEFAULT ''
);

-- Postal codes, one row a colonia (PolizaAuto, PolizaDAO, ObjAba).
CREATE TABLE IF NOT EXISTS CodPostal (
  CodPostalID INT AUTO_INCREMENT PRIMARY KEY,
  d_codigo VARCHAR(10) DEFAULT '',
  d_asenta VARCHAR(150) DEFAULT '',
  D_mnpio VARCHAR(150) DEFAULT '',
  d_estado VARCHAR(100) DEFAULT '',
  d_ciudad VARCHAR(100) DEFAULT '',
  c_estado VARCHAR(5) DEFAULT '',
  c_cve_ciudad VARCHAR(5) DEFAULT '',
  c_mnpio VARCHAR(5) DEFAULT '',
  c_ciudad VARCHAR(10) DEFAULT '',
  c_clave VARCHAR(10) DEFAULT '0',
  id_asenta_cpcons VARCHAR(10) DEFAULT '',
  id_asenta_cpmun VARCHAR(10) DEFAULT '',
  Automovil INT DEFAULT 0,
  PickUp INT DEFAULT 0,
  KEY (d_codigo)
);

-- Catalogs that turn a name into each insurer's code: column Cod<n> for insurer n
-- (EL.Funciones: cEstado, cOcupacion, cGiro, cProfesion, cNacionalidad). cEstado is also
-- read by its Codigo, the c_estado of CodPostal (PolizaDAO.Selecciona).
CREATE TABLE IF NOT EXISTS cEstado (
  Codigo VARCHAR(5) NOT NULL PRIMARY KEY,
  Nombre VARCHAR(100) DEFAULT '',
  Codigo5 VARCHAR(10) DEFAULT '',
  Codigo1 VARCHAR(10) DEFAULT '',
  Cod1 VARCHAR(30) DEFAULT '',
  Cod2 VARCHAR(30) DEFAULT '',
  Cod3 VARCHAR(30) DEFAULT '',
  Cod4 VARCHAR(30) DEFAULT '',
  Cod5 VARCHAR(30) DEFAULT '',
  Cod6 VARCHAR(30) DEFAULT '',
  Cod7 VARCHAR(30) DEFAULT '',
  Cod8 VARCHAR(30) DEFAULT '',
  Cod9 VARCHAR(30) DEFAULT '',
  Cod10 VARCHAR(30) DEFAULT '',
  Cod11 VARCHAR(30) DEFAULT '',
  Cod12 VARCHAR(30) DEFAULT '',
  Cod13 VARCHAR(30) DEFAULT '',
  Cod14 VARCHAR(30) DEFAULT '',
  Cod15 VARCHAR(30) DEFAULT '',
  Cod16 VARCHAR(30) DEFAULT ''
);

CREATE TABLE IF NOT EXISTS cOcupacion (
  Nombre VARCHAR(100) NOT NULL PRIMARY KEY,
  Cod1 VARCHAR(30) DEFAULT '',
  Cod2 VARCHAR(30) DEFAULT '',
  Cod3 VARCHAR(30) DEFAULT '',
  Cod4 VARCHAR(30) DEFAULT '',
  Cod5 VARCHAR(30) DEFAULT '',
  Cod6 VARCHAR(30) DEFAULT '',
  Cod7 VARCHAR(30) DEFAULT '',
  Cod8 VARCHAR(30) DEFAULT '',
  Cod9 VARCHAR(30) DEFAULT '',
  Cod10 VARCHAR(30) DEFAULT '',
  Cod11 VARCHAR(30) DEFAULT '',
  Cod12 VARCHAR(30) DEFAULT '',
  Cod13 VARCHAR(30) DEFAULT '',
  Cod14 VARCHAR(30) DEFAULT '',
  Cod15 VARCHAR(30) DEFAULT '',
  Cod16 VARCHAR(30) DEFAULT ''
);

CREATE TABLE IF NOT EXISTS cGiro (
  Nombre VARCHAR(100) NOT NULL PRIMARY KEY,
  Cod1 VARCHAR(30) DEFAULT '',
  Cod2 VARCHAR(30) DEFAULT '',
  Cod3 VARCHAR(30) DEFAULT '',
  Cod4 VARCHAR(30) DEFAULT '',
  Cod5 VARCHAR(30) DEFAULT '',
  Cod6 VARCHAR(30) DEFAULT '',
  Cod7 VARCHAR(30) DEFAULT '',
  Cod8 VARCHAR(30) DEFAULT '',
  Cod9 VARCHAR(30) DEFAULT '',
  Cod10 VARCHAR(30) DEFAULT '',
  Cod11 VARCHAR(30) DEFAULT '',
  Cod12 VARCHAR(30) DEFAULT '',
  Cod13 VARCHAR(30) DEFAULT '',
  Cod14 VARCHAR(30) DEFAULT '',
  Cod15 VARCHAR(30) DEFAULT '',
  Cod16 VARCHAR(30) DEFAULT ''
);

CREATE TABLE IF NOT EXISTS cProfesion (
  Nombre VARCHAR(100) NOT NULL PRIMARY KEY,
  Cod1 VARCHAR(30) DEFAULT '',
  Cod2 VARCHAR(30) DEFAULT '',
  Cod3 VARCHAR(30) DEFAULT '',
  Cod4 VARCHAR(30) DEFAULT '',
  Cod5 VARCHAR(30) DEFAULT '',
  Cod6 VARCHAR(30) DEFAULT '',
  Cod7 VARCHAR(30) DEFAULT '',
  Cod8 VARCHAR(30) DEFAULT '',
  Cod9 VARCHAR(30) DEFAULT '',
  Cod10 VARCHAR(30) DEFAULT '',
  Cod11 VARCHAR(30) DEFAULT '',
  Cod12 VARCHAR(30) DEFAULT '',
  Cod13 VARCHAR(30) DEFAULT '',
  Cod14 VARCHAR(30) DEFAULT '',
  Cod15 VARCHAR(30) DEFAULT '',
  Cod16 VARCHAR(30) DEFAULT ''
);

CREATE TABLE IF NOT EXISTS cNacionalidad (
  Nombre VARCHAR(100) NOT NULL PRIMARY KEY,
  Cod1 VARCHAR(30) DEFAULT '',
  Cod2 VARCHAR(30) DEFAULT '',
  Cod3 VARCHAR(30) DEFAULT '',
  Cod4 VARCHAR(30) DEFAULT '',
  Cod5 VARCHAR(30) DEFAULT '',
  Cod6 VARCHAR(30) DEFAULT '',
  Cod7 VARCHAR(30) DEFAULT '',
  Cod8 VARCHAR(30) DEFAULT '',
  Cod9 VARCHAR(30) DEFAULT '',
  Cod10 VARCHAR(30) DEFAULT '',
  Cod11 VARCHAR(30) DEFAULT '',
  Cod12 VARCHAR(30) DEFAULT '',
  Cod13 VARCHAR(30) DEFAULT '',
  Cod14 VARCHAR(30) DEFAULT '',
  Cod15 VARCHAR(30) DEFAULT '',
  Cod16 VARCHAR(30) DEFAULT ''
);

-- Vehicle brands and models with insurers' keys (PolizaDAO.Selecciona, Registro).
CREATE TABLE IF NOT EXISTS Marca (
  MarcaID INT NOT NULL PRIMARY KEY,
  Nombre VARCHAR(100) DEFAULT '',
  Clave1 VARCHAR(30) DEFAULT '',
  Clave1s VARCHAR(30) DEFAULT '',
  Clave5 VARCHAR(30) DEFAULT '',
  Clave6 VARCHAR(30) DEFAULT '',
  Clave8 VARCHAR(30) DEFAULT '',
  Clave11 VARCHAR(30) DEFAULT '',
  Clave15 VARCHAR(30) DEFAULT '',
  Clave15c VARCHAR(30) DEFAULT ''
);

CREATE TABLE IF NOT EXISTS Modelo (
  ModeloID INT NOT NULL PRIMARY KEY,
  MarcaID INT DEFAULT 0,
  Nombre VARCHAR(100) DEFAULT '',
  Clave15 VARCHAR(30) DEFAULT '',
  Clave15c VARCHAR(30) DEFAULT ''
);

-- A version's codes, one row an insurer or attribute, ID prefixed AMI, QUA, USO ... (AutosDAL).
CREATE TABLE IF NOT EXISTS CveAmis (
  VersionID INT NOT NULL,
  ID VARCHAR(30) NOT NULL,
  Cve VARCHAR(50) DEFAULT '',
  PRIMARY KEY (VersionID, ID)
);

-- AXA's vehicle keys by AXA key and year range (PolizaDAO.Selecciona).
CREATE TABLE IF NOT EXISTS VersionAXA (
  VersionAXAID INT AUTO_INCREMENT PRIMARY KEY,
  Clave VARCHAR(30) DEFAULT '',
  AñoIni INT DEFAULT 0,
  AñoFin INT DEFAULT 0,
  ClaveTipo VARCHAR(30) DEFAULT '',
  ClaveMarca VARCHAR(30) DEFAULT '',
  ClaveModelo INT DEFAULT 0,
  ClaveLinea INT DEFAULT 0,
  KEY (Clave)
);

-- AXA individual's data of a version (ObjAxaInd).
CREATE TABLE IF NOT EXISTS vwAxa (
  VersionID INT NOT NULL PRIMARY KEY,
  Amis VARCHAR(30) DEFAULT '',
  ClaseID VARCHAR(30) DEFAULT '',
  TipoVehicular VARCHAR(30) DEFAULT '',
  Tarifa VARCHAR(30) DEFAULT '',
  SubramoID VARCHAR(30) DEFAULT ''
);

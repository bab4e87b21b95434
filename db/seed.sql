-- The rows a first run needs (db/setup.sh loads this after schema.sql; rows already there stay).

-- The Config row named by appSetting Config ("LOCAL" in web/Web.config). Every endpoint points at
-- the insurers' stand-in (stubs/Aseguradoras) on 127.0.0.1:8085, under the insurer's name in
-- lower case; the CRM services (EndPointCrm: base address, then the CrmPol selector) and the
-- vehicle catalog (UrlWeb) under /crm/.
INSERT IGNORE INTO Config (Codigo, Activo,
  UrlWeb, EndPointCrm, EndPointCotQualitas, EndPointCobQualitas, EndPointImpQualitas, NoAgenteQualitas,
  NoNegocioQualitas, NoTarifaQualitas, DescuentoQualitas, DerechoQualitas, ZonificacionQualitas, EndosoQualitas,
  UserQualitas, PassQualitas, Ambiente, OplQualitas, EndPointOplQualitas, NoNegocioQualitasRC,
  NoTarifaQualitasRC, DescuentoQualitasRC, DerechoQualitasRC, ZonificacionQualitasRC, EndPointGnp, EndPointGnpImp,
  UserGnp, PassGnp, UserImpGnp, PassImpGnp, UserImpAgtGnp, PassImpAgtGnp,
  IntermediarioGnp, NoCaratulaGnp, CodPromocionGnp, NoTiendaGnp, ContrtatarGnp, DescuentoGnp,
  ComisionGnp, KeyGnp, UrlGnp, EndPointGnpRec, EndPointCatAba, EndPointConAba,
  EndPointCotAba, EndPointEmsAba, EndPointImpAba, EndPointRegAba, UserAba, PassAba,
  NoNegocioAba, NoAgenteAba, ConductoAba, AgrupacionAba, NoTarifaAba, DescuentoAba,
  UrlAba, ConsumidorAba, UserCobAba, DescuentoExtAba, EndPointCotZurich, EndPointEmsZurich,
  EndPointImpZurich, EndPointRecZurich, UserZurich, PassZurich, AgenteZurich, OficinaZurich,
  RelacionZurich, NoReqZurich, DescuentoZurich, RecargoZurich, EndPointAxa, UserAxa,
  PassAxa, AgenteAxa, UserImpAxa, PassImpAxa, ProductoAxa, SerieAxa,
  TipoPolAxa, DescuentoAxa, DescuentoPkAxa, TarifaAxa, TarifaPkAxa, EndPointCotAtlas,
  EndPointImpAtlas, UserPikAtlas, PassPikAtlas, UserAtlas, PassAtlas, AgenteAtlas,
  SucursalAtlas, NegocioAtlas, DescuentoAtlas, UrlAtlasImp, ClaveUdiAtlas, PorcUdiAutAtlas,
  PorcUdiPikAtlas, DescuentoPikAtlas, EndPointCotGs, EndPointTokGs, UserGs, PassGs,
  EndPointHdi, UserHdi, PassHdi, AgenciaHdi, SumaAsegudaraHdi, DescuentoHdi,
  AgenciaImpHdi, EndPointAna, UserAna, PassAna, NombreAna, AmbienteAna,
  AgenteAna, TarifaAna, DescuentoAna, IdCobroTcAna, IdCobroRefAna, EndPointMapfre,
  EndPointCobMapfre, UserMapfre, PassMapfre, TokenMapfre, NegocioMapfre, GrupoMapfre,
  ContratoMapfre, AgenteMapfre, SectorMapfre, ZonaMapfre, DescuentoMapfre, ComisionMapfre,
  UrlMapfre, Url2Mapfre, Url3Mapfre, ContratoNuevoMapfre, RiesgoMapfre, Agente2Mapfre,
  EndPointTokAfirme, EndPointCotAfirme, UserAfirme, PassAfirme, DescuentoAfirme, NegocioAfirme,
  ProductoAfirme, TipoPolizaAfirme, LineaNegocioAfirme, AgenteAfirme, UserLatino, PassLatino,
  TokenLatino, DescuentoLatino, AgenteLatino, EndPointLatino, AppLatino, TarifaLatino,
  EndPointSpLatino, AppSpLatino, TarifaSpLatino)
VALUES ('LOCAL', 1,
  'http://127.0.0.1:8085/crm/AutosCat.asmx', 'http://127.0.0.1:8085/crm/,1', 'http://127.0.0.1:8085/qualitas/emision', 'http://127.0.0.1:8085/qualitas/cobro', 'http://127.0.0.1:8085/qualitas/impresion', '12345',
  '1000', 'LINEA', '0', '0', '0', '0',
  'agente', 'clave', 0, 0, 'http://127.0.0.1:8085/qualitas/opl', '1001',
  'LINEA', '0', '0', '0', 'http://127.0.0.1:8085/gnp/cotizacion', 'http://127.0.0.1:8085/gnp/impresion',
  'agente', 'clave', 'agente', 'clave', 'agente', 'clave',
  '1000', '1', '', '1', '1', '0',
  '0', 'llave', 'http://127.0.0.1:8085/gnp/pago', 'http://127.0.0.1:8085/gnp/recibo', 'http://127.0.0.1:8085/aba/catalogo', 'http://127.0.0.1:8085/aba/consulta',
  'http://127.0.0.1:8085/aba/cotizacion', 'http://127.0.0.1:8085/aba/emision', 'http://127.0.0.1:8085/aba/impresion', 'http://127.0.0.1:8085/aba/registro', 'agente', 'clave',
  '1000', '12345', '1', 1, 1, '0',
  'http://127.0.0.1:8085/aba/pago', '1', 'agente', '0', 'http://127.0.0.1:8085/zurich/cotizacion', 'http://127.0.0.1:8085/zurich/emision',
  'http://127.0.0.1:8085/zurich/impresion', 'http://127.0.0.1:8085/zurich/recibo', 'agente', 'clave', '12345', '1',
  '1', 1, '0', '0', 'http://127.0.0.1:8085/axa/servicio', 'agente',
  'clave', '12345', 'agente', 'clave', '1', '1',
  '1', 0, 0, '1', '1', 'http://127.0.0.1:8085/atlas/cotizacion',
  'http://127.0.0.1:8085/atlas/impresion', 'agentepik', 'clave', 'agente', 'clave', '12345',
  '1', '1000', '0', 'http://127.0.0.1:8085/atlas/archivos/', '0', 0,
  0, 0, 'http://127.0.0.1:8085/gs/cotizacion', 'http://127.0.0.1:8085/gs/token', 'agente', 'clave',
  'http://127.0.0.1:8085/hdi/servicio', 'agente', 'clave', '1000', 0, 0,
  '1000', 'http://127.0.0.1:8085/ana/servicio', 'agente', 'clave', 'agente', '0',
  '12345', 1, 0, 1, 2, 'http://127.0.0.1:8085/mapfre/cotizacion',
  'http://127.0.0.1:8085/mapfre/cobro', 'agente', 'clave', 'token', '1000', '1',
  '1', '12345', 1, 1, 0, 0,
  'http://127.0.0.1:8085/mapfre/impresion/', '/poliza', '/referencia', '1', 1, '12345',
  'http://127.0.0.1:8085/afirme/token', 'http://127.0.0.1:8085/afirme/cotizacion', 'agente', 'clave', 0, 1000,
  1, 1, 1, 12345, 'agente', 'clave',
  'token', 0, '12345', 'http://127.0.0.1:8085/latino/cotizacion', 'garnerex', 1,
  'http://127.0.0.1:8085/latino/servicio', '1', 1);

-- Insurers: the numbers of VO.Enums.Aseguradora; Utilidad is the broker's share of a receipt.
INSERT IGNORE INTO Aseguradora (AseguradoraID, Nombre, Utilidad, NoProveedor, NoCliente) VALUES
  (1, 'ABA', 0.10, 'PROV001', 'CLI001'),
  (2, 'GENERAL DE SEGUROS', 0.10, 'PROV002', 'CLI002'),
  (3, 'ATLAS', 0.10, 'PROV003', 'CLI003'),
  (4, 'AXA', 0.10, 'PROV004', 'CLI004'),
  (5, 'GNP', 0.10, 'PROV005', 'CLI005'),
  (6, 'HDI', 0.10, 'PROV006', 'CLI006'),
  (7, 'MAPFRE', 0.10, 'PROV007', 'CLI007'),
  (8, 'QUALITAS', 0.10, 'PROV008', 'CLI008'),
  (9, 'ZURICH', 0.10, 'PROV009', 'CLI009'),
  (10, 'ANA', 0.10, 'PROV010', 'CLI010'),
  (11, 'AFIRME', 0.10, 'PROV011', 'CLI011'),
  (12, 'BBVA BANCOMER', 0.10, 'PROV012', 'CLI012'),
  (13, 'EL POTOSI', 0.10, 'PROV013', 'CLI013'),
  (14, 'SEGUROS SURA', 0.10, 'PROV014', 'CLI014'),
  (15, 'LATINO', 0.10, 'PROV015', 'CLI015'),
  (16, 'BANORTE', 0.10, 'PROV016', 'CLI016'),
  (41, 'AXA EMPRESARIAL', 0.10, 'PROV041', 'CLI041'),
  (51, 'GNP', 0.10, 'PROV005', 'CLI005'),
  (81, 'QUALITAS EMPRESARIAL', 0.10, 'PROV008', 'CLI008');

-- Numbering: quote numbers COT000001 ..., policy numbers POL000001 ...
INSERT IGNORE INTO CodSecNum (Type, NextRec, Format) VALUES
  ('Cotizacion', 1, 'COT######'),
  ('Poliza', 1, 'POL######');

-- A sample postal code (06600, Juárez, Cuauhtémoc) and its state.
INSERT INTO CodPostal (d_codigo, d_asenta, D_mnpio, d_estado, d_ciudad, c_estado, c_cve_ciudad, c_mnpio, c_ciudad, c_clave, id_asenta_cpcons, id_asenta_cpmun, Automovil, PickUp)
  SELECT '06600', 'Juárez', 'Cuauhtémoc', 'Ciudad de México', 'Ciudad de México', '09', '03', '015', '03', '57', '0001', '015', 1, 2
  FROM DUAL WHERE NOT EXISTS (SELECT 1 FROM CodPostal WHERE d_codigo = '06600');

INSERT IGNORE INTO cEstado (Codigo, Nombre, Codigo5, Codigo1, Cod1, Cod2, Cod3, Cod4, Cod5, Cod6, Cod7, Cod8, Cod9, Cod10, Cod11, Cod12, Cod13, Cod14, Cod15, Cod16) VALUES
  ('09', 'CIUDAD DE MÉXICO', 'DF', '9', '09', '09', '09', '09', '09', '09', '09', '09', '09', '09', '09', '09', '09', '09', '09', 'DF');

-- One row in each of the other name-to-code catalogs.
INSERT IGNORE INTO cNacionalidad (Nombre, Cod1, Cod2, Cod3, Cod4, Cod5, Cod6, Cod7, Cod8, Cod9, Cod10, Cod11, Cod12, Cod13, Cod14, Cod15, Cod16) VALUES
  ('MEXICANA', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1');
INSERT IGNORE INTO cOcupacion (Nombre, Cod1, Cod2, Cod3, Cod4, Cod5, Cod6, Cod7, Cod8, Cod9, Cod10, Cod11, Cod12, Cod13, Cod14, Cod15, Cod16) VALUES
  ('EMPLEADO', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1');
INSERT IGNORE INTO cGiro (Nombre, Cod1, Cod2, Cod3, Cod4, Cod5, Cod6, Cod7, Cod8, Cod9, Cod10, Cod11, Cod12, Cod13, Cod14, Cod15, Cod16) VALUES
  ('COMERCIO', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1');
INSERT IGNORE INTO cProfesion (Nombre, Cod1, Cod2, Cod3, Cod4, Cod5, Cod6, Cod7, Cod8, Cod9, Cod10, Cod11, Cod12, Cod13, Cod14, Cod15, Cod16) VALUES
  ('LICENCIADO', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1');

-- A sample vehicle: brand 1, model 1, version 1001 with every insurer's code.
INSERT IGNORE INTO Marca (MarcaID, Nombre, Clave1, Clave1s, Clave5, Clave6, Clave8, Clave11, Clave15, Clave15c) VALUES
  (1, 'NISSAN', 'NI', 'NISSAN', 'NISSAN', '3599', 'NI', '12', 'NISSAN', 'NISSAN');
INSERT IGNORE INTO Modelo (ModeloID, MarcaID, Nombre, Clave15, Clave15c) VALUES
  (1, 1, 'VERSA', 'VERSA', 'VERSA');
INSERT IGNORE INTO CveAmis (VersionID, ID, Cve) VALUES
  (1001, 'AMI', '12345'), (1001, 'QUA', '12345'), (1001, 'ABA', '5001'), (1001, 'GNP', 'AUT010203'),
  (1001, 'ZUR', '7001'), (1001, 'AXA', 'A1001'), (1001, 'ATL', '1001'), (1001, 'HDI', '3001'),
  (1001, 'MAP', '1234501'), (1001, 'GSE', '2001'), (1001, 'ANA', '6001'), (1001, 'AFI', '8001'),
  (1001, 'LAT', '9001'), (1001, 'BAN', '1601'), (1001, 'USO', '1'), (1001, 'SER', '1'),
  (1001, 'TV', '1'), (1001, 'CV', '1');
INSERT INTO VersionAXA (Clave, AñoIni, AñoFin, ClaveTipo, ClaveMarca, ClaveModelo, ClaveLinea)
  SELECT 'A1001', 2010, 2030, '1', 'NI', 1, 1 FROM DUAL WHERE NOT EXISTS (SELECT 1 FROM VersionAXA WHERE Clave = 'A1001');
INSERT IGNORE INTO vwAxa (VersionID, Amis, ClaseID, TipoVehicular, Tarifa, SubramoID) VALUES
  (1001, '1234501', '1', '1', '1', '2');

-- The user whose agent codes PolizaDAO.Selecciona takes from Usuario.
INSERT IGNORE INTO Usuario (`User`, Nombre) VALUES ('RL53', 'RL53');

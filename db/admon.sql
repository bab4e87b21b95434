-- Administration databases (MariaDB), worked out from the queries of the administration services
-- in garnerexEL: sUsuario, sRoles, sMonedas, sAdjuntos, sErrorApp, sCatalogo, sCatalogos,
-- sGenerica, sFuncionamientoPaginas, generico, db and Dralemex/almacen.
--
-- admonConnectionStrings (and Dralemex.Admon.Objetos.strConnectionAdmoniam) opens JALRILIA_ADMON;
-- procesosConnectionString opens JALRILIA_PROCESOS.
-- db.Seleccion upper-cases its whole query and the code spells one table both ways (CAT_USUARIOS and
-- cat_usuarios, T_010 and t_010), so the server must run with lower_case_table_names = 1.
SET NAMES utf8mb4;

CREATE DATABASE IF NOT EXISTS jalrilia_admon CHARACTER SET utf8mb4;
CREATE DATABASE IF NOT EXISTS jalrilia_procesos CHARACTER SET utf8mb4;

USE jalrilia_admon;

-- Users (sUsuario): estatus holds oUsuario.tiposEstatus, id_002 the role.
CREATE TABLE IF NOT EXISTS cat_usuarios (
    id INT AUTO_INCREMENT PRIMARY KEY,
    nombre VARCHAR(100) NOT NULL,
    psw VARCHAR(100) NOT NULL,
    estatus INT NOT NULL DEFAULT 1,
    id_002 INT NOT NULL DEFAULT 0
);

-- Companies of a user (sUsuario.setEmpresas, getIdEmpresas).
CREATE TABLE IF NOT EXISTS t_040 (
    idUsuario INT NOT NULL,
    idEmpresa INT NOT NULL,
    PRIMARY KEY (idUsuario, idEmpresa)
);

-- Employees (sUsuario.getEmpleado, oEmpleados).
CREATE TABLE IF NOT EXISTS cat_empleados (
    id INT AUTO_INCREMENT PRIMARY KEY,
    nombre VARCHAR(100) NOT NULL,
    appaterno VARCHAR(100) NOT NULL DEFAULT '',
    apmaterno VARCHAR(100) NOT NULL DEFAULT '',
    fechanacimiento DATETIME NULL,
    edocivil INT NOT NULL DEFAULT 0,
    email VARCHAR(200) NOT NULL DEFAULT '',
    telefono VARCHAR(50) NOT NULL DEFAULT '',
    curp VARCHAR(18) NOT NULL DEFAULT '',
    rfc VARCHAR(13) NOT NULL DEFAULT '',
    idPlaza INT NOT NULL DEFAULT 0,
    docente TINYINT(1) NOT NULL DEFAULT 0,
    fotografia VARCHAR(255) NOT NULL DEFAULT ''
);

-- Religions read by oEmpleados.nombreReligion.
CREATE TABLE IF NOT EXISTS cat_religiones (
    id INT AUTO_INCREMENT PRIMARY KEY,
    descripcion VARCHAR(100) NOT NULL
);

-- Employee of a user (sUsuario.getEmpleado, cambiarEstatus, setEmpleadosUsuarios, obtenUsuarioEmpleado).
CREATE TABLE IF NOT EXISTS t_010 (
    id_cat_empleados INT NOT NULL,
    id_cat_usuarios INT NOT NULL,
    PRIMARY KEY (id_cat_empleados, id_cat_usuarios)
);

-- Roles (sRoles).
CREATE TABLE IF NOT EXISTS t_002 (
    id_002 INT AUTO_INCREMENT PRIMARY KEY,
    rol VARCHAR(100) NOT NULL,
    descripcion VARCHAR(255) NOT NULL DEFAULT ''
);

-- Modules and the modules of each role (almacen's conexion.setDBSystem).
CREATE TABLE IF NOT EXISTS cat_modulos (
    id INT AUTO_INCREMENT PRIMARY KEY,
    nombre VARCHAR(100) NOT NULL DEFAULT ''
);

CREATE TABLE IF NOT EXISTS t_020 (
    id_002 INT NOT NULL,
    id INT NOT NULL,
    PRIMARY KEY (id_002, id)
);

-- Company of this database (almacen's conexion.setDBSystem).
CREATE TABLE IF NOT EXISTS idempresa (
    idEmpresa INT NOT NULL
);

-- Currencies (sMonedas).
CREATE TABLE IF NOT EXISTS cat_monedas (
    id INT AUTO_INCREMENT PRIMARY KEY,
    Clave VARCHAR(20) NOT NULL,
    Nombre VARCHAR(100) NOT NULL,
    Simbolo VARCHAR(10) NOT NULL DEFAULT '',
    Predeterminado INT NOT NULL DEFAULT 0,
    Tipo_Cambio DECIMAL(24,10) NOT NULL DEFAULT 1,
    Id_Empresa INT NOT NULL DEFAULT 1
);

-- Attachments (sAdjuntos works on any table with a key, a reference, nombre, descripcion and tamaño;
-- this is the one the administration keeps its records' attachments in).
CREATE TABLE IF NOT EXISTS t_anexos (
    id INT AUTO_INCREMENT PRIMARY KEY,
    id_referencia VARCHAR(50) NOT NULL,
    nombre VARCHAR(255) NOT NULL,
    descripcion VARCHAR(255) NOT NULL DEFAULT '',
    tamaño DECIMAL(18,2) NOT NULL DEFAULT 0
);

-- Catalogs (sCatalogo).
CREATE TABLE IF NOT EXISTS cat_anio (
    id INT AUTO_INCREMENT PRIMARY KEY,
    anio INT NOT NULL
);

CREATE TABLE IF NOT EXISTS cat_salario_art (
    id INT AUTO_INCREMENT PRIMARY KEY,
    valor DECIMAL(18,2) NOT NULL
);

CREATE TABLE IF NOT EXISTS cat_variables (
    id INT AUTO_INCREMENT PRIMARY KEY,
    valor VARCHAR(100) NOT NULL,
    descripcion VARCHAR(255) NOT NULL DEFAULT ''
);

CREATE TABLE IF NOT EXISTS cat_funciones (
    id INT AUTO_INCREMENT PRIMARY KEY,
    valor VARCHAR(100) NOT NULL,
    descripcion VARCHAR(255) NOT NULL DEFAULT ''
);

-- Perceptions and deductions.
CREATE TABLE IF NOT EXISTS t_061 (
    id_061 INT AUTO_INCREMENT PRIMARY KEY,
    Clave VARCHAR(20) NOT NULL,
    Nombre VARCHAR(100) NOT NULL
);

-- Units of measure (sCatalogos, sGenerica); id_tipounidad holds sDralemex.tipoUnidadesMedicion.
CREATE TABLE IF NOT EXISTS cat_unidadesmedicion (
    id INT AUTO_INCREMENT PRIMARY KEY,
    nombre VARCHAR(100) NOT NULL,
    id_tipounidad INT NOT NULL,
    detalle VARCHAR(255) NOT NULL DEFAULT ''
);

-- Error log: sErrorApp through splog_errores, sFuncionamientoPaginas.setError through iLog_errores.
CREATE TABLE IF NOT EXISTS log_errores (
    id_error INT AUTO_INCREMENT PRIMARY KEY,
    fecha DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    titulo TEXT NULL,
    descripcion TEXT NULL,
    url VARCHAR(500) NULL,
    mensaje TEXT NULL,
    stackTrace TEXT NULL
);

DELIMITER //

-- generico.consultaConSTP: runs the statement it is given; 'I' answers the new row's id, 'S' the rows.
CREATE OR REPLACE PROCEDURE ejecutaSentencia(IN sentencia LONGTEXT, IN tipo CHAR(1))
BEGIN
    SET @sentencia = sentencia;
    PREPARE st FROM @sentencia;
    EXECUTE st;
    DEALLOCATE PREPARE st;
    IF tipo = 'I' THEN
        SELECT LAST_INSERT_ID() AS id;
    END IF;
END //

-- sErrorApp: 'I' writes a row and answers its id, 'U' rewrites it, 'D' deletes it, 'S' reads it.
CREATE OR REPLACE PROCEDURE splog_errores(IN p_id INT, IN p_fecha DATETIME, IN p_titulo TEXT,
                                          IN p_descripcion TEXT, IN p_url VARCHAR(500), IN p_accion CHAR(1))
BEGIN
    IF p_accion = 'I' THEN
        INSERT INTO log_errores (fecha, titulo, descripcion, url) VALUES (p_fecha, p_titulo, p_descripcion, p_url);
        SELECT LAST_INSERT_ID() AS id_error;
    ELSEIF p_accion = 'U' THEN
        UPDATE log_errores SET fecha = p_fecha, titulo = p_titulo, descripcion = p_descripcion, url = p_url
        WHERE id_error = p_id;
    ELSEIF p_accion = 'D' THEN
        DELETE FROM log_errores WHERE id_error = p_id;
    ELSE
        SELECT id_error, fecha, titulo, descripcion, url FROM log_errores WHERE id_error = p_id;
    END IF;
END //

-- sFuncionamientoPaginas.setError.
CREATE OR REPLACE PROCEDURE iLog_errores(IN p_mensaje TEXT, IN p_url VARCHAR(500), IN p_stackTrace TEXT)
BEGIN
    INSERT INTO log_errores (titulo, mensaje, url, stackTrace) VALUES (p_mensaje, p_mensaje, p_url, p_stackTrace);
END //

DELIMITER ;

USE jalrilia_procesos;

-- Database of each company (almacen's conexion.setConexion, getConexion).
CREATE TABLE IF NOT EXISTS cat_conexion (
    id INT AUTO_INCREMENT PRIMARY KEY,
    idEmpresa INT NOT NULL,
    claveEmpresa VARCHAR(16) NOT NULL,
    dbUser VARCHAR(16) NOT NULL,
    dbPsw VARCHAR(100) NOT NULL,
    serverIp VARCHAR(100) NOT NULL DEFAULT 'localhost'
);

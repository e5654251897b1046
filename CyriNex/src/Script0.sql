-- CyriNex: creación de la base de datos (PostgreSQL).
-- Tablas del programa y datos que necesita para arrancar y trabajar, en la versión 2.8 de Sys_Cfg
-- (la última del proceso de actualización de _WinMain, que así no ejecuta ninguna).
-- Convenciones: la columna 0 de cada tabla es su clave entera; los tinyint y bit de SQL Server son
-- smallint (BrisaNex los devuelve como Byte); las columnas con '@' van entre comillas.
-- Las auditorías <prefijo>syu_cr / dat_cr / syu_mo / dat_mo las rellena BrisaNex.M_DBSave.

-- Funciones de SQL Server que usa el SQL del programa -----------------------------------------
CREATE FUNCTION isnull(anycompatible, anycompatible) RETURNS anycompatible
    LANGUAGE sql IMMUTABLE AS 'SELECT coalesce($1, $2)';
CREATE FUNCTION getdate() RETURNS timestamp
    LANGUAGE sql STABLE AS 'SELECT localtimestamp';
CREATE FUNCTION year(timestamp) RETURNS integer
    LANGUAGE sql IMMUTABLE AS 'SELECT extract(year FROM $1)::integer';
CREATE FUNCTION month(timestamp) RETURNS integer
    LANGUAGE sql IMMUTABLE AS 'SELECT extract(month FROM $1)::integer';
CREATE FUNCTION day(timestamp) RETURNS integer
    LANGUAGE sql IMMUTABLE AS 'SELECT extract(day FROM $1)::integer';
CREATE FUNCTION datepart(text, timestamp) RETURNS integer
    LANGUAGE sql IMMUTABLE AS
    'SELECT date_part(CASE lower($1) WHEN ''qq'' THEN ''quarter'' WHEN ''yy'' THEN ''year'' WHEN ''mm'' THEN ''month''
                                     WHEN ''dd'' THEN ''day'' ELSE lower($1) END, $2)::integer';
-- col_length('dbo.Tabla', 'columna'): longitud de la columna, o NULL si no existe.
CREATE FUNCTION col_length(text, text) RETURNS integer
    LANGUAGE sql STABLE AS
    'SELECT CASE WHEN a.attlen > 0 THEN a.attlen::integer ELSE coalesce(nullif(a.atttypmod, -1) - 4, -1) END
       FROM pg_attribute a JOIN pg_class c ON c.oid = a.attrelid
      WHERE c.relname = lower(regexp_replace($1, ''^.*\.'', '''')) AND a.attname = lower($2)
        AND a.attnum > 0 AND NOT a.attisdropped AND c.relkind = ''r'' AND pg_table_is_visible(c.oid)';
-- sys.columns y object_id('dbo.Tabla'): las columnas de una tabla.
CREATE SCHEMA sys;
CREATE VIEW sys.columns AS SELECT attname::text AS name, attrelid::integer AS object_id FROM pg_attribute
    WHERE attnum > 0 AND NOT attisdropped;
CREATE FUNCTION object_id(text) RETURNS integer
    LANGUAGE sql STABLE AS 'SELECT to_regclass(regexp_replace(lower($1), ''^dbo\.'', ''''))::oid::integer';

-- Sistema ------------------------------------------------------------------------------------
CREATE TABLE Sys_Cfg (n_version numeric(6,2) NOT NULL, d_updated timestamp NOT NULL);
INSERT INTO Sys_Cfg VALUES (2.8, localtimestamp);

CREATE TABLE Sys_Id (n_id integer NOT NULL);
INSERT INTO Sys_Id VALUES (100000);

CREATE TABLE sys_version (app_version varchar(20) NOT NULL DEFAULT '');

CREATE TABLE Sys_Parameters (
    spr_id integer PRIMARY KEY, spr_int integer NOT NULL DEFAULT 0, spr_char varchar(250) NOT NULL DEFAULT '',
    spr_descri varchar(100) NOT NULL DEFAULT '', spr_resume varchar(250) NOT NULL DEFAULT '');
INSERT INTO Sys_Parameters VALUES
    (1254, 1, '', 'Control de usuarios (2 = activado)', 'Desactivado');

CREATE TABLE Sys_ParamEdit (
    spe_spr_id integer NOT NULL, spe_contrl varchar(30) NOT NULL DEFAULT '', spe_field varchar(30) NOT NULL DEFAULT '',
    spe_label varchar(60) NOT NULL DEFAULT '', spe_data varchar(250) NOT NULL DEFAULT '', spe_noempt smallint NOT NULL DEFAULT 0);
INSERT INTO Sys_ParamEdit VALUES (1254, 'ET_C_Rdo', 'spr_int', 'Control de usuarios', 'Desactivado,Activado', 1);

-- Opciones del menú y de los formularios (syo_id = Tag del menú / P_SecurityId / syf_securi). Las 13
-- columnas van en el orden que leen ET_Security.M_LoadSecurityRules y Sys_Grp_Edi (select *, por posición).
CREATE TABLE Sys_Options (
    syo_id integer PRIMARY KEY, syo_name varchar(60) NOT NULL DEFAULT '', syo_master integer NOT NULL DEFAULT 0,
    syo_submnu smallint NOT NULL DEFAULT 0, syo_index varchar(20) NOT NULL DEFAULT '', syo_level smallint NOT NULL DEFAULT 0,
    syo_r_init smallint NOT NULL DEFAULT 1, syo_c_init smallint NOT NULL DEFAULT 1, syo_w_init smallint NOT NULL DEFAULT 1,
    syo_d_init smallint NOT NULL DEFAULT 1, syo_p_init smallint NOT NULL DEFAULT 1, syo_e_init smallint NOT NULL DEFAULT 1,
    syo_syl_id integer NOT NULL DEFAULT 0);
INSERT INTO Sys_Options (syo_id, syo_name, syo_master, syo_submnu, syo_index, syo_level) VALUES
    (1, 'Archivo', 0, 1, '01', 1),
    (101, 'Cambiar de empresa', 1, 0, '0101', 2),
    (102, 'Guardar y cerrar', 1, 0, '0102', 2),
    (103, 'Guardar', 1, 0, '0103', 2),
    (104, 'Imprimir', 1, 0, '0104', 2),
    (105, 'Finalizar', 1, 0, '0105', 2),
    (2, 'Editar', 0, 1, '02', 1),
    (201, 'Deshacer', 2, 0, '0201', 2),
    (202, 'Rehacer', 2, 0, '0202', 2),
    (203, 'Cortar', 2, 0, '0203', 2),
    (204, 'Copiar', 2, 0, '0204', 2),
    (205, 'Pegar', 2, 0, '0205', 2),
    (206, 'Seleccionar todo', 2, 0, '0206', 2),
    (5, 'Facturas', 0, 1, '03', 1),
    (501, 'Buscar facturas emitidas', 5, 0, '0301', 2),
    (502, 'Nueva factura emitida', 5, 0, '0302', 2),
    (503, 'Buscar facturas recibidas', 5, 0, '0303', 2),
    (504, 'Nueva factura recibida', 5, 0, '0304', 2),
    (505, 'Buscar cobros', 5, 0, '0305', 2),
    (506, 'Buscar pagos', 5, 0, '0306', 2),
    (507, 'Buscar bienes de inversión', 5, 0, '0307', 2),
    (508, 'Nuevo bien de inversión', 5, 0, '0308', 2),
    (509, 'Buscar op. intracomunitarias', 5, 0, '0309', 2),
    (510, 'Nueva op. intracomunitaria', 5, 0, '0310', 2),
    (511, 'Buscar cobros en metálico', 5, 0, '0311', 2),
    (512, 'Nuevo cobro en metálico', 5, 0, '0312', 2),
    (513, 'Buscar op. de seguros', 5, 0, '0313', 2),
    (514, 'Nueva op. de seguros', 5, 0, '0314', 2),
    (515, 'Buscar agencias de viajes', 5, 0, '0315', 2),
    (516, 'Nueva agencia de viajes', 5, 0, '0316', 2),
    (6, 'Interfaces', 0, 1, '04', 1),
    (601, 'Importar datos', 6, 0, '0401', 2),
    (602, 'Buscar procesos de importación', 6, 0, '0402', 2),
    (7, 'Comunicaciones', 0, 1, '05', 1),
    (701, 'Configurar comunicaciones', 7, 0, '0501', 2),
    (702, 'Enviar datos pendientes', 7, 0, '0502', 2),
    (703, 'Consultar datos informados', 7, 0, '0503', 2),
    (704, 'Buscar procesos de comunicación', 7, 0, '0504', 2),
    (1000, 'Informes y listados', 0, 1, '06', 1),
    (1001, 'Informes y listados generales', 1000, 0, '0601', 2),
    (8, 'Configuración', 0, 1, '07', 1),
    (801, 'Grupos de usuarios', 8, 0, '0701', 2),
    (802, 'Usuarios', 8, 0, '0702', 2),
    (803, 'Colores', 8, 0, '0703', 2),
    (805, 'Tablas auxiliares', 8, 0, '0704', 2),
    (806, 'Parámetros del sistema', 8, 0, '0705', 2),
    (807, 'Conexión a la base de datos', 8, 0, '0706', 2),
    (808, 'Informes de servidor', 8, 0, '0707', 2),
    (810, 'Empresas propias', 8, 0, '0708', 2),
    (811, 'Textos y mensajes / Conexiones predeterminadas', 8, 0, '0709', 2),
    (812, 'Actualizar', 8, 0, '0710', 2),
    (3, 'Ventana', 0, 1, '08', 1),
    (301, 'Cascada', 3, 0, '0801', 2),
    (302, 'Organizar horizontal', 3, 0, '0802', 2),
    (303, 'Organizar vertical', 3, 0, '0803', 2),
    (304, 'Maximizar ventana activa', 3, 0, '0804', 2);

CREATE TABLE Sys_Group (syg_id integer PRIMARY KEY, syg_name varchar(60) NOT NULL DEFAULT '');
INSERT INTO Sys_Group VALUES (1, 'Administradores');
-- Column 0 is the key BrisaNex gives new rows (M_DBAppend); serial for rows inserted by hand.
CREATE TABLE Sys_GroupUser (syx_id serial PRIMARY KEY, syx_syu_id integer NOT NULL, syx_syg_id integer NOT NULL);
INSERT INTO Sys_GroupUser (syx_syu_id, syx_syg_id) VALUES (1, 1);
CREATE TABLE Sys_GroupOptions (
    syp_id serial PRIMARY KEY, syp_syg_id integer NOT NULL, syp_syo_id integer NOT NULL, syp_read smallint NOT NULL DEFAULT 1,
    syp_create smallint NOT NULL DEFAULT 1, syp_write smallint NOT NULL DEFAULT 1, syp_delete smallint NOT NULL DEFAULT 1,
    syp_print smallint NOT NULL DEFAULT 1, syp_export smallint NOT NULL DEFAULT 1);

-- syu_active es integer: la búsqueda de usuarios lo lee con cast(syu_active as bit).
CREATE TABLE Sys_User (
    syu_id integer PRIMARY KEY, syu_name varchar(60) NOT NULL DEFAULT '', syu_fullna varchar(100) NOT NULL DEFAULT '',
    syu_active integer NOT NULL DEFAULT 1, syu_acy_id integer NOT NULL DEFAULT 0, syu_apl_id integer NOT NULL DEFAULT 0,
    syu_cia_id integer NOT NULL DEFAULT 0, syu_pla_id integer NOT NULL DEFAULT 0, syu_passwo varchar(100) NOT NULL DEFAULT '',
    syu_bcscr integer NOT NULL DEFAULT 0, syu_bcfrm integer NOT NULL DEFAULT 0, syu_bctxt integer NOT NULL DEFAULT 0,
    syu_fctxt integer NOT NULL DEFAULT 0, syu_bcman integer NOT NULL DEFAULT 0, syu_fcman integer NOT NULL DEFAULT 0,
    syu_bclbl integer NOT NULL DEFAULT 0, syu_fclbl integer NOT NULL DEFAULT 0, syu_bcdis integer NOT NULL DEFAULT 0,
    syu_fcdis integer NOT NULL DEFAULT 0, syu_bcbut integer NOT NULL DEFAULT 0, syu_fcbut integer NOT NULL DEFAULT 0,
    "syu_@mode" smallint NOT NULL DEFAULT 0, "syu_@serve" varchar(100) NOT NULL DEFAULT '', "syu_@port" integer NOT NULL DEFAULT 0,
    "syu_@ssl" smallint NOT NULL DEFAULT 0, "syu_@accou" varchar(100) NOT NULL DEFAULT '', "syu_@login" varchar(100) NOT NULL DEFAULT '',
    "syu_@pass" varchar(100) NOT NULL DEFAULT '',
    syu_syu_cr integer NOT NULL DEFAULT 1, syu_dat_cr timestamp NOT NULL DEFAULT localtimestamp,
    syu_syu_mo integer NOT NULL DEFAULT 1, syu_dat_mo timestamp NOT NULL DEFAULT localtimestamp);
-- Colores de Windows (COLORREF): fondo de pantalla, formularios, textos, obligatorios, etiquetas,
-- deshabilitados y botones.
INSERT INTO Sys_User (syu_id, syu_name, syu_fullna, syu_active, syu_acy_id,
    syu_bcscr, syu_bcfrm, syu_bctxt, syu_fctxt, syu_bcman, syu_fcman, syu_bclbl, syu_fclbl, syu_bcdis, syu_fcdis, syu_bcbut, syu_fcbut)
VALUES (1, 'Administrador', 'Administrador', 1, 1,
    11250603, 15790320, 16777215, 0, 14811135, 0, 15790320, 0, 15790320, 7171437, 15790320, 0);

CREATE TABLE Sys_UserCompany (
    sya_id integer PRIMARY KEY, sya_syu_id integer NOT NULL, sya_acy_id integer NOT NULL, sya_check smallint NOT NULL DEFAULT 1);
INSERT INTO Sys_UserCompany VALUES (1, 1, 1, 1);

CREATE TABLE Sys_Tab0 (tb0_id integer PRIMARY KEY, tb0_name varchar(60) NOT NULL DEFAULT '');
INSERT INTO Sys_Tab0 VALUES (1, 'Tablas de la aplicación');

-- Columnas en el orden de sqlNewTab1 (_WinMain.vb); tb1_order 2 ordena por nombre, si no por código.
CREATE TABLE Sys_Tab1 (
    tb1_id integer PRIMARY KEY, tb1_tb0_id integer NOT NULL DEFAULT 1, tb1_name varchar(60) NOT NULL DEFAULT '',
    tb1_edit smallint NOT NULL DEFAULT 0, tb1_form varchar(60) NOT NULL DEFAULT '', tb1_order integer NOT NULL DEFAULT 1);
INSERT INTO Sys_Tab1 VALUES
    (1, 1, 'Periodos', 0, '', 1),
    (22, 1, 'Categorías de informes de servidor', 1, '', 2),
    (1001, 1, 'Estados de las comunicaciones', 0, '', 1),
    (2001, 1, 'Tipos de comunicación', 0, '', 1),
    (3001, 1, 'Tipos de importación', 0, '', 1);

-- Columnas en el orden de sqlNewTab2 (_WinMain.vb) y de la inserción de Version_2_0.
CREATE TABLE Sys_Tab2 (
    tb2_id integer PRIMARY KEY, tb2_tb1_id integer NOT NULL, tb2_code integer NOT NULL DEFAULT 0,
    tb2_name varchar(60) NOT NULL DEFAULT '', tb2_extcod varchar(20) NOT NULL DEFAULT '', tb2_x_id integer NOT NULL DEFAULT 0,
    tb2_syu_cr integer NOT NULL DEFAULT 1, tb2_dat_cr timestamp NOT NULL DEFAULT localtimestamp,
    tb2_syu_mo integer NOT NULL DEFAULT 1, tb2_dat_mo timestamp NOT NULL DEFAULT localtimestamp);
INSERT INTO Sys_Tab2 (tb2_id, tb2_tb1_id, tb2_code, tb2_name) VALUES
    (1, 1, 1, 'Enero'), (2, 1, 2, 'Febrero'), (3, 1, 3, 'Marzo'), (4, 1, 4, 'Abril'), (5, 1, 5, 'Mayo'),
    (6, 1, 6, 'Junio'), (7, 1, 7, 'Julio'), (8, 1, 8, 'Agosto'), (9, 1, 9, 'Septiembre'), (10, 1, 10, 'Octubre'),
    (11, 1, 11, 'Noviembre'), (12, 1, 12, 'Diciembre'), (13, 1, 13, 'Anual'), (14, 1, 14, '1T - Primer Trimestre'),
    (15, 1, 15, '2T - Segundo Trimestre'), (16, 1, 16, '3T - Tercer Trimestre'), (17, 1, 17, '4T - Cuarto Trimestre'),
    (10010, 1001, 0, 'Pendiente de envío'), (10011, 1001, 1, 'Correcto'), (10012, 1001, 2, 'Aceptado con errores'),
    (10013, 1001, 3, 'Incorrecto'), (10014, 1001, 4, 'Enviado'), (10015, 1001, 5, 'Error de comunicación'),
    (10016, 1001, 6, 'Anulado'), (10019, 1001, 9, 'No enviar'), (10020, 1001, 10, 'Pendiente de alta'),
    (10021, 1001, 11, 'Pendiente de modificación'), (10022, 1001, 12, 'Pendiente de baja'),
    (20001, 2001, 1, 'Facturas emitidas'), (20002, 2001, 2, 'Facturas recibidas'), (20003, 2001, 3, 'Cobros de facturas emitidas'),
    (20004, 2001, 4, 'Pagos de facturas recibidas'), (20005, 2001, 5, 'Operaciones intracomunitarias'),
    (20006, 2001, 6, 'Cobros en metálico'), (20007, 2001, 7, 'Bienes de inversión'),
    (20008, 2001, 8, 'Operaciones de seguros'), (20009, 2001, 9, 'Agencias de viajes'),
    (20010, 2001, 100, 'Url'),
    (30011, 3001, 1, 'ERP Velvovex'), (30012, 3001, 2, 'Fichero XML AEAT'), (30013, 3001, 3, 'Fichero de texto');

CREATE TABLE Sys_SearchForms (
    syf_id integer PRIMARY KEY, syf_text varchar(100) NOT NULL DEFAULT '', syf_assemb varchar(60) NOT NULL DEFAULT '',
    syf_form varchar(60) NOT NULL DEFAULT '', syf_sql text NOT NULL DEFAULT '', syf_securi integer NOT NULL DEFAULT 0,
    syf_header varchar(250) NOT NULL DEFAULT '', syf_colwid varchar(100) NOT NULL DEFAULT '', syf_styles varchar(100) NOT NULL DEFAULT '',
    syf_height integer NOT NULL DEFAULT 0, syf_width integer NOT NULL DEFAULT 0,
    syf_open smallint NOT NULL DEFAULT 0, syf_new smallint NOT NULL DEFAULT 0, syf_delete smallint NOT NULL DEFAULT 0);
-- La primera columna de syf_sql es el id que se abre con syf_form de la librería syf_assemb.
INSERT INTO Sys_SearchForms (syf_id, syf_text, syf_assemb, syf_form, syf_sql, syf_securi, syf_header, syf_colwid, syf_styles) VALUES
    (1, 'Tablas auxiliares', 'ET_Sys', 'Sys_Tab_Edi',
        'select tb1_id, tb1_name from Sys_Tab1 order by tb1_name', 805, 'Tabla', '', ''),
    (2, 'Usuarios', 'ET_Sys', 'Sys_Usr_Edi',
        'select syu_id,cast(syu_active as bit) as syu_active,syu_name,syu_fullna from SYS_USER order by syu_name', 802,
        'Activo,Usuario,Nombre completo', '60,150', 'x'),
    (3, 'Grupos de usuarios', 'ET_Sys', 'Sys_Grp_Edi',
        'select syg_id, syg_name from Sys_Group order by syg_name', 801, 'Grupo', '', ''),
    (5, 'Parámetros generales', 'ET_Sys', 'Sys_ParamEdi',
        'select spr_id, spr_descri, spr_resume from Sys_Parameters order by spr_descri', 806, 'Parámetro,Valor', '250', ''),
    (107, 'Empresas', 'CyriNex', 'Acc_CompanyEdi',
        'select acy_id, acy_code, acy_name, acy_city from Acc_Company order by acy_name', 810, 'NIF,Nombre,Población', '100,250', '');

CREATE TABLE Sys_Language (syl_id integer PRIMARY KEY, "sp-SP" varchar(250) NOT NULL DEFAULT '', "en-GB" varchar(250) NOT NULL DEFAULT '');

CREATE TABLE Sys_GridCfg (
    sgf_id integer PRIMARY KEY, sgf_syu_id integer NOT NULL DEFAULT 0, sgf_name varchar(100) NOT NULL DEFAULT '',
    sgf_colcfg text NOT NULL DEFAULT '', sgf_colflt text NOT NULL DEFAULT '');

CREATE TABLE Sys_SSRS (
    ssr_id integer PRIMARY KEY, ssr_name varchar(100) NOT NULL DEFAULT '', ssr_url varchar(250) NOT NULL DEFAULT '',
    ssr_path varchar(250) NOT NULL DEFAULT '', ssr_notes text NOT NULL DEFAULT '', ssr_000022 integer NOT NULL DEFAULT 0);
CREATE TABLE Sys_SSRSGroup (ssg_id serial PRIMARY KEY, ssg_ssr_id integer NOT NULL, ssg_syg_id integer NOT NULL, ssg_nallow smallint NOT NULL DEFAULT 0);

-- Empresas -----------------------------------------------------------------------------------
CREATE TABLE Geo_Country (
    ge1_id integer PRIMARY KEY, ge1_iso varchar(2) NOT NULL, ge1_name varchar(60) NOT NULL DEFAULT '',
    ge1_name1 varchar(60) NOT NULL DEFAULT '', ge1_ue smallint NOT NULL DEFAULT 0);
-- 64 = España (GeoCountry.valEspana); 73 = Reino Unido (fuera de la UE desde la versión 2.2).
INSERT INTO Geo_Country VALUES
    (1, 'AD', 'Andorra', 'Andorra', 0), (2, 'AE', 'United Arab Emirates', 'Emiratos Árabes Unidos', 0),
    (3, 'AR', 'Argentina', 'Argentina', 0), (4, 'AT', 'Austria', 'Austria', 1), (5, 'AU', 'Australia', 'Australia', 0),
    (6, 'BE', 'Belgium', 'Bélgica', 1), (7, 'BG', 'Bulgaria', 'Bulgaria', 1), (8, 'BR', 'Brazil', 'Brasil', 0),
    (9, 'CA', 'Canada', 'Canadá', 0), (10, 'CH', 'Switzerland', 'Suiza', 0), (11, 'CL', 'Chile', 'Chile', 0),
    (12, 'CN', 'China', 'China', 0), (13, 'CO', 'Colombia', 'Colombia', 0), (14, 'CY', 'Cyprus', 'Chipre', 1),
    (15, 'CZ', 'Czechia', 'República Checa', 1), (16, 'DE', 'Germany', 'Alemania', 1), (17, 'DK', 'Denmark', 'Dinamarca', 1),
    (18, 'EE', 'Estonia', 'Estonia', 1), (19, 'FI', 'Finland', 'Finlandia', 1), (20, 'FR', 'France', 'Francia', 1),
    (21, 'GR', 'Greece', 'Grecia', 1), (22, 'HR', 'Croatia', 'Croacia', 1), (23, 'HU', 'Hungary', 'Hungría', 1),
    (24, 'IE', 'Ireland', 'Irlanda', 1), (25, 'IN', 'India', 'India', 0), (26, 'IT', 'Italy', 'Italia', 1),
    (27, 'JP', 'Japan', 'Japón', 0), (28, 'LT', 'Lithuania', 'Lituania', 1), (29, 'LU', 'Luxembourg', 'Luxemburgo', 1),
    (30, 'LV', 'Latvia', 'Letonia', 1), (31, 'MA', 'Morocco', 'Marruecos', 0), (32, 'MT', 'Malta', 'Malta', 1),
    (33, 'MX', 'Mexico', 'México', 0), (34, 'NL', 'Netherlands', 'Países Bajos', 1), (35, 'NO', 'Norway', 'Noruega', 0),
    (36, 'PL', 'Poland', 'Polonia', 1), (37, 'PT', 'Portugal', 'Portugal', 1), (38, 'RO', 'Romania', 'Rumanía', 1),
    (39, 'SE', 'Sweden', 'Suecia', 1), (40, 'SI', 'Slovenia', 'Eslovenia', 1), (41, 'SK', 'Slovakia', 'Eslovaquia', 1),
    (42, 'US', 'United States', 'Estados Unidos', 0), (43, 'XI', 'Northern Ireland', 'Irlanda del Norte', 1),
    (64, 'ES', 'Spain', 'España', 1), (73, 'GB', 'United Kingdom', 'Reino Unido', 0);

CREATE TABLE Acc_Platform (apl_id integer PRIMARY KEY, apl_abrev varchar(20) NOT NULL DEFAULT '');

CREATE TABLE Acc_Company (
    acy_id integer PRIMARY KEY, acy_code varchar(20) NOT NULL DEFAULT '', acy_name varchar(120) NOT NULL DEFAULT '',
    acy_abrev varchar(20) NOT NULL DEFAULT '', acy_addres varchar(120) NOT NULL DEFAULT '', acy_zip varchar(10) NOT NULL DEFAULT '',
    acy_city varchar(60) NOT NULL DEFAULT '', acy_provin varchar(60) NOT NULL DEFAULT '', acy_color integer NOT NULL DEFAULT 0,
    acy_predet smallint NOT NULL DEFAULT 0, acy_certyp smallint NOT NULL DEFAULT 0, acy_cerfil varchar(250) NOT NULL DEFAULT '',
    acy_cerpas text NOT NULL DEFAULT '', acy_cerdig varchar(100) NOT NULL DEFAULT '', acy_etcode varchar(100) NOT NULL DEFAULT '',
    acy_odbcro varchar(100) DEFAULT '',
    acy_syu_cr integer NOT NULL DEFAULT 1, acy_dat_cr timestamp NOT NULL DEFAULT localtimestamp,
    acy_syu_mo integer NOT NULL DEFAULT 1, acy_dat_mo timestamp NOT NULL DEFAULT localtimestamp);
INSERT INTO Acc_Company (acy_id, acy_code, acy_name, acy_abrev, acy_addres, acy_zip, acy_city, acy_provin, acy_color, acy_predet, acy_odbcro)
VALUES (1, 'B00000000', 'Empresa de pruebas, S.L.', 'PRUEBAS', 'Calle Mayor, 1', '28001', 'Madrid', 'Madrid', 15790320, 1, 'Velvovex');

-- Comunicaciones: scc_mode 1 = real (sep_demo 0), 2 = pruebas (sep_demo 1); scc_agenci 1 = AEAT.
CREATE TABLE Sys_CommCfg (
    scc_id integer PRIMARY KEY, scc_acy_id integer NOT NULL, scc_code varchar(20) NOT NULL DEFAULT '',
    scc_name varchar(120) NOT NULL DEFAULT '', scc_mode smallint NOT NULL DEFAULT 2, scc_agenci smallint NOT NULL DEFAULT 1,
    scc_syu_cr integer NOT NULL DEFAULT 1, scc_dat_cr timestamp NOT NULL DEFAULT localtimestamp,
    scc_syu_mo integer NOT NULL DEFAULT 1, scc_dat_mo timestamp NOT NULL DEFAULT localtimestamp);
INSERT INTO Sys_CommCfg (scc_id, scc_acy_id, scc_code, scc_name, scc_mode, scc_agenci)
VALUES (1, 1, 'B00000000', 'Empresa de pruebas, S.L.', 2, 1);

-- sep_002001: tipo de comunicación (Sys_Tab2, tabla 2001). Los servicios son el sustituto local
-- de las agencias tributarias en 127.0.0.1:8095.
CREATE TABLE Sys_EndPoint (
    sep_id integer PRIMARY KEY, sep_scc_id integer NOT NULL, sep_002001 smallint NOT NULL, sep_demo smallint NOT NULL DEFAULT 0,
    sep_endpoi varchar(250) NOT NULL DEFAULT '');
INSERT INTO Sys_EndPoint (sep_id, sep_scc_id, sep_002001, sep_demo, sep_endpoi)
SELECT 1000 + 10 * d.demo + s.n + 1, 1, s.code, d.demo, s.url
  FROM (VALUES (0, 1, 'http://127.0.0.1:8095/aeat/SuministroFactEmitidas'),
               (1, 2, 'http://127.0.0.1:8095/aeat/SuministroFactRecibidas'),
               (2, 3, 'http://127.0.0.1:8095/aeat/SuministroCobrosEmitidas'),
               (3, 4, 'http://127.0.0.1:8095/aeat/SuministroPagosRecibidas'),
               (4, 5, 'http://127.0.0.1:8095/aeat/SuministroOpIntracomunitarias'),
               (5, 6, 'http://127.0.0.1:8095/aeat/SuministroOpTrascendTribu'),
               (6, 7, 'http://127.0.0.1:8095/aeat/SuministroBienesInversion'),
               (7, 100, 'http://127.0.0.1:8095/aeat')) AS s(n, code, url),
       (VALUES (0), (1)) AS d(demo);

CREATE TABLE Sys_Comm (
    scm_id integer PRIMARY KEY, scm_acy_id integer NOT NULL DEFAULT 0, scm_002001 smallint NOT NULL DEFAULT 0,
    scm_reques text NOT NULL DEFAULT '', scm_respon text NOT NULL DEFAULT '', scm_csv varchar(100) NOT NULL DEFAULT '',
    scm_syu_cr integer NOT NULL DEFAULT 1, scm_dat_cr timestamp NOT NULL DEFAULT localtimestamp,
    scm_syu_mo integer NOT NULL DEFAULT 1, scm_dat_mo timestamp NOT NULL DEFAULT localtimestamp);

-- Tablas de códigos de la AEAT (SII): el id es el valor que usa el programa, el código el oficial.
CREATE TABLE Sys_TipoEmit (stf_id smallint PRIMARY KEY, stf_code varchar(5) NOT NULL, stf_text varchar(150) NOT NULL);
INSERT INTO Sys_TipoEmit VALUES
    (1, 'F1', 'Factura'), (2, 'F2', 'Factura simplificada (ticket)'),
    (3, 'R1', 'Factura rectificativa (art. 80.1, 80.2 y error fundado en derecho)'),
    (4, 'R2', 'Factura rectificativa (art. 80.3)'), (5, 'R3', 'Factura rectificativa (art. 80.4)'),
    (6, 'R4', 'Factura rectificativa (resto)'), (7, 'R5', 'Factura rectificativa en facturas simplificadas'),
    (8, 'F3', 'Factura emitida en sustitución de facturas simplificadas'), (9, 'F4', 'Asiento resumen de facturas');

CREATE TABLE Sys_TipoReci (stc_id smallint PRIMARY KEY, stc_code varchar(5) NOT NULL, stc_text varchar(150) NOT NULL);
INSERT INTO Sys_TipoReci VALUES
    (1, 'F1', 'Factura'), (2, 'F2', 'Factura simplificada (ticket)'),
    (3, 'R1', 'Factura rectificativa (art. 80.1, 80.2 y error fundado en derecho)'),
    (4, 'R2', 'Factura rectificativa (art. 80.3)'), (5, 'R3', 'Factura rectificativa (art. 80.4)'),
    (6, 'R4', 'Factura rectificativa (resto)'), (7, 'R5', 'Factura rectificativa en facturas simplificadas'),
    (8, 'F3', 'Factura emitida en sustitución de facturas simplificadas'), (9, 'F4', 'Asiento resumen de facturas'),
    (10, 'F5', 'Importaciones (DUA)'), (11, 'F6', 'Justificantes contables'), (12, 'LC', 'Aduanas - Liquidación complementaria');

CREATE TABLE Sys_TipoOp (sto_id smallint PRIMARY KEY, sto_code varchar(5) NOT NULL, sto_text varchar(150) NOT NULL);
INSERT INTO Sys_TipoOp VALUES
    (1, '01', 'Operación de régimen general'), (2, '02', 'Exportación'),
    (3, '03', 'Operaciones a las que se aplique el régimen especial de bienes usados, objetos de arte, antigüedades y objetos de colección'),
    (4, '04', 'Régimen especial del oro de inversión'), (5, '05', 'Régimen especial de las agencias de viajes'),
    (6, '06', 'Régimen especial grupo de entidades en IVA (nivel avanzado)'), (7, '07', 'Régimen especial del criterio de caja'),
    (8, '08', 'Operaciones sujetas al IPSI / IGIC'),
    (9, '09', 'Facturación de las prestaciones de servicios de agencias de viaje que actúan como mediadoras en nombre y por cuenta ajena'),
    (10, '10', 'Cobros por cuenta de terceros de honorarios profesionales o de derechos derivados de la propiedad industrial'),
    (11, '11', 'Operaciones de arrendamiento de local de negocio sujetas a retención'),
    (12, '12', 'Operaciones de arrendamiento de local de negocio no sujetos a retención'),
    (13, '13', 'Operaciones de arrendamiento de local de negocio sujetas y no sujetas a retención'),
    (14, '14', 'Factura con IVA pendiente de devengo en certificaciones de obra cuyo destinatario sea una Administración Pública'),
    (15, '15', 'Factura con IVA pendiente de devengo en operaciones de tracto sucesivo'),
    (16, '16', 'Primer semestre 2017'),
    (17, '17', 'Operación acogida a alguno de los regímenes previstos en el Capítulo XI del Título IX(OSS e IOSS)');

CREATE TABLE Sys_TipoOpRe (stp_id smallint PRIMARY KEY, stp_code varchar(5) NOT NULL, stp_text varchar(150) NOT NULL);
INSERT INTO Sys_TipoOpRe VALUES
    (1, '01', 'Operación de régimen general'), (2, '02', 'Operaciones por las que los empresarios satisfacen compensaciones en las adquisiciones a personas acogidas al REAGYP'),
    (3, '03', 'Operaciones a las que se aplique el régimen especial de bienes usados, objetos de arte, antigüedades y objetos de colección'),
    (4, '04', 'Régimen especial del oro de inversión'), (5, '05', 'Régimen especial de las agencias de viajes'),
    (6, '06', 'Régimen especial grupo de entidades en IVA (nivel avanzado)'), (7, '07', 'Régimen especial del criterio de caja'),
    (8, '08', 'Operaciones sujetas al IPSI / IGIC'), (9, '09', 'Adquisiciones intracomunitarias de bienes y prestaciones de servicios'),
    (10, '10', 'Compra de agencias de viajes: operaciones de mediación en nombre y por cuenta ajena'),
    (11, '11', 'Facturación de las prestaciones de servicios de agencias de viaje que actúan como mediadoras'),
    (12, '12', 'Operaciones de arrendamiento de local de negocio'),
    (13, '13', 'Factura correspondiente a una importación (informada sin asociar a un DUA)'),
    (14, '14', 'Primer semestre 2017');

CREATE TABLE Sys_TipoDoc (std_id smallint PRIMARY KEY, std_code varchar(5) NOT NULL, std_text varchar(150) NOT NULL);
INSERT INTO Sys_TipoDoc VALUES
    (1, '02', 'NIF-IVA'), (2, '03', 'Pasaporte'),
    (3, '04', 'Documento oficial de identificación expedido por el país o territorio de residencia'),
    (4, '05', 'Certificado de residencia'), (5, '06', 'Otro documento probatorio'), (6, '07', 'No censado');

CREATE TABLE Sys_TipoNoSuj (stn_id smallint PRIMARY KEY, stn_code varchar(5) NOT NULL, stn_text varchar(150) NOT NULL);
INSERT INTO Sys_TipoNoSuj VALUES
    (1, 'N1', 'No sujeta por el artículo 7, 14 u otros'), (2, 'N2', 'No sujeta por reglas de localización');

CREATE TABLE Sys_TipoExen (sts_id smallint PRIMARY KEY, sts_code varchar(5) NOT NULL, sts_text varchar(150) NOT NULL);
INSERT INTO Sys_TipoExen VALUES
    (1, 'S1', 'No exenta - sin inversión del sujeto pasivo'), (2, 'S2', 'No exenta - con inversión del sujeto pasivo'),
    (3, 'S3', 'No exenta - sin y con inversión del sujeto pasivo'),
    (4, 'E1', 'Exenta por el artículo 20'), (5, 'E2', 'Exenta por el artículo 21'), (6, 'E3', 'Exenta por el artículo 22'),
    (7, 'E4', 'Exenta por los artículos 23 y 24'), (8, 'E5', 'Exenta por el artículo 25'), (9, 'E6', 'Exenta por otros');

CREATE TABLE Sys_TipoServ (stv_id smallint PRIMARY KEY, stv_code varchar(5) NOT NULL, stv_text varchar(150) NOT NULL);
INSERT INTO Sys_TipoServ VALUES (1, 'PS', 'Prestación de servicios'), (2, 'EB', 'Entrega de bienes');

CREATE TABLE Sys_TipoInm (sti_id smallint PRIMARY KEY, sti_code varchar(5) NOT NULL, sti_text varchar(150) NOT NULL);
INSERT INTO Sys_TipoInm VALUES
    (1, '1', 'Inmueble con referencia catastral situado en territorio español, excepto País Vasco y Navarra'),
    (2, '2', 'Inmueble situado en la Comunidad Autónoma del País Vasco o en la Comunidad Foral de Navarra'),
    (3, '3', 'Inmueble en cualquiera de las situaciones anteriores pero sin referencia catastral'),
    (4, '4', 'Inmueble situado en el extranjero');

CREATE TABLE Sys_TipoRec (str_id smallint PRIMARY KEY, str_code varchar(5) NOT NULL, str_text varchar(150) NOT NULL);
INSERT INTO Sys_TipoRec VALUES (1, 'S', 'Por sustitución'), (2, 'I', 'Por diferencias');

CREATE TABLE Sys_TipoMedio (stm_id smallint PRIMARY KEY, stm_code varchar(5) NOT NULL, stm_text varchar(150) NOT NULL);
INSERT INTO Sys_TipoMedio VALUES
    (1, '01', 'Transferencia'), (2, '02', 'Cheque'), (3, '03', 'No se cobra / paga (fecha límite de devengo / devengo forzoso en concurso de acreedores)'),
    (4, '04', 'Otros medios de cobro / pago');

CREATE TABLE Sys_TipoSeg (stu_id smallint PRIMARY KEY, stu_code varchar(5) NOT NULL, stu_text varchar(150) NOT NULL);
INSERT INTO Sys_TipoSeg VALUES (1, 'A', 'Indemnizaciones o prestaciones satisfechas superiores a 3005,06'),
    (2, 'B', 'Primas o contraprestaciones percibidas superiores a 3005,06');

CREATE TABLE Sys_TipoOpIn (stz_id smallint PRIMARY KEY, stz_code varchar(5) NOT NULL, stz_text varchar(150) NOT NULL);
INSERT INTO Sys_TipoOpIn VALUES
    (1, 'A', 'Envío o recepción de bienes para informes periciales o trabajos (art. 70.uno.7º)'),
    (2, 'B', 'Transferencias de bienes y adquisiciones intracomunitarias (arts. 9.3º y 16.2º)');

CREATE TABLE Sys_TipoDecl (stl_id smallint PRIMARY KEY, stl_code varchar(5) NOT NULL, stl_text varchar(150) NOT NULL);
INSERT INTO Sys_TipoDecl VALUES (1, 'D', 'Declarante'), (2, 'R', 'Remitente');

CREATE TABLE Sys_TipoDesg (stg_id smallint PRIMARY KEY, stg_code varchar(5) NOT NULL, stg_text varchar(150) NOT NULL);
INSERT INTO Sys_TipoDesg VALUES (1, 'F', 'Desglose a nivel de factura'), (2, 'O', 'Desglose por tipo de operación');

CREATE TABLE Sys_TipoAib (sta_id smallint PRIMARY KEY, sta_code varchar(5) NOT NULL, sta_text varchar(150) NOT NULL);
INSERT INTO Sys_TipoAib VALUES (1, 'S', 'Adquisición intracomunitaria de bienes'), (2, 'N', 'Sin adquisición intracomunitaria de bienes');

CREATE TABLE Sys_TipoDec (ste_id smallint PRIMARY KEY, ste_code varchar(5) NOT NULL, ste_text varchar(150) NOT NULL);
INSERT INTO Sys_TipoDec VALUES (1, 'S', 'Sí'), (2, 'N', 'No');

CREATE TABLE Sys_TipoIva (stt_id smallint PRIMARY KEY, stt_code varchar(10) NOT NULL, stt_text varchar(150) NOT NULL);
INSERT INTO Sys_TipoIva VALUES
    (1, '0', '0%'), (2, '4', '4%'), (3, '10', '10%'), (4, '21', '21%'), (5, '5', '5%'), (6, '2', '2%'), (7, '7.5', '7.5%');

CREATE TABLE Sys_TipoIvaRec (stq_id smallint PRIMARY KEY, stq_code varchar(10) NOT NULL, stq_text varchar(150) NOT NULL);
INSERT INTO Sys_TipoIvaRec VALUES
    (1, '0', '0%'), (2, '0.5', '0.5%'), (3, '1.4', '1.4%'), (4, '5.2', '5.2%'),
    (10, '0.62', '0.62%'), (11, '0.5', '0.5%'), (12, '1', '1%'), (13, '1.4', '1.4%'), (14, '1.75', '1.75%'),
    (15, '4', '4%'), (16, '5.2', '5.2%'), (18, '0.26', '0.26%');

-- Facturas emitidas --------------------------------------------------------------------------
CREATE TABLE Inv_Emitida (
    ife_id integer PRIMARY KEY, ife_acy_id integer NOT NULL DEFAULT 0, ife_stf_id smallint NOT NULL DEFAULT 0,
    ife_eminum varchar(60) NOT NULL DEFAULT '', ife_numend varchar(60) NOT NULL DEFAULT '',
    ife_facdat timestamp NOT NULL DEFAULT '1900-01-01', ife_facope timestamp NOT NULL DEFAULT '1900-01-01',
    ife_period smallint NOT NULL DEFAULT 0, ife_ejerci integer NOT NULL DEFAULT 0,
    ife_eminif varchar(20) NOT NULL DEFAULT '', ife_eminom varchar(120) NOT NULL DEFAULT '', ife_ge1_em integer NOT NULL DEFAULT 0,
    ife_std_em smallint NOT NULL DEFAULT 0, ife_emiter smallint NOT NULL DEFAULT 0,
    ife_recnif varchar(20) NOT NULL DEFAULT '', ife_recnom varchar(120) NOT NULL DEFAULT '', ife_ge1_re integer NOT NULL DEFAULT 0,
    ife_std_re smallint NOT NULL DEFAULT 0, ife_clirep varchar(20) NOT NULL DEFAULT '', ife_clivar smallint NOT NULL DEFAULT 0,
    ife_sto_1 smallint NOT NULL DEFAULT 0, ife_sto_2 smallint NOT NULL DEFAULT 0, ife_sto_3 smallint NOT NULL DEFAULT 0,
    ife_stg_id smallint NOT NULL DEFAULT 0, ife_faccon varchar(500) NOT NULL DEFAULT '', ife_factot numeric(14,2) NOT NULL DEFAULT 0,
    ife_cupon smallint NOT NULL DEFAULT 0, ife_sucnif varchar(20) NOT NULL DEFAULT '', ife_sucnam varchar(60) NOT NULL DEFAULT '',
    ife_refext varchar(60) NOT NULL DEFAULT '', ife_art61d smallint NOT NULL DEFAULT 0, ife_art723 smallint NOT NULL DEFAULT 0,
    ife_tergas smallint NOT NULL DEFAULT 0, ife_ggered smallint NOT NULL DEFAULT 0,
    ife_pencom smallint NOT NULL DEFAULT 0, ife_errfor smallint NOT NULL DEFAULT 0,
    ife_syu_cr integer NOT NULL DEFAULT 1, ife_dat_cr timestamp NOT NULL DEFAULT localtimestamp,
    ife_syu_mo integer NOT NULL DEFAULT 1, ife_dat_mo timestamp NOT NULL DEFAULT localtimestamp);

CREATE TABLE Inv_EmitidaIva (
    ifv_id integer PRIMARY KEY, ifv_ife_id integer NOT NULL DEFAULT 0, ifv_stv_id smallint NOT NULL DEFAULT 0,
    ifv_sts_id smallint NOT NULL DEFAULT 0, ifv_stn_id smallint NOT NULL DEFAULT 0, ifv_stt_id smallint NOT NULL DEFAULT 0,
    ifv_stq_id smallint NOT NULL DEFAULT 0, ifv_base numeric(14,2) NOT NULL DEFAULT 0, ifv_cuota numeric(14,2) NOT NULL DEFAULT 0,
    ifv_reccuo numeric(14,2) NOT NULL DEFAULT 0, ifv_exenta numeric(14,2) NOT NULL DEFAULT 0, ifv_sujeta numeric(14,2) NOT NULL DEFAULT 0,
    ifv_syu_cr integer NOT NULL DEFAULT 1, ifv_dat_cr timestamp NOT NULL DEFAULT localtimestamp,
    ifv_syu_mo integer NOT NULL DEFAULT 1, ifv_dat_mo timestamp NOT NULL DEFAULT localtimestamp);

-- Comparte el prefijo ifr_ con Inv_Recibida (Inv_EmitidaEdi.ControlesPaginas.vb).
CREATE TABLE Inv_EmitidaRec (
    ifr_id integer PRIMARY KEY, ifr_ife_id integer NOT NULL DEFAULT 0, ifr_str_id smallint NOT NULL DEFAULT 0,
    ifr_recbas numeric(14,2) NOT NULL DEFAULT 0, ifr_reccuo numeric(14,2) NOT NULL DEFAULT 0, ifr_recacu numeric(14,2) NOT NULL DEFAULT 0);
CREATE TABLE Inv_EmitidaRecNum (
    irt_id integer PRIMARY KEY, irt_ife_id integer NOT NULL DEFAULT 0, irt_recnum varchar(60) NOT NULL DEFAULT '',
    irt_recdat timestamp NOT NULL DEFAULT '1900-01-01');
CREATE TABLE Inv_EmitidaInm (
    ifi_id integer PRIMARY KEY, ifi_ife_id integer NOT NULL DEFAULT 0, ifi_sti_id smallint NOT NULL DEFAULT 0,
    ifi_inmref varchar(25) NOT NULL DEFAULT '');
CREATE TABLE Inv_EmitidaAgr (ifg_id integer PRIMARY KEY, ifg_ife_id integer, ifg_ife_as integer);
CREATE INDEX ClusteredEmitidaAgr ON Inv_EmitidaAgr (ifg_ife_id);

-- Facturas recibidas -------------------------------------------------------------------------
CREATE TABLE Inv_Recibida (
    ifr_id integer PRIMARY KEY, ifr_acy_id integer NOT NULL DEFAULT 0, ifr_stc_id smallint NOT NULL DEFAULT 0,
    ifr_eminum varchar(60) NOT NULL DEFAULT '', ifr_numend varchar(60) NOT NULL DEFAULT '',
    ifr_facdat timestamp NOT NULL DEFAULT '1900-01-01', ifr_facope timestamp NOT NULL DEFAULT '1900-01-01',
    ifr_facdex timestamp NOT NULL DEFAULT '1900-01-01', ifr_period smallint NOT NULL DEFAULT 0, ifr_ejerci integer NOT NULL DEFAULT 0,
    ifr_eminif varchar(20) NOT NULL DEFAULT '', ifr_eminom varchar(120) NOT NULL DEFAULT '', ifr_ge1_em integer NOT NULL DEFAULT 0,
    ifr_std_em smallint NOT NULL DEFAULT 0, ifr_recnif varchar(20) NOT NULL DEFAULT '', ifr_recnom varchar(120) NOT NULL DEFAULT '',
    ifr_ge1_re integer NOT NULL DEFAULT 0, ifr_std_re smallint NOT NULL DEFAULT 0,
    ifr_stp_1 smallint NOT NULL DEFAULT 0, ifr_stp_2 smallint NOT NULL DEFAULT 0, ifr_stp_3 smallint NOT NULL DEFAULT 0,
    ifr_faccon varchar(500) NOT NULL DEFAULT '', ifr_factot numeric(14,2) NOT NULL DEFAULT 0, ifr_faccuo numeric(14,2) NOT NULL DEFAULT 0,
    ifr_sucnif varchar(20) NOT NULL DEFAULT '', ifr_sucnam varchar(60) NOT NULL DEFAULT '', ifr_refext varchar(60) NOT NULL DEFAULT '',
    ifr_art723 smallint NOT NULL DEFAULT 0, ifr_ggered smallint NOT NULL DEFAULT 0,
    ifr_pencom smallint NOT NULL DEFAULT 0, ifr_errfor smallint NOT NULL DEFAULT 0,
    ifr_syu_cr integer NOT NULL DEFAULT 1, ifr_dat_cr timestamp NOT NULL DEFAULT localtimestamp,
    ifr_syu_mo integer NOT NULL DEFAULT 1, ifr_dat_mo timestamp NOT NULL DEFAULT localtimestamp);

CREATE TABLE Inv_RecibidaIva (
    irv_id integer PRIMARY KEY, irv_ifr_id integer NOT NULL DEFAULT 0, irv_stt_id smallint NOT NULL DEFAULT 0,
    irv_stq_id smallint NOT NULL DEFAULT 0, irv_invsuj smallint NOT NULL DEFAULT 0, irv_base numeric(14,2) NOT NULL DEFAULT 0,
    irv_cuota numeric(14,2) NOT NULL DEFAULT 0, irv_reccuo numeric(14,2) NOT NULL DEFAULT 0, irv_impgyp numeric(14,2) NOT NULL DEFAULT 0,
    irv_ivagyp numeric(14,2) NOT NULL DEFAULT 0,
    irv_syu_cr integer NOT NULL DEFAULT 1, irv_dat_cr timestamp NOT NULL DEFAULT localtimestamp,
    irv_syu_mo integer NOT NULL DEFAULT 1, irv_dat_mo timestamp NOT NULL DEFAULT localtimestamp);
CREATE TABLE Inv_RecibidaRec (
    irr_id integer PRIMARY KEY, irr_ifr_id integer NOT NULL DEFAULT 0, irr_str_id smallint NOT NULL DEFAULT 0,
    irr_recbas numeric(14,2) NOT NULL DEFAULT 0, irr_reccuo numeric(14,2) NOT NULL DEFAULT 0, irr_recacu numeric(14,2) NOT NULL DEFAULT 0);
CREATE TABLE Inv_RecibidaRecNum (
    irn_id integer PRIMARY KEY, irn_ifr_id integer NOT NULL DEFAULT 0, irn_recnum varchar(60) NOT NULL DEFAULT '',
    irn_recdat timestamp NOT NULL DEFAULT '1900-01-01');
CREATE TABLE Inv_RecibidaDua (
    iru_id integer PRIMARY KEY, iru_ifr_id integer NOT NULL DEFAULT 0, iru_number varchar(60) NOT NULL DEFAULT '',
    iru_date timestamp NOT NULL DEFAULT '1900-01-01');
CREATE TABLE Inv_RecibidaAgr (
    irg_id integer PRIMARY KEY, irg_ifr_id integer NOT NULL DEFAULT 0, irg_recnum varchar(60) NOT NULL DEFAULT '',
    irg_recdat timestamp NOT NULL DEFAULT '1900-01-01');

-- Cobros, pagos y demás libros ---------------------------------------------------------------
CREATE TABLE Inv_CobroEmitida (
    ice_id integer PRIMARY KEY, ice_ife_id integer NOT NULL DEFAULT 0, ice_eminum varchar(60) NOT NULL DEFAULT '',
    ice_datope timestamp NOT NULL DEFAULT '1900-01-01', ice_total numeric(14,2) NOT NULL DEFAULT 0, ice_stm_id smallint NOT NULL DEFAULT 0,
    ice_accoun varchar(60) NOT NULL DEFAULT '', ice_pencom smallint NOT NULL DEFAULT 0, ice_errfor smallint NOT NULL DEFAULT 0,
    ice_syu_cr integer NOT NULL DEFAULT 1, ice_dat_cr timestamp NOT NULL DEFAULT localtimestamp,
    ice_syu_mo integer NOT NULL DEFAULT 1, ice_dat_mo timestamp NOT NULL DEFAULT localtimestamp);
CREATE TABLE Inv_PagoRecibida (
    icr_id integer PRIMARY KEY, icr_ifr_id integer NOT NULL DEFAULT 0, icr_eminum varchar(60) NOT NULL DEFAULT '',
    icr_datope timestamp NOT NULL DEFAULT '1900-01-01', icr_total numeric(14,2) NOT NULL DEFAULT 0, icr_stm_id smallint NOT NULL DEFAULT 0,
    icr_accoun varchar(60) NOT NULL DEFAULT '', icr_pencom smallint NOT NULL DEFAULT 0, icr_errfor smallint NOT NULL DEFAULT 0,
    icr_syu_cr integer NOT NULL DEFAULT 1, icr_dat_cr timestamp NOT NULL DEFAULT localtimestamp,
    icr_syu_mo integer NOT NULL DEFAULT 1, icr_dat_mo timestamp NOT NULL DEFAULT localtimestamp);
CREATE TABLE Inv_CobroMetalico (
    icm_id integer PRIMARY KEY, icm_acy_id integer NOT NULL DEFAULT 0, icm_year integer NOT NULL DEFAULT 0,
    icm_eminif varchar(20) NOT NULL DEFAULT '', icm_eminum varchar(60) NOT NULL DEFAULT '', icm_ge1_em integer NOT NULL DEFAULT 0,
    icm_std_em smallint NOT NULL DEFAULT 0, icm_recnif varchar(20) NOT NULL DEFAULT '', icm_recnom varchar(120) NOT NULL DEFAULT '',
    icm_ge1_re integer NOT NULL DEFAULT 0, icm_std_re smallint NOT NULL DEFAULT 0, icm_nifrep varchar(20) NOT NULL DEFAULT '',
    icm_factot numeric(14,2) NOT NULL DEFAULT 0, icm_sucnif varchar(20) NOT NULL DEFAULT '', icm_sucnam varchar(60) NOT NULL DEFAULT '',
    icm_pencom smallint NOT NULL DEFAULT 0, icm_errfor smallint NOT NULL DEFAULT 0,
    icm_syu_cr integer NOT NULL DEFAULT 1, icm_dat_cr timestamp NOT NULL DEFAULT localtimestamp,
    icm_syu_mo integer NOT NULL DEFAULT 1, icm_dat_mo timestamp NOT NULL DEFAULT localtimestamp);
CREATE TABLE Inv_OpSeguro (
    ios_id integer PRIMARY KEY, ios_acy_id integer NOT NULL DEFAULT 0, ios_year integer NOT NULL DEFAULT 0,
    ios_stu_id smallint NOT NULL DEFAULT 0, ios_eminif varchar(20) NOT NULL DEFAULT '', ios_eminum varchar(60) NOT NULL DEFAULT '',
    ios_ge1_em integer NOT NULL DEFAULT 0, ios_std_em smallint NOT NULL DEFAULT 0, ios_recnif varchar(20) NOT NULL DEFAULT '',
    ios_recnom varchar(120) NOT NULL DEFAULT '', ios_ge1_re integer NOT NULL DEFAULT 0, ios_std_re smallint NOT NULL DEFAULT 0,
    ios_nifrep varchar(20) NOT NULL DEFAULT '', ios_factot numeric(14,2) NOT NULL DEFAULT 0,
    ios_sucnif varchar(20) NOT NULL DEFAULT '', ios_sucnam varchar(60) NOT NULL DEFAULT '',
    ios_pencom smallint NOT NULL DEFAULT 0, ios_errfor smallint NOT NULL DEFAULT 0,
    ios_syu_cr integer NOT NULL DEFAULT 1, ios_dat_cr timestamp NOT NULL DEFAULT localtimestamp,
    ios_syu_mo integer NOT NULL DEFAULT 1, ios_dat_mo timestamp NOT NULL DEFAULT localtimestamp);
CREATE TABLE Inv_AgenciaViajes (
    iav_id integer PRIMARY KEY, iav_acy_id integer NOT NULL DEFAULT 0, iav_year integer NOT NULL DEFAULT 0,
    iav_eminif varchar(20) NOT NULL DEFAULT '', iav_eminum varchar(60) NOT NULL DEFAULT '', iav_ge1_em integer NOT NULL DEFAULT 0,
    iav_std_em smallint NOT NULL DEFAULT 0, iav_recnif varchar(20) NOT NULL DEFAULT '', iav_recnom varchar(120) NOT NULL DEFAULT '',
    iav_ge1_re integer NOT NULL DEFAULT 0, iav_std_re smallint NOT NULL DEFAULT 0, iav_nifrep varchar(20) NOT NULL DEFAULT '',
    iav_factot numeric(14,2) NOT NULL DEFAULT 0, iav_sucnif varchar(20) NOT NULL DEFAULT '', iav_sucnam varchar(60) NOT NULL DEFAULT '',
    iav_pencom smallint NOT NULL DEFAULT 0, iav_errfor smallint NOT NULL DEFAULT 0,
    iav_syu_cr integer NOT NULL DEFAULT 1, iav_dat_cr timestamp NOT NULL DEFAULT localtimestamp,
    iav_syu_mo integer NOT NULL DEFAULT 1, iav_dat_mo timestamp NOT NULL DEFAULT localtimestamp);
CREATE TABLE Inv_BienInversion (
    ibi_id integer PRIMARY KEY, ibi_acy_id integer NOT NULL DEFAULT 0, ibi_ifx_id integer NOT NULL DEFAULT 0,
    ibi_eminif varchar(20) NOT NULL DEFAULT '', ibi_eminom varchar(120) NOT NULL DEFAULT '', ibi_eminum varchar(60) NOT NULL DEFAULT '',
    ibi_ge1_em integer NOT NULL DEFAULT 0, ibi_std_em smallint NOT NULL DEFAULT 0, ibi_facdat timestamp NOT NULL DEFAULT '1900-01-01',
    ibi_conbie varchar(60) NOT NULL DEFAULT '', ibi_conent varchar(60) NOT NULL DEFAULT '', ibi_datini timestamp NOT NULL DEFAULT '1900-01-01',
    ibi_impanu numeric(14,2) NOT NULL DEFAULT 0, ibi_imppro numeric(14,2) NOT NULL DEFAULT 0, ibi_impefe numeric(14,2) NOT NULL DEFAULT 0,
    ibi_clirep varchar(20) NOT NULL DEFAULT '', ibi_refext varchar(60) NOT NULL DEFAULT '', ibi_regfac varchar(60) NOT NULL DEFAULT '',
    ibi_sucnif varchar(20) NOT NULL DEFAULT '', ibi_sucnam varchar(60) NOT NULL DEFAULT '',
    ibi_pencom smallint NOT NULL DEFAULT 0, ibi_errfor smallint NOT NULL DEFAULT 0,
    ibi_syu_cr integer NOT NULL DEFAULT 1, ibi_dat_cr timestamp NOT NULL DEFAULT localtimestamp,
    ibi_syu_mo integer NOT NULL DEFAULT 1, ibi_dat_mo timestamp NOT NULL DEFAULT localtimestamp);
CREATE TABLE Inv_OpIntracom (
    iop_id integer PRIMARY KEY, iop_acy_id integer NOT NULL DEFAULT 0, iop_ife_id integer NOT NULL DEFAULT 0,
    iop_ifx_id integer NOT NULL DEFAULT 0, iop_stz_id smallint NOT NULL DEFAULT 0, iop_stl_id smallint NOT NULL DEFAULT 0,
    iop_eminif varchar(20) NOT NULL DEFAULT '', iop_eminom varchar(120) NOT NULL DEFAULT '', iop_eminum varchar(60) NOT NULL DEFAULT '',
    iop_ge1_em integer NOT NULL DEFAULT 0, iop_std_em smallint NOT NULL DEFAULT 0, iop_recnif varchar(20) NOT NULL DEFAULT '',
    iop_recnom varchar(120) NOT NULL DEFAULT '', iop_ge1_re integer NOT NULL DEFAULT 0, iop_std_re smallint NOT NULL DEFAULT 0,
    iop_ge1_id integer NOT NULL DEFAULT 0, iop_facdat timestamp NOT NULL DEFAULT '1900-01-01', iop_descri varchar(250) NOT NULL DEFAULT '',
    iop_addres varchar(150) NOT NULL DEFAULT '', iop_docs varchar(150) NOT NULL DEFAULT '', iop_plazo varchar(60) NOT NULL DEFAULT '',
    iop_clirep varchar(20) NOT NULL DEFAULT '', iop_refext varchar(60) NOT NULL DEFAULT '', iop_regfac varchar(60) NOT NULL DEFAULT '',
    iop_ggered smallint NOT NULL DEFAULT 0, iop_sucnif varchar(20) NOT NULL DEFAULT '', iop_sucnam varchar(60) NOT NULL DEFAULT '',
    iop_pencom smallint NOT NULL DEFAULT 0, iop_errfor smallint NOT NULL DEFAULT 0,
    iop_syu_cr integer NOT NULL DEFAULT 1, iop_dat_cr timestamp NOT NULL DEFAULT localtimestamp,
    iop_syu_mo integer NOT NULL DEFAULT 1, iop_dat_mo timestamp NOT NULL DEFAULT localtimestamp);
CREATE TABLE Inv_Inmueble (
    imb_id integer PRIMARY KEY, imb_acy_id integer NOT NULL DEFAULT 0, imb_pencom smallint NOT NULL DEFAULT 0,
    imb_errfor smallint NOT NULL DEFAULT 0, imb_inmref varchar(25) NOT NULL DEFAULT '');

-- Comunicaciones e importaciones ----------------------------------------------------------------
CREATE TABLE Inv_Comm (
    ifm_id integer PRIMARY KEY, ifm_ifx_id integer NOT NULL DEFAULT 0, ifm_scm_id integer NOT NULL DEFAULT 0,
    ifm_001001 smallint NOT NULL DEFAULT 0, ifm_01001r smallint NOT NULL DEFAULT 0, ifm_respon text NOT NULL DEFAULT '',
    ifm_syu_cr integer NOT NULL DEFAULT 1, ifm_dat_cr timestamp NOT NULL DEFAULT localtimestamp,
    ifm_syu_mo integer NOT NULL DEFAULT 1, ifm_dat_mo timestamp NOT NULL DEFAULT localtimestamp);
CREATE INDEX inv_comm_ifx ON Inv_Comm (ifm_ifx_id, ifm_dat_cr);
CREATE TABLE Inx_Proc (
    ixp_id integer PRIMARY KEY, ixp_acy_id integer NOT NULL DEFAULT 0, ixp_003001 smallint NOT NULL DEFAULT 0,
    ixp_syu_cr integer NOT NULL DEFAULT 1, ixp_dat_cr timestamp NOT NULL DEFAULT localtimestamp,
    ixp_syu_mo integer NOT NULL DEFAULT 1, ixp_dat_mo timestamp NOT NULL DEFAULT localtimestamp);
CREATE TABLE Inx_X (
    ixx_id integer PRIMARY KEY, ixx_ixp_id integer NOT NULL DEFAULT 0, ixx_ifx_id integer NOT NULL DEFAULT 0,
    ixx_001001 smallint NOT NULL DEFAULT 0);

-- Informes -----------------------------------------------------------------------------------
CREATE TABLE DW_OptGroup (dwg_id integer PRIMARY KEY, dwg_name varchar(60) NOT NULL DEFAULT '', dwg_order integer NOT NULL DEFAULT 0);
INSERT INTO DW_OptGroup VALUES (1, 'Facturas emitidas', 1), (2, 'Facturas recibidas', 2), (3, 'Estado de las comunicaciones', 3);
-- dwo_id es el cubo de DW_SQL.CubeGetSQL; dwo_root la fecha por la que se filtra.
CREATE TABLE DW_Options (
    dwo_id integer PRIMARY KEY, dwo_dwg_id integer NOT NULL DEFAULT 0, dwo_name varchar(100) NOT NULL DEFAULT '',
    dwo_root varchar(60) NOT NULL DEFAULT '', dwo_yea smallint NOT NULL DEFAULT 0, dwo_dat smallint NOT NULL DEFAULT 1,
    dwo_cli smallint NOT NULL DEFAULT 0, dwo_pvd smallint NOT NULL DEFAULT 0, dwo_com smallint NOT NULL DEFAULT 0,
    dwo_mon smallint NOT NULL DEFAULT 0);
INSERT INTO DW_Options (dwo_id, dwo_dwg_id, dwo_name, dwo_root, dwo_yea, dwo_mon) VALUES
    (1, 1, 'Facturas emitidas por cliente', 'ife_facope', 1, 1), (2, 1, 'Facturas emitidas por tipo de IVA', 'ife_facope', 1, 1),
    (3, 2, 'Facturas recibidas por proveedor', 'ifr_facdat', 1, 1), (4, 2, 'Facturas recibidas por tipo de IVA', 'ifr_facdat', 1, 1),
    (100, 3, 'Facturas emitidas por estado de la comunicación', 'ife_facope', 1, 1),
    (101, 3, 'Facturas recibidas por estado de la comunicación', 'ifr_facdat', 1, 1);
CREATE TABLE DW_CubeCfg (
    dwc_id integer PRIMARY KEY, dwc_dwo_id integer NOT NULL DEFAULT 0, dwc_syu_id integer NOT NULL DEFAULT 0,
    dwc_orig smallint NOT NULL DEFAULT 0, dwc_gen smallint NOT NULL DEFAULT 0, dwc_name varchar(100) NOT NULL DEFAULT '',
    dwc_title1 varchar(150) NOT NULL DEFAULT '', dwc_title2 varchar(150) NOT NULL DEFAULT '', dwc_filter text NOT NULL DEFAULT '',
    dwc_sql text NOT NULL DEFAULT '', dwc_data text NOT NULL DEFAULT '');

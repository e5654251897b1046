-- Velvovex: the ERP that the importer reads over ODBC (CyriNexClass Velvovex.*.vb and Interfaces.VelvovexPagosAeatFile.vb), as a
-- PostgreSQL database of its own. Only the tables and columns those queries use, and a few rows of
-- each kind for company B00000000 (Acc_Company acy_id 1 of CyriNex). scripts/erp.sh loads it and
-- sets the database's search_path to dbo, the schema the queries name.
-- Types: SQL Server int = integer, tinyint = smallint, bit = smallint (boolean where the importer
-- reads it with GetBoolean), money = numeric, datetime = timestamp.

CREATE SCHEMA dbo;
SET search_path = dbo;

-- The SQL Server function the queries call.
CREATE FUNCTION isnull(anycompatible, anycompatible) RETURNS anycompatible
    LANGUAGE sql IMMUTABLE AS 'SELECT coalesce($1, $2)';

CREATE TABLE Cia (cia_id integer PRIMARY KEY, cia_nif varchar(20) NOT NULL, cia_numfac smallint NOT NULL DEFAULT 0,
    cia_303tip smallint NOT NULL DEFAULT 1);
CREATE TABLE tab_2 (tb2_tb1_id integer NOT NULL, tb2_codigo integer NOT NULL, tb2_texto varchar(20) NOT NULL DEFAULT '');
CREATE TABLE Pais (pai_id integer PRIMARY KEY, pai_ccod varchar(2) NOT NULL, pai_tipo smallint NOT NULL DEFAULT 1);
CREATE TABLE Cliente (cli_id integer PRIMARY KEY, cli_nombre varchar(60) NOT NULL, cli_nif varchar(20) NOT NULL,
    cli_pai_id integer NOT NULL);
CREATE TABLE Cliente2 (cli_id integer PRIMARY KEY, cli_noroi smallint NOT NULL DEFAULT 0);
CREATE TABLE Proveed (pvd_id integer PRIMARY KEY, pvd_nombre varchar(60) NOT NULL, pvd_nif varchar(20) NOT NULL,
    pvd_pai_id integer NOT NULL);
CREATE TABLE Cuenban (cba_id integer PRIMARY KEY, cba_iban varchar(34) NOT NULL);

-- Facturas emitidas.
CREATE TABLE Fact1 (
    f1f_id integer PRIMARY KEY, f1f_cia_id integer NOT NULL, f1f_cli_id integer NOT NULL, f1f_q_seri integer NOT NULL,
    f1f_numero varchar(20) NOT NULL, f1f_fecha timestamp NOT NULL, f1f_dcrea timestamp NOT NULL,
    f1f_base numeric(14,2) NOT NULL DEFAULT 0, f1f_iva numeric(14,2) NOT NULL DEFAULT 0, f1f_total numeric(14,2) NOT NULL DEFAULT 0,
    f1f_anulad smallint NOT NULL DEFAULT 0, f1f_f1f_re integer NOT NULL DEFAULT 0, f1f_rectif smallint NOT NULL DEFAULT 0,
    f1f_003026 smallint NOT NULL DEFAULT 0, f1f_billin varchar(30) NOT NULL DEFAULT '', f1f_reclam smallint NOT NULL DEFAULT 0,
    f1f_nbien smallint NOT NULL DEFAULT 0);
CREATE TABLE Fac_Conc (fco_id integer PRIMARY KEY, fco_catego smallint NOT NULL DEFAULT 1);
CREATE TABLE Faclin1 (
    f1l_id integer PRIMARY KEY, f1l_f1f_id integer NOT NULL, f1l_fco_id integer NOT NULL, f1l_qiv_id integer NOT NULL,
    f1l_003004 smallint NOT NULL DEFAULT 1, f1l_003025 smallint NOT NULL DEFAULT 0, f1l_003022 smallint NOT NULL DEFAULT 0,
    f1l_igic smallint NOT NULL DEFAULT 0, f1l_base numeric(14,2) NOT NULL DEFAULT 0, f1l_excsii smallint NOT NULL DEFAULT 0);
CREATE TABLE Q_340_Prop (
    q34_x_id integer NOT NULL, q34_001014 smallint NOT NULL, q34_003023 smallint, q34_003024 smallint,
    q34_nvalsii smallint, q34_cvalsii varchar(25));

-- Facturas recibidas.
CREATE TABLE Fact2 (
    f2f_id integer PRIMARY KEY, f2f_cia_id integer NOT NULL, f2f_pvd_id integer NOT NULL, f2f_numero varchar(20) NOT NULL,
    f2f_fcfact timestamp NOT NULL, f2f_fecha timestamp NOT NULL, f2f_dcrea timestamp NOT NULL, f2f_fcrec timestamp NOT NULL,
    f2f_total numeric(14,2) NOT NULL DEFAULT 0, f2f_anulad smallint NOT NULL DEFAULT 0, f2f_f2f_re integer NOT NULL DEFAULT 0,
    f2f_ccaja smallint NOT NULL DEFAULT 0, f2f_003027 smallint NOT NULL DEFAULT 0, f2f_autofa smallint NOT NULL DEFAULT 0);
CREATE TABLE Faclin2 (
    f2l_id integer PRIMARY KEY, f2l_f2f_id integer NOT NULL, f2l_qiv_id integer NOT NULL, f2l_qiv_au integer NOT NULL DEFAULT 0,
    f2l_autoex boolean NOT NULL DEFAULT false, f2l_base numeric(14,2) NOT NULL DEFAULT 0, f2l_iva numeric(14,2) NOT NULL DEFAULT 0,
    f2l_excsii smallint NOT NULL DEFAULT 0);

-- Cobros de emitidas y pagos de recibidas.
CREATE TABLE q_cobro (qcb_id integer PRIMARY KEY, qcb_fecha timestamp NOT NULL);
CREATE TABLE Q_CobFac (qcf_id integer PRIMARY KEY, qcf_f1f_id integer NOT NULL, qcf_qcb_id integer NOT NULL,
    qcf_imp numeric(14,2) NOT NULL);
CREATE TABLE Paglin (pg2_id integer PRIMARY KEY, pg2_numero varchar(20) NOT NULL, pg2_fecha timestamp NOT NULL,
    pg2_q_fpag smallint NOT NULL DEFAULT 0, pg2_cba_id integer NOT NULL DEFAULT 0);
CREATE TABLE Pagfac (pgf_id integer PRIMARY KEY, pgf_x_id integer NOT NULL, pgf_pg2_id integer NOT NULL,
    pgf_imp numeric(14,2) NOT NULL);

-- Tipos de IVA e IGIC, configuración.
CREATE TABLE Q_Iva_Paises (qiv_id integer PRIMARY KEY, qiv_tipo numeric(5,2) NOT NULL);
CREATE TABLE Q_Igic (qig_id integer PRIMARY KEY, qig_tipo numeric(5,2) NOT NULL);
CREATE TABLE A_Orden2 (or2_id integer PRIMARY KEY, or2_frcrea boolean NOT NULL DEFAULT false);

-- Envíos pendientes al SII: cabecera (eds_siipen 1 = pendiente) y líneas (ds2_tipo 1 emitida,
-- 2 recibida, 3 cobro, 4 pago; ds2_x_id = id del documento).
CREATE TABLE EDI_ENVI_ALVIRIO (eds_id integer PRIMARY KEY, eds_tipo smallint NOT NULL DEFAULT 0,
    eds_siipen smallint NOT NULL DEFAULT 1);
CREATE TABLE EDI_ENVI_LIN_ALVIRIO (ds2_eds_id integer NOT NULL, ds2_tipo smallint NOT NULL, ds2_x_id integer NOT NULL);

-- Datos ------------------------------------------------------------------------------------------
INSERT INTO Cia VALUES (1, 'B00000000', 0, 1);
INSERT INTO tab_2 VALUES (3020, 1, 'A');
INSERT INTO Pais VALUES (1, 'ES', 1), (2, 'FR', 2);
INSERT INTO Cliente VALUES (1, 'Cliente Uno, S.A.', 'A11111111', 1), (2, 'Client Deux SARL', '12345678901', 2);
INSERT INTO Cliente2 VALUES (1, 0), (2, 0);
INSERT INTO Proveed VALUES (1, 'Proveedor Uno, S.L.', 'B22222222', 1);
INSERT INTO Cuenban VALUES (1, 'ES9121000418450200051332');
INSERT INTO Q_Iva_Paises VALUES (1, 0), (2, 4), (3, 10), (4, 21);
INSERT INTO Q_Igic VALUES (51, 7);
INSERT INTO A_Orden2 VALUES (1, false);
INSERT INTO Fac_Conc VALUES (1, 1);

INSERT INTO Fact1 (f1f_id, f1f_cia_id, f1f_cli_id, f1f_q_seri, f1f_numero, f1f_fecha, f1f_dcrea, f1f_base, f1f_iva, f1f_total)
VALUES (101, 1, 1, 1, '0001', '2026-01-15', '2026-01-15', 100, 21, 121),
       (102, 1, 2, 1, '0002', '2026-02-10', '2026-02-10', 200, 0, 200);
INSERT INTO Faclin1 (f1l_id, f1l_f1f_id, f1l_fco_id, f1l_qiv_id, f1l_003004, f1l_003022, f1l_base)
VALUES (1001, 101, 1, 4, 1, 1, 100), (1002, 102, 1, 1, 2, 5, 200);

INSERT INTO Fact2 (f2f_id, f2f_cia_id, f2f_pvd_id, f2f_numero, f2f_fcfact, f2f_fecha, f2f_dcrea, f2f_fcrec, f2f_total, f2f_ccaja)
VALUES (201, 1, 1, 'F-77', '2026-01-20', '2026-01-22', '2026-01-22', '2026-01-22', 60.50, 1);
INSERT INTO Faclin2 (f2l_id, f2l_f2f_id, f2l_qiv_id, f2l_qiv_au, f2l_base, f2l_iva) VALUES (2001, 201, 4, 4, 50, 10.50);

INSERT INTO q_cobro VALUES (301, '2026-01-30');
INSERT INTO Q_CobFac VALUES (3001, 101, 301, 121);
INSERT INTO Paglin VALUES (401, 'P-1', '2026-02-05', 2, 1);
INSERT INTO Pagfac VALUES (4001, 201, 401, 60.50);

INSERT INTO EDI_ENVI_ALVIRIO VALUES (1, 0, 1);
INSERT INTO EDI_ENVI_LIN_ALVIRIO VALUES (1, 1, 101), (1, 1, 102), (1, 2, 201), (1, 3, 3001), (1, 4, 4001);

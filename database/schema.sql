-- Tables, procedures and functions the add-on and its reports use, in their plainest working form.
-- T-SQL; batches are separated by GO. Databases: PRIXUS (sessions log), the company database
-- Prixus_76543210 (the demo company, RUT 76543210) and Contabilidad (the customer import).
-- sysfiles, read in Master by the connection check, is the server's own system view.

CREATE DATABASE PRIXUS
GO
USE PRIXUS
GO
-- One row per session of a program (Insertar_Log).
CREATE TABLE [dbo].[Log] (
    id_log int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    empresa varchar(20) NULL,
    sistema varchar(50) NULL,
    hostname varchar(100) NULL,
    hostprocess int NULL,
    login_id varchar(50) NULL
)
GO

CREATE DATABASE Prixus_76543210
GO
USE Prixus_76543210
GO

-- The company (sp_Registro_Sel).
CREATE TABLE Registro (
    rutemp int NOT NULL PRIMARY KEY,
    digemp char(1) NULL,
    empresa varchar(100) NULL,
    nombre_fantasia varchar(100) NULL,
    diremp varchar(100) NULL,
    idcomuna int NULL,
    regemp int NULL,
    ciudad varchar(50) NULL,
    fonemp1 varchar(20) NULL,
    faxemp1 varchar(20) NULL,
    emaemp varchar(100) NULL,
    giremp varchar(100) NULL,
    imagen1 varbinary(max) NULL,
    codigo_postal varchar(10) NULL,
    codigo_actividad int NULL,
    nombre_rep varchar(100) NULL,
    rut_rep int NULL,
    dv_rep char(1) NULL,
    giro varchar(100) NULL,
    oficina_sii varchar(50) NULL,
    fecha_resol datetime NULL,
    numero_resol int NULL,
    observaciones varchar(255) NULL,
    rut_firmante varchar(12) NULL,
    fecha_resol_bol datetime NULL,
    numero_resol_bol int NULL
)
GO

CREATE TABLE priregion (
    IdRegion int NOT NULL PRIMARY KEY,
    Descripcion varchar(50) NULL
)
GO

CREATE TABLE pricomuna (
    IdComuna int NOT NULL PRIMARY KEY,
    Descripcion varchar(50) NULL,
    IdRegion int NULL
)
GO

-- Customers and suppliers (tipo 1 customer, 2 supplier, 9 both; status 2 blocked).
CREATE TABLE conCtacte (
    rutcte int NOT NULL PRIMARY KEY,
    digcte char(1) NULL,
    codcte int NOT NULL DEFAULT 0,
    nomcte varchar(100) NULL,
    fantasia varchar(100) NULL,
    tipo int NOT NULL DEFAULT 0,
    status int NOT NULL DEFAULT 0,
    fecsta datetime NULL,
    motivo varchar(255) NULL,
    dircte varchar(100) NULL,
    gircte varchar(100) NULL,
    comcte int NULL,
    ciucte int NULL,
    regcte int NULL,
    ciudad varchar(50) NULL,
    foncte1 varchar(20) NULL,
    foncte2 varchar(20) NULL,
    faxcte1 varchar(20) NULL,
    emacte varchar(100) NULL,
    codpag int NULL,
    plapag int NOT NULL DEFAULT 0,
    coment varchar(255) NULL,
    maxcred bigint NOT NULL DEFAULT 0,
    uticred bigint NOT NULL DEFAULT 0,
    discred decimal(18,2) NULL,
    ingcte datetime NULL,
    codlis int NULL,
    codven int NULL,
    codcen int NULL,
    cobrador int NULL,
    medpag int NULL,
    cuentapago varchar(30) NULL,
    cuentaclientes varchar(30) NULL,
    ctacontable varchar(20) NULL,
    loging varchar(20) NULL,
    fecing datetime NULL,
    logmod varchar(20) NULL,
    fecmod datetime NULL
)
GO

CREATE TABLE ConSucursales (
    rutcte int NOT NULL,
    codsuc int NOT NULL,
    nomsuc varchar(100) NULL,
    dirdes varchar(100) NULL,
    dirsuc varchar(100) NULL,
    comsuc int NULL,
    ciusuc int NULL,
    regsuc int NULL,
    fonsuc varchar(20) NULL,
    faxsuc varchar(20) NULL,
    ciudad varchar(50) NULL,
    loging varchar(20) NULL,
    fecing datetime NULL,
    logmod varchar(20) NULL,
    fecmod datetime NULL,
    PRIMARY KEY (rutcte, codsuc)
)
GO

-- Delivery addresses.
CREATE TABLE condirecciones (
    coddes int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    rutcte int NOT NULL,
    dirdes varchar(100) NULL,
    comdes varchar(50) NULL,
    ciudes varchar(50) NULL,
    regdes varchar(50) NULL
)
GO

CREATE TABLE ConContactos (
    rutcte int NOT NULL,
    codsuc int NOT NULL,
    codcon int NOT NULL,
    nomcon varchar(100) NULL,
    PRIMARY KEY (rutcte, codsuc, codcon)
)
GO

-- Accounting parameters: code lengths of class, subclass and account (the nature is one digit),
-- the working period and month, and the default accounts.
CREATE TABLE conParametros (
    largo_Cla int NULL,
    largo_Sub int NULL,
    largo_Cta int NULL,
    largo_Cla_IFRS int NULL,
    largo_Sub_IFRS int NULL,
    largo_Cta_IFRS int NULL,
    foliacion int NULL,
    fecha datetime NULL,
    fechaFija int NULL,
    periodo int NULL,
    mes int NULL,
    version varchar(20) NULL,
    Afedefcompra varchar(20) NULL,
    exedefcompra varchar(20) NULL,
    ivadefcompra varchar(20) NULL,
    adidefcompra varchar(20) NULL,
    espdefcompra varchar(20) NULL,
    retdefcompra varchar(20) NULL,
    recdefcompra varchar(20) NULL,
    totdefcompra varchar(20) NULL,
    Afedefventa varchar(20) NULL,
    exedefventa varchar(20) NULL,
    ivadefventa varchar(20) NULL,
    adidefventa varchar(20) NULL,
    espdefventa varchar(20) NULL,
    retdefventa varchar(20) NULL,
    recdefventa varchar(20) NULL,
    totdefventa varchar(20) NULL,
    cyvconiva varchar(20) NULL,
    ctacentralizacion varchar(20) NULL,
    cred_proporcional varchar(20) NULL,
    sinderechocreditocheck varchar(20) NULL,
    cyvCentporDocumento varchar(20) NULL,
    honctabruto varchar(20) NULL,
    honctaretencion varchar(20) NULL,
    honctaliquido varchar(20) NULL
)
GO

-- Open months of each year.
CREATE TABLE ConPeriodos (
    año varchar(4) NOT NULL PRIMARY KEY,
    mes01 bit NULL, mes02 bit NULL, mes03 bit NULL, mes04 bit NULL, mes05 bit NULL, mes06 bit NULL,
    mes07 bit NULL, mes08 bit NULL, mes09 bit NULL, mes10 bit NULL, mes11 bit NULL, mes12 bit NULL,
    loging varchar(20) NULL,
    fecing datetime NULL,
    logmod varchar(20) NULL,
    fecmod datetime NULL
)
GO

-- Chart of accounts of each period. A nature, class or subclass is a row whose lower segments are
-- 0 (Imputacion 0); the accounts that take entries have Imputacion <> 0. cuenta is the code
-- without dashes (1-01-02-0003 is 101020003).
CREATE TABLE conPlanCuentas (
    periodo int NOT NULL,
    cuenta varchar(20) NOT NULL,
    descripcion varchar(100) NULL,
    Naturaleza int NULL,
    Clase int NULL,
    Subclase int NULL,
    Imputacion int NULL,
    marcaCtacte int NULL,
    marcaDocumento int NULL,
    marcaItem int NULL,
    marcaMoneda int NULL,
    marcaNegocio int NULL,
    marcaFlujo int NULL,
    tipoAnalisis int NULL,
    Ifrs varchar(20) NULL,
    ClasForm1847 varchar(20) NULL,
    CodForm22 varchar(20) NULL,
    loging varchar(20) NULL,
    fecing datetime NULL,
    logmod varchar(20) NULL,
    fecmod datetime NULL,
    PRIMARY KEY (periodo, cuenta)
)
GO

-- The IFRS chart, the same without marcaFlujo.
CREATE TABLE conPlanIFRS (
    periodo int NOT NULL,
    cuenta varchar(20) NOT NULL,
    descripcion varchar(100) NULL,
    Naturaleza int NULL,
    Clase int NULL,
    Subclase int NULL,
    Imputacion int NULL,
    marcaCtacte int NULL,
    marcaDocumento int NULL,
    marcaItem int NULL,
    marcaMoneda int NULL,
    marcaNegocio int NULL,
    tipoAnalisis int NULL,
    Ifrs varchar(20) NULL,
    ClasForm1847 varchar(20) NULL,
    CodForm22 varchar(20) NULL,
    loging varchar(20) NULL,
    fecing datetime NULL,
    logmod varchar(20) NULL,
    fecmod datetime NULL,
    PRIMARY KEY (periodo, cuenta)
)
GO

-- Business units.
CREATE TABLE conUnidadNegocio (
    uni_negocio int NOT NULL PRIMARY KEY,
    descripcion varchar(50) NULL
)
GO

-- Voucher lines: tipo 1 ingreso, 2 egreso, 3 traspaso; one voucher is (tipo, numero).
CREATE TABLE conComprobantes (
    tipo int NOT NULL,
    numero int NOT NULL,
    linea int NOT NULL,
    fecha datetime NOT NULL,
    cuenta varchar(20) NOT NULL,
    debe decimal(18,2) NOT NULL DEFAULT 0,
    haber decimal(18,2) NOT NULL DEFAULT 0,
    glosa_linea varchar(100) NULL,
    uni_negocio int NULL,
    ctacte int NULL,
    tipo_docto int NULL,
    num_docto int NULL,
    PRIMARY KEY (tipo, numero, linea)
)
GO

-- Payroll: the computed results of each employee (ficha) and month, and the fixed data of each.
CREATE TABLE remResultados (
    periodo int NOT NULL,
    mes int NOT NULL,
    ficha int NOT NULL,
    resultado int NOT NULL,
    valor bigint NULL,
    PRIMARY KEY (periodo, mes, ficha, resultado)
)
GO

CREATE TABLE remDatosFijosFicha (
    PERIODO int NOT NULL,
    Mes int NOT NULL,
    ficha int NOT NULL,
    idconcepto int NOT NULL,
    valor bigint NULL,
    PRIMARY KEY (PERIODO, Mes, ficha, idconcepto)
)
GO

CREATE FUNCTION dbo.remvalorresultado2 (@periodo int, @mes int, @ficha int, @resultado int)
RETURNS bigint
AS
BEGIN
    RETURN (SELECT valor FROM remResultados
            WHERE periodo = @periodo AND mes = @mes AND ficha = @ficha AND resultado = @resultado)
END
GO

-- The chart of accounts of a period as four result sets: natures, classes, subclasses, accounts.
-- With tipo 1 the accounts are filtered by their item and business-unit marks (3 = any).
CREATE PROCEDURE sp_conPlandeCuenta
    @periodo int,
    @tipo int,
    @marcaItem int = 3,
    @marcaNegocio int = 3
AS
BEGIN
    SELECT descripcion, Naturaleza, Clase, Subclase FROM conPlanCuentas
    WHERE periodo = @periodo AND Clase = 0 AND Subclase = 0 AND Imputacion = 0
    ORDER BY Naturaleza

    SELECT descripcion, Naturaleza, Clase, Subclase FROM conPlanCuentas
    WHERE periodo = @periodo AND Clase <> 0 AND Subclase = 0 AND Imputacion = 0
    ORDER BY Naturaleza, Clase

    SELECT Naturaleza, Clase, Subclase, descripcion FROM conPlanCuentas
    WHERE periodo = @periodo AND Subclase <> 0 AND Imputacion = 0
    ORDER BY Naturaleza, Clase, Subclase

    SELECT Naturaleza, Clase, SubClase, Imputacion AS imputacion, descripcion FROM conPlanCuentas
    WHERE periodo = @periodo AND Imputacion <> 0
      AND (@tipo <> 1 OR @marcaItem = 3 OR marcaItem = @marcaItem)
      AND (@tipo <> 1 OR @marcaNegocio = 3 OR marcaNegocio = @marcaNegocio)
    ORDER BY Naturaleza, Clase, SubClase, Imputacion
END
GO

-- The company row, with the name of its comuna.
CREATE PROCEDURE sp_Registro_Sel
    @rut varchar(20)
AS
BEGIN
    SELECT r.idcomuna, r.empresa, r.rutemp, r.digemp, r.diremp, r.regemp, r.ciudad, r.fonemp1, r.faxemp1,
           r.emaemp, r.giremp, c.Descripcion AS Comuna, r.imagen1, r.codigo_postal, r.codigo_actividad,
           r.nombre_rep, r.rut_rep, r.dv_rep, r.giro, r.oficina_sii, r.fecha_resol, r.numero_resol,
           r.observaciones, r.nombre_fantasia, r.rut_firmante, r.fecha_resol_bol, r.numero_resol_bol
    FROM Registro r LEFT JOIN pricomuna c ON c.IdComuna = r.idcomuna
    WHERE r.rutemp = @rut
END
GO

-- Trial balance of the accounts that take entries, months mesi to mesf of periodo: debits,
-- credits, debtor or creditor balance, and that balance as asset/liability (natures 1 and 2) or
-- loss/gain (natures 3 and 4). Business unit -2 means all units.
CREATE PROCEDURE sp_ConBalanceGeneralLannevex
    @mesi int,
    @mesf int,
    @periodo int,
    @soloconsaldo int,
    @soloconmov int,
    @ctaini bigint,
    @ctafin bigint,
    @unineg int
AS
BEGIN
    SELECT t.cuenta, t.descripcion, t.Debitos, t.Creditos,
           CASE WHEN t.Debitos > t.Creditos THEN t.Debitos - t.Creditos ELSE 0 END AS Deudor,
           CASE WHEN t.Creditos > t.Debitos THEN t.Creditos - t.Debitos ELSE 0 END AS Acreedor,
           CASE WHEN t.naturaleza IN (1, 2) AND t.Debitos > t.Creditos THEN t.Debitos - t.Creditos ELSE 0 END AS Activo,
           CASE WHEN t.naturaleza IN (1, 2) AND t.Creditos > t.Debitos THEN t.Creditos - t.Debitos ELSE 0 END AS Pasivo,
           CASE WHEN t.naturaleza IN (3, 4) AND t.Debitos > t.Creditos THEN t.Debitos - t.Creditos ELSE 0 END AS Perdida,
           CASE WHEN t.naturaleza IN (3, 4) AND t.Creditos > t.Debitos THEN t.Creditos - t.Debitos ELSE 0 END AS Ganancia,
           CASE WHEN t.naturaleza IN (1, 2) THEN 1 ELSE 2 END AS TipoNaturaleza,
           t.naturaleza, t.clase, t.subclase, t.imputacion, t.NombreNaturaleza
    FROM (SELECT p.cuenta, p.descripcion, p.Naturaleza AS naturaleza, p.Clase AS clase,
                 p.Subclase AS subclase, p.Imputacion AS imputacion, n.descripcion AS NombreNaturaleza,
                 COALESCE(m.Debitos, 0) AS Debitos, COALESCE(m.Creditos, 0) AS Creditos
          FROM conPlanCuentas p
          LEFT JOIN conPlanCuentas n ON n.periodo = p.periodo AND n.Naturaleza = p.Naturaleza
                                    AND n.Clase = 0 AND n.Subclase = 0 AND n.Imputacion = 0
          LEFT JOIN (SELECT cuenta, SUM(debe) AS Debitos, SUM(haber) AS Creditos
                     FROM conComprobantes
                     WHERE YEAR(fecha) = @periodo AND MONTH(fecha) BETWEEN @mesi AND @mesf
                       AND (@unineg = -2 OR uni_negocio = @unineg)
                     GROUP BY cuenta) m ON m.cuenta = p.cuenta
          WHERE p.periodo = @periodo AND p.Imputacion <> 0
            AND CAST(p.cuenta AS bigint) BETWEEN @ctaini AND @ctafin) t
    WHERE (@soloconmov = 0 OR t.Debitos <> 0 OR t.Creditos <> 0)
      AND (@soloconsaldo = 0 OR t.Debitos <> t.Creditos)
    ORDER BY t.naturaleza, t.cuenta
END
GO

USE Prixus_76543210
GO

-- Documents that name a customer (rutcte), one of its branches (codsuc) and a contact of that
-- branch (codcon): sales documents, quotes and inventory documents. The usage checks count them.
CREATE TABLE venDocumentos (
    tipo int NOT NULL,
    numero int NOT NULL,
    fecha datetime NULL,
    rutcte int NOT NULL,
    codsuc int NULL,
    codcon int NULL,
    PRIMARY KEY (tipo, numero)
)
GO

CREATE TABLE venCotizaciones (
    numero int NOT NULL PRIMARY KEY,
    fecha datetime NULL,
    rutcte int NOT NULL,
    codsuc int NULL,
    codcon int NULL
)
GO

CREATE TABLE invDocumentos (
    tipo int NOT NULL,
    numero int NOT NULL,
    fecha datetime NULL,
    rutcte int NOT NULL,
    codsuc int NULL,
    codcon int NULL,
    PRIMARY KEY (tipo, numero)
)
GO

-- The region of a comuna.
CREATE PROCEDURE sp_SolRegion_Sel_Por_Comuna
    @idcomuna int
AS
BEGIN
    SELECT r.Descripcion AS Region
    FROM pricomuna c INNER JOIN priregion r ON r.IdRegion = c.IdRegion
    WHERE c.IdComuna = @idcomuna
END
GO

-- How many sales documents, quotes and inventory documents name the customer.
CREATE PROCEDURE sp_conCuentaCorriente_Uso
    @rutcte int
AS
BEGIN
    SELECT (SELECT COUNT(*) FROM venDocumentos WHERE rutcte = @rutcte) AS TOTVEN,
           (SELECT COUNT(*) FROM venCotizaciones WHERE rutcte = @rutcte) AS TOTCOT,
           (SELECT COUNT(*) FROM invDocumentos WHERE rutcte = @rutcte) AS TOTINV
END
GO

-- The same for one branch of the customer.
CREATE PROCEDURE sp_conSucursal_uso
    @rutcte int,
    @codsuc int
AS
BEGIN
    SELECT (SELECT COUNT(*) FROM venDocumentos WHERE rutcte = @rutcte AND codsuc = @codsuc) AS TOTVEN,
           (SELECT COUNT(*) FROM venCotizaciones WHERE rutcte = @rutcte AND codsuc = @codsuc) AS TOTCOT,
           (SELECT COUNT(*) FROM invDocumentos WHERE rutcte = @rutcte AND codsuc = @codsuc) AS TOTINV
END
GO

-- The same for one contact of a branch.
CREATE PROCEDURE sp_ConContacto_uso
    @rutcte int,
    @codsuc int,
    @codcon int
AS
BEGIN
    SELECT (SELECT COUNT(*) FROM venDocumentos WHERE rutcte = @rutcte AND codsuc = @codsuc AND codcon = @codcon) AS TOTVEN,
           (SELECT COUNT(*) FROM venCotizaciones WHERE rutcte = @rutcte AND codsuc = @codsuc AND codcon = @codcon) AS TOTCOT,
           (SELECT COUNT(*) FROM invDocumentos WHERE rutcte = @rutcte AND codsuc = @codsuc AND codcon = @codcon) AS TOTINV
END
GO

-- Stand-ins. The procedures below stand for work the database server does on its own machine
-- (files on its disks, its command shell). Here they do none of it: each only returns the rows
-- and columns the add-on reads, as if that work had gone well.

-- Stand-in: exporting the customers (conCtacte) to a file for the unit @unidad. No file is
-- written; the one output line gives the number of rows the table holds.
CREATE PROCEDURE sp_VenExportacion_Clientes_CC
    @hora varchar(20),
    @unidad varchar(100),
    @servidor varchar(100)
AS
BEGIN
    SELECT CAST(COUNT(*) AS varchar(10)) + ' filas copiadas.' AS [output] FROM conCtacte
END
GO

-- Stand-in: exporting the contacts (ConContactos); as sp_VenExportacion_Clientes_CC.
CREATE PROCEDURE sp_VenExportacion_Clientes_CON
    @hora varchar(20),
    @unidad varchar(100),
    @servidor varchar(100)
AS
BEGIN
    SELECT CAST(COUNT(*) AS varchar(10)) + ' filas copiadas.' AS [output] FROM ConContactos
END
GO

-- Stand-in: exporting the delivery addresses (condirecciones); as sp_VenExportacion_Clientes_CC.
CREATE PROCEDURE sp_VenExportacion_Clientes_DES
    @hora varchar(20),
    @unidad varchar(100),
    @servidor varchar(100)
AS
BEGIN
    SELECT CAST(COUNT(*) AS varchar(10)) + ' filas copiadas.' AS [output] FROM condirecciones
END
GO

-- Stand-in: exporting the branches (ConSucursales); as sp_VenExportacion_Clientes_CC.
CREATE PROCEDURE sp_venExportacion_Clientes_SUC
    @hora varchar(20),
    @unidad varchar(100),
    @servidor varchar(100)
AS
BEGIN
    SELECT CAST(COUNT(*) AS varchar(10)) + ' filas copiadas.' AS [output] FROM ConSucursales
END
GO

-- Stand-in: whether the file is in the folder @unidad of the server (estado 'S' or 'N'). It
-- looks at no disk and always answers 'S'.
CREATE PROCEDURE sp_solBusca_Archivo
    @archivo varchar(255),
    @unidad varchar(100)
AS
BEGIN
    SELECT 'S' AS estado
END
GO

-- Stand-in: moving the imported file within the import folder @unidad of the server. Nothing is
-- moved; the output line is the one a move of one file prints.
CREATE PROCEDURE sp_solMover_Archivo
    @archivo varchar(255),
    @unidad varchar(100)
AS
BEGIN
    SELECT '        1 archivo(s) movido(s).' AS [output]
END
GO

-- Stand-in: turning on the server's command shell (resultado 1 on, 0 off). It always answers 1.
CREATE PROCEDURE sp_solActiva_Cmd_Shell
AS
BEGIN
    SELECT 1 AS resultado
END
GO

-- Stand-in: creating the input (1), backup (2) or output (3) folder under @uni_import and
-- @uni_export on the server; an output line existe_input, existe_backup or existe_output says
-- the folder was already there. Nothing is created; the one output line is empty (NULL), as
-- when the folder is made.
CREATE PROCEDURE sp_solCrear_Directorios
    @uni_import varchar(100),
    @uni_export varchar(100),
    @directorio int
AS
BEGIN
    SELECT CAST(NULL AS varchar(255)) AS [output]
END
GO

CREATE DATABASE Contabilidad
GO
USE Contabilidad
GO

-- Stand-in: importing the customers of type @tipo from the file @archivo in the folder @unidad
-- of the server @servidor. The real procedure reads a file on the database server's own disk;
-- this one reads nothing, imports nothing and returns the one output line the add-on shows.
CREATE PROCEDURE sp_Importacion_Clientes
    @archivo varchar(255),
    @tipo int,
    @unidad varchar(100),
    @servidor varchar(100)
AS
BEGIN
    SELECT @archivo + ': 0 filas importadas.' AS [output]
END
GO

USE Prixus_76543210
GO

USE Prixus_76543210
GO

-- The procedures of the Rendición de cuentas report (003), one per page. Amounts are debit minus credit of
-- the vouchers of periodo: "saldo" of the month @mes, "acumulado" from January to @mes.

-- Resumen rendición de cuentas consolidado: the income (tipo 1, nature 3, utilidades) and expense (tipo 2,
-- nature 4, pérdidas) accounts with movements up to the month.
CREATE PROCEDURE sp_lannevex_1
    @mes int,
    @periodo int
AS
BEGIN
    SELECT @mes AS mes, @periodo AS periodo, CASE WHEN p.Naturaleza = 3 THEN 1 ELSE 2 END AS tipo,
           CAST(p.cuenta AS int) AS cuenta, p.descripcion,
           CAST(SUM(CASE WHEN MONTH(c.fecha) = @mes THEN c.debe - c.haber ELSE 0 END) AS int) AS saldo,
           CAST(SUM(c.debe - c.haber) AS bigint) AS acumulado
    FROM conPlanCuentas p
    JOIN conComprobantes c ON c.cuenta = p.cuenta AND YEAR(c.fecha) = @periodo AND MONTH(c.fecha) <= @mes
    WHERE p.periodo = @periodo AND p.Imputacion <> 0 AND p.Naturaleza IN (3, 4)
    GROUP BY p.Naturaleza, p.cuenta, p.descripcion
    ORDER BY tipo, cuenta
END
GO

-- The accounts of two natures with the month's debits, credits and saldo and the acumulado. @soloconmov 1
-- (what the report sends): only accounts with movements up to the month; 0: every account of the chart.
CREATE PROCEDURE sp_lannevex_saldos
    @mes int,
    @periodo int,
    @soloconmov int,
    @naturaleza1 int,
    @naturaleza2 int
AS
BEGIN
    SELECT p.Naturaleza AS naturaleza, p.cuenta, p.descripcion,
           COALESCE(SUM(CASE WHEN MONTH(c.fecha) = @mes THEN c.debe ELSE 0 END), 0) AS debe,
           COALESCE(SUM(CASE WHEN MONTH(c.fecha) = @mes THEN c.haber ELSE 0 END), 0) AS haber,
           COALESCE(SUM(CASE WHEN MONTH(c.fecha) = @mes THEN c.debe - c.haber ELSE 0 END), 0) AS saldo,
           COALESCE(SUM(c.debe - c.haber), 0) AS acumulado
    FROM conPlanCuentas p
    LEFT JOIN conComprobantes c ON c.cuenta = p.cuenta AND YEAR(c.fecha) = @periodo AND MONTH(c.fecha) <= @mes
    WHERE p.periodo = @periodo AND p.Imputacion <> 0 AND p.Naturaleza IN (@naturaleza1, @naturaleza2)
    GROUP BY p.Naturaleza, p.cuenta, p.descripcion
    HAVING @soloconmov = 0 OR COUNT(c.cuenta) > 0
    ORDER BY p.Naturaleza, p.cuenta
END
GO

-- sp_lannevex_saldos for each business unit.
CREATE PROCEDURE sp_lannevex_saldos_unidad
    @mes int,
    @periodo int,
    @soloconmov int,
    @naturaleza1 int,
    @naturaleza2 int
AS
BEGIN
    SELECT p.Naturaleza AS naturaleza, p.cuenta, p.descripcion,
           COALESCE(SUM(CASE WHEN MONTH(c.fecha) = @mes THEN c.debe ELSE 0 END), 0) AS debe,
           COALESCE(SUM(CASE WHEN MONTH(c.fecha) = @mes THEN c.haber ELSE 0 END), 0) AS haber,
           COALESCE(SUM(CASE WHEN MONTH(c.fecha) = @mes THEN c.debe - c.haber ELSE 0 END), 0) AS saldo,
           u.uni_negocio, u.descripcion AS desc_unineg,
           COALESCE(SUM(c.debe - c.haber), 0) AS ACUMULADO
    FROM conUnidadNegocio u
    CROSS JOIN conPlanCuentas p
    LEFT JOIN conComprobantes c ON c.cuenta = p.cuenta AND c.uni_negocio = u.uni_negocio
                               AND YEAR(c.fecha) = @periodo AND MONTH(c.fecha) <= @mes
    WHERE p.periodo = @periodo AND p.Imputacion <> 0 AND p.Naturaleza IN (@naturaleza1, @naturaleza2)
    GROUP BY u.uni_negocio, u.descripcion, p.Naturaleza, p.cuenta, p.descripcion
    HAVING @soloconmov = 0 OR COUNT(c.cuenta) > 0
    ORDER BY u.uni_negocio, p.Naturaleza, p.cuenta
END
GO

-- Balance consolidado del mes: the asset and liability accounts (natures 1 and 2).
CREATE PROCEDURE sp_lannevex_2
    @mes int,
    @periodo int,
    @soloconmov int
AS
    EXEC sp_lannevex_saldos @mes, @periodo, @soloconmov, 1, 2
GO

-- Balance por unidad de gestión del mes.
CREATE PROCEDURE sp_lannevex_3
    @mes int,
    @periodo int,
    @soloconmov int
AS
    EXEC sp_lannevex_saldos_unidad @mes, @periodo, @soloconmov, 1, 2
GO

-- Estado de resultado consolidado del mes: the result accounts (natures 3 and 4).
CREATE PROCEDURE sp_lannevex_4
    @mes int,
    @periodo int,
    @soloconmov int
AS
    EXEC sp_lannevex_saldos @mes, @periodo, @soloconmov, 3, 4
GO

-- Estado de resultado por unidad de gestión del mes.
CREATE PROCEDURE sp_lannevex_5
    @mes int,
    @periodo int,
    @soloconmov int
AS
    EXEC sp_lannevex_saldos_unidad @mes, @periodo, @soloconmov, 3, 4
GO

-- The listings of the month's vouchers of one tipo by business unit: for income vouchers (tipo 1) their
-- credit lines (where each income comes from), for expense (2) and transfer (3) vouchers their debit lines
-- (what each was for); monto is that amount.
CREATE PROCEDURE sp_lannevex_listado
    @mes int,
    @periodo int,
    @tipo int
AS
BEGIN
    SELECT c.uni_negocio, u.descripcion, c.tipo, c.fecha, c.numero, c.glosa_linea, c.cuenta,
           CASE WHEN @tipo = 1 THEN c.haber ELSE c.debe END AS monto
    FROM conComprobantes c
    LEFT JOIN conUnidadNegocio u ON u.uni_negocio = c.uni_negocio
    WHERE c.tipo = @tipo AND (CASE WHEN @tipo = 1 THEN c.haber ELSE c.debe END) <> 0
      AND YEAR(c.fecha) = @periodo AND MONTH(c.fecha) = @mes
    ORDER BY c.uni_negocio, c.fecha, c.numero, c.linea
END
GO

-- Listado de ingresos del mes por unidad de gestión.
CREATE PROCEDURE sp_lannevex_6
    @mes int,
    @periodo int
AS
    EXEC sp_lannevex_listado @mes, @periodo, 1
GO

-- Listado de gastos del mes por unidad de gestión.
CREATE PROCEDURE sp_lannevex_7
    @mes int,
    @periodo int
AS
    EXEC sp_lannevex_listado @mes, @periodo, 2
GO

-- Listado de traspasos del mes por unidad de gestión.
CREATE PROCEDURE sp_lannevex_8
    @mes int,
    @periodo int
AS
    EXEC sp_lannevex_listado @mes, @periodo, 3
GO

-- Centralización de remuneraciones: the lines of the month's vouchers that move the account @cuenta (the
-- payroll account; '0': every voucher), of business unit @unegocio ('0': all units, consolidated), with
-- the account's name and nature, by voucher tipo.
CREATE PROCEDURE sp_lannevex_9
    @mes int,
    @periodo int,
    @cuenta varchar(20),
    @unegocio varchar(10)
AS
BEGIN
    SELECT c.uni_negocio, p.descripcion, c.tipo, c.fecha, c.numero, c.glosa_linea, c.cuenta,
           c.debe - c.haber AS monto, c.debe, c.haber, p.Naturaleza AS naturaleza
    FROM conComprobantes c
    LEFT JOIN conPlanCuentas p ON p.periodo = @periodo AND p.cuenta = c.cuenta
    WHERE YEAR(c.fecha) = @periodo AND MONTH(c.fecha) = @mes
      AND (@unegocio = '0' OR c.uni_negocio = CAST(@unegocio AS int))
      AND (@cuenta = '0' OR EXISTS (SELECT 1 FROM conComprobantes m
                                    WHERE m.tipo = c.tipo AND m.numero = c.numero AND m.cuenta = @cuenta))
    ORDER BY c.tipo, c.cuenta, c.fecha, c.numero
END
GO

-- Fondo fijo, detalle: the expenses paid from a fixed fund in the month, i.e. the debit lines of each
-- voucher that credits a fixed-fund account (one named "FONDO FIJO..."), by the fund line's business unit,
-- fund account (cuenta_grupo) and cuentadante (ctacte).
CREATE PROCEDURE sp_lannevex_12
    @mes int,
    @periodo int
AS
BEGIN
    SELECT f.uni_negocio, u.descripcion, f.ctacte, t.nomcte, f.cuenta AS cuenta_grupo, p.descripcion AS nomcuenta_grupo,
           c.numero, c.fecha, c.glosa_linea, c.cuenta, c.debe, c.tipo_docto, c.num_docto
    FROM conComprobantes f
    JOIN conPlanCuentas p ON p.periodo = @periodo AND p.cuenta = f.cuenta AND p.descripcion LIKE 'FONDO FIJO%'
    JOIN conComprobantes c ON c.tipo = f.tipo AND c.numero = f.numero AND c.debe <> 0
    LEFT JOIN conUnidadNegocio u ON u.uni_negocio = f.uni_negocio
    LEFT JOIN conCtacte t ON t.rutcte = f.ctacte
    WHERE f.haber <> 0 AND YEAR(f.fecha) = @periodo AND MONTH(f.fecha) = @mes
    ORDER BY f.uni_negocio, f.cuenta, f.ctacte, c.cuenta, c.debe
END
GO

-- Fondo fijo, resumen: the month's lines on the fixed-fund accounts by business unit, fund account and
-- cuentadante; each of these groups starts with a row of linea 0 (the report hides it) whose inicial is the
-- fund's balance before the month, dated on the group's first day of movement.
CREATE PROCEDURE sp_lannevex_13
    @mes int,
    @periodo int
AS
BEGIN
    SELECT 0 AS tipo, 0 AS numero, MIN(c.fecha) AS fecha, 0 AS linea, c.cuenta AS cuenta, 0 AS debe, 0 AS haber,
           COALESCE((SELECT SUM(a.debe - a.haber) FROM conComprobantes a
                     WHERE a.cuenta = c.cuenta AND a.uni_negocio = c.uni_negocio AND a.ctacte = c.ctacte
                       AND YEAR(a.fecha) = @periodo AND MONTH(a.fecha) < @mes), 0) AS inicial,
           'SALDO INICIAL' AS glosa_linea, c.ctacte AS ctacte, NULL AS tipo_docto, NULL AS num_docto,
           c.uni_negocio AS uni_negocio, u.descripcion, t.nomcte, p.descripcion AS nom_cuenta
    FROM conComprobantes c
    JOIN conPlanCuentas p ON p.periodo = @periodo AND p.cuenta = c.cuenta AND p.descripcion LIKE 'FONDO FIJO%'
    LEFT JOIN conUnidadNegocio u ON u.uni_negocio = c.uni_negocio
    LEFT JOIN conCtacte t ON t.rutcte = c.ctacte
    WHERE YEAR(c.fecha) = @periodo AND MONTH(c.fecha) = @mes
    GROUP BY c.uni_negocio, u.descripcion, c.cuenta, p.descripcion, c.ctacte, t.nomcte
    UNION ALL
    SELECT c.tipo, c.numero, c.fecha, c.linea, c.cuenta, c.debe, c.haber, 0, c.glosa_linea, c.ctacte,
           c.tipo_docto, c.num_docto, c.uni_negocio, u.descripcion, t.nomcte, p.descripcion
    FROM conComprobantes c
    JOIN conPlanCuentas p ON p.periodo = @periodo AND p.cuenta = c.cuenta AND p.descripcion LIKE 'FONDO FIJO%'
    LEFT JOIN conUnidadNegocio u ON u.uni_negocio = c.uni_negocio
    LEFT JOIN conCtacte t ON t.rutcte = c.ctacte
    WHERE YEAR(c.fecha) = @periodo AND MONTH(c.fecha) = @mes
    ORDER BY uni_negocio, cuenta, ctacte, fecha, numero
END
GO

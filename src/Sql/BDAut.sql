-- Tablas de BDAut. Sin renglones: sin una licencia en AutLicencias la actualización se niega.

-- Licencias: la columna 33 (AutLicencias_ActSft) autoriza actualizar el software ("1").
CREATE TABLE AutLicencias (
    AutLicencias_Cve NVARCHAR(12) NOT NULL PRIMARY KEY,
    AutLicencias_C01 NVARCHAR(100) NULL,
    AutLicencias_C02 NVARCHAR(100) NULL,
    AutLicencias_C03 NVARCHAR(100) NULL,
    AutLicencias_C04 NVARCHAR(100) NULL,
    AutLicencias_C05 NVARCHAR(100) NULL,
    AutLicencias_C06 NVARCHAR(100) NULL,
    AutLicencias_C07 NVARCHAR(100) NULL,
    AutLicencias_C08 NVARCHAR(100) NULL,
    AutLicencias_C09 NVARCHAR(100) NULL,
    AutLicencias_C10 NVARCHAR(100) NULL,
    AutLicencias_C11 NVARCHAR(100) NULL,
    AutLicencias_C12 NVARCHAR(100) NULL,
    AutLicencias_C13 NVARCHAR(100) NULL,
    AutLicencias_C14 NVARCHAR(100) NULL,
    AutLicencias_C15 NVARCHAR(100) NULL,
    AutLicencias_C16 NVARCHAR(100) NULL,
    AutLicencias_C17 NVARCHAR(100) NULL,
    AutLicencias_C18 NVARCHAR(100) NULL,
    AutLicencias_C19 NVARCHAR(100) NULL,
    AutLicencias_C20 NVARCHAR(100) NULL,
    AutLicencias_C21 NVARCHAR(100) NULL,
    AutLicencias_C22 NVARCHAR(100) NULL,
    AutLicencias_C23 NVARCHAR(100) NULL,
    AutLicencias_C24 NVARCHAR(100) NULL,
    AutLicencias_C25 NVARCHAR(100) NULL,
    AutLicencias_C26 NVARCHAR(100) NULL,
    AutLicencias_C27 NVARCHAR(100) NULL,
    AutLicencias_C28 NVARCHAR(100) NULL,
    AutLicencias_C29 NVARCHAR(100) NULL,
    AutLicencias_C30 NVARCHAR(100) NULL,
    AutLicencias_C31 NVARCHAR(100) NULL,
    AutLicencias_C32 NVARCHAR(100) NULL,
    AutLicencias_ActSft NVARCHAR(1) NULL
);

-- Versión autorizada de cada sistema: licencia, licencia de la Pc y número de sistema.
CREATE TABLE AutAut (
    AutAut_Cve NVARCHAR(14) NOT NULL PRIMARY KEY,
    AutAut_VerAut NVARCHAR(20) NULL,
    AutAut_FecAut NVARCHAR(8) NULL
);

-- Cada intento de actualización, en el orden de Grabar_Act.
CREATE TABLE AutAct (
    AutAct_Fec NVARCHAR(30) NOT NULL,
    AutAct_CveCli NVARCHAR(6) NULL,
    AutAct_LicPc NVARCHAR(6) NULL,
    AutAct_Sft NVARCHAR(3) NULL,
    AutAct_FecAnt NVARCHAR(8) NULL,
    AutAct_FecAct NVARCHAR(8) NULL,
    AutAct_Dias INT NULL,
    AutAct_Sta NVARCHAR(1) NULL,
    AutAct_VerAnt NVARCHAR(20) NULL,
    AutAct_VerAct NVARCHAR(20) NULL,
    AutLicencias_Cve NVARCHAR(12) NULL
);

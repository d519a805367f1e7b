-- Tablas de BDSeg.

-- Parámetros de seguridad: la columna 1 en "0" permite actualizar el software; otro valor lo inactiva.
CREATE TABLE SegPrm (
    SegPrm_Cve NVARCHAR(4) NOT NULL PRIMARY KEY,
    SegPrm_ActSft NVARCHAR(1) NULL
);

-- Stand-in for the Sage 50 database (MySQL): only the tables and columns that
-- 003 clsS50Anbindung reads (documents, positions, serial numbers, articles, addresses).
DROP TABLE IF EXISTS sg_auf_snr, sg_auf_fpos, sg_auf_fschrift, sg_auf_artikel, sg_adressen;

CREATE TABLE sg_auf_fschrift (
    SG_AUF_FSCHRIFT_PK INT NOT NULL PRIMARY KEY,
    ERFART VARCHAR(10),
    Datum DATETIME,
    SG_ADRESSEN_FK INT
);

CREATE TABLE sg_auf_fpos (
    SG_AUF_FPOS_PK INT NOT NULL PRIMARY KEY,
    SG_AUF_FSCHRIFT_1_FK INT,
    ARTNR VARCHAR(50),
    Menge DECIMAL(18,4)
);

CREATE TABLE sg_auf_snr (
    SG_AUF_FPOS_1_FK INT,
    SG_AUF_FPOS_2_FK INT,
    SNR VARCHAR(100)
);

CREATE TABLE sg_auf_artikel (
    ARTNR VARCHAR(50) NOT NULL PRIMARY KEY,
    artbeschreibung VARCHAR(255),
    Hersteller VARCHAR(100),
    FLD01 VARCHAR(100),
    FLD02 VARCHAR(100),
    FLD03 VARCHAR(100),
    FLD04 VARCHAR(100),
    FLD05 VARCHAR(100),
    FLD06 VARCHAR(100),
    FLD07 VARCHAR(100),
    Gewicht DECIMAL(18,3)
);

CREATE TABLE sg_adressen (
    SG_Adressen_PK INT NOT NULL PRIMARY KEY,
    Anrede VARCHAR(50),
    Titel VARCHAR(100),
    Name VARCHAR(100),
    Vorname VARCHAR(100),
    Geburtstag DATE,
    Strasse VARCHAR(100),
    Postfach VARCHAR(100),
    Plz VARCHAR(20),
    Ortname VARCHAR(100),
    Landkuerzel VARCHAR(10),
    Telefon1 VARCHAR(50),
    Telefax1 VARCHAR(50),
    Mobiltelefon1 VARCHAR(50),
    EMail1 VARCHAR(100),
    Fld01 VARCHAR(100),
    Fld02 VARCHAR(100),
    Fld03 VARCHAR(100),
    Fld04 VARCHAR(100),
    Fld05 VARCHAR(100),
    Fld06 VARCHAR(100),
    LastUpdated DATETIME
);

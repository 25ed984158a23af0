-- PETGEN master database (PETGEN.MDB under the program's Zeta folder): the companies, their branches,
-- the automation settings and the market cash register settings that frm_login, frm_tanfirma,
-- frm_tanfirsube, frm_tanotomas, frm_tanmarkasa and the other forms reach through OleDb.
-- SQLite dialect: the OleDb stand-in (stubs/OleDb) loads it into a new SQLite file when the file is missing.

-- Companies: name, SQL Server connection of the company database, default accounts and settings.
CREATE TABLE TBL_FRMSET (
    fids INTEGER,
    funvan TEXT,
    fserver TEXT,
    fkatalog TEXT,
    fkullanici TEXT,
    fsifre TEXT,
    fsonkul TEXT,
    fsontar TEXT,
    fakt INTEGER,
    posgider TEXT,
    prsmsgider TEXT,
    fisiskgdr TEXT,
    bnkmasraf TEXT,
    akrfirekod TEXT,
    defsehir TEXT,
    ffarkglr TEXT,
    vrsykasa TEXT,
    dekontbaslik TEXT,
    dekontadrtel TEXT,
    ydkklasor TEXT,
    aside TEXT,
    onchkod TEXT,
    onkartno TEXT
);

-- Branches of a company.
CREATE TABLE TBL_FRMSBE (
    fids INTEGER,
    subead TEXT,
    subeakt INTEGER,
    subesira INTEGER
);

-- Pump automation settings of a company.
CREATE TABLE TBL_OTMTAN (
    fids INTEGER,
    OTOTIP TEXT,
    BELLEK TEXT,
    VRDSRC TEXT,
    AKTFYT TEXT,
    CRPBFY REAL,
    CRPTTR REAL,
    CRPLTR REAL,
    TTSCHK TEXT
);

-- Market cash register settings of a company.
CREATE TABLE TBL_MRKKSA (
    fids INTEGER,
    KSMRKA TEXT,
    STKHDF TEXT,
    HRKHDF TEXT,
    MRKCRD TEXT,
    PRVCRD TEXT,
    PRMCRD TEXT
);

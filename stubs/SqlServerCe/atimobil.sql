-- The two tables of the handheld counter's data file (Ati Mobil .sdf) that frm_atimobil writes and reads
-- through the SqlServerCe stand-in: stock sent to the device and count lines sent and read back.
-- SQLite dialect; e.g. sqlite3 AtiMobil.sdf < atimobil.sql makes an empty device file for a trial.
CREATE TABLE tbl_stok (
    id INTEGER,
    barkod TEXT,
    stokad TEXT,
    miktar NUMERIC,
    satfiyat NUMERIC,
    satfiyat2 NUMERIC
);

CREATE TABLE tbl_symdet (
    xbarcod TEXT,
    xstname TEXT,
    xgorunen NUMERIC,
    xsayilan NUMERIC
);

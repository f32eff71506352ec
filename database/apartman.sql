-- Apartman database: the tables, views and lookup rows that the program reads (SQL Server).

CREATE TABLE sbt_yil (
    yil_id int IDENTITY(1,1) PRIMARY KEY,
    yil int NOT NULL
)
GO
CREATE TABLE sbt_ay (
    ay_id int IDENTITY(1,1) PRIMARY KEY,
    ay nvarchar(20) NOT NULL
)
GO
CREATE TABLE sbt_hareket (
    hareket_id int IDENTITY(1,1) PRIMARY KEY,
    hareket nvarchar(20) NOT NULL
)
GO
CREATE TABLE sbt_kullaniciyetki (
    kullaniciyetki_id int IDENTITY(1,1) PRIMARY KEY,
    kullaniciyetki nvarchar(50) NOT NULL
)
GO
CREATE TABLE sbt_islemturu (
    islemturu_id int IDENTITY(1,1) PRIMARY KEY,
    islemturu nvarchar(50) NOT NULL
)
GO
CREATE TABLE tbl_daire (
    daire_id int IDENTITY(1,1) PRIMARY KEY,
    blokno nvarchar(20),
    daireno nvarchar(20),
    kat int,
    ad nvarchar(50),
    soyad nvarchar(50),
    telefon nvarchar(30)
)
GO
CREATE TABLE tbl_firma (
    firma_id int IDENTITY(1,1) PRIMARY KEY,
    firmakodu nvarchar(30),
    firmaadi nvarchar(100),
    yetkiliadisoyadi nvarchar(100),
    telefon nvarchar(30),
    email nvarchar(100),
    adres nvarchar(250)
)
GO
CREATE TABLE tbl_kullaniciaidat (
    kullanici_id int IDENTITY(1,1) PRIMARY KEY,
    kullanicikod nvarchar(30),
    ad nvarchar(50),
    soyad nvarchar(50),
    kullanicisifre nvarchar(50),
    kullaniciyetki_id int,
    telefon nvarchar(30),
    email nvarchar(100),
    adres nvarchar(250)
)
GO
CREATE TABLE hrk_aidat (
    aidat_id int IDENTITY(1,1) PRIMARY KEY,
    makbuzno nvarchar(20),
    makbuztarihi date,
    yil_id int,
    ay_id int,
    daire_id int,
    tutar float,
    aciklama nvarchar(250)
)
GO
CREATE TABLE hrk_gelirgider (
    gelirgider_id int IDENTITY(1,1) PRIMARY KEY,
    makbuzno nvarchar(20),
    makbuztarihi date,
    islemturu_id int,
    hareket_id int,
    firma_id int,
    tutar float,
    aciklama nvarchar(250)
)
GO
CREATE VIEW view_aidat AS
SELECT a.aidat_id, a.makbuztarihi, a.makbuzno, y.yil, a.yil_id, m.ay, a.ay_id, a.daire_id,
       d.blokno, d.kat, d.daireno, d.ad, d.soyad, a.tutar, a.aciklama
FROM hrk_aidat a
LEFT JOIN tbl_daire d ON d.daire_id = a.daire_id
LEFT JOIN sbt_yil y ON y.yil_id = a.yil_id
LEFT JOIN sbt_ay m ON m.ay_id = a.ay_id
GO
CREATE VIEW view_gelirgider AS
SELECT g.gelirgider_id, g.hareket_id, g.makbuztarihi, g.makbuzno, t.islemturu, g.islemturu_id,
       g.firma_id, f.firmaadi, g.tutar, g.aciklama
FROM hrk_gelirgider g
LEFT JOIN sbt_islemturu t ON t.islemturu_id = g.islemturu_id
LEFT JOIN tbl_firma f ON f.firma_id = g.firma_id
GO
CREATE VIEW view_kar AS
SELECT ISNULL(SUM(CASE WHEN hareket_id = 1 THEN tutar END), 0) AS gelir,
       ISNULL(SUM(CASE WHEN hareket_id = 2 THEN tutar END), 0) AS gider,
       ISNULL(SUM(CASE WHEN hareket_id = 1 THEN tutar END), 0)
       - ISNULL(SUM(CASE WHEN hareket_id = 2 THEN tutar END), 0) AS kar
FROM hrk_gelirgider
GO
CREATE VIEW view_kullaniciaidat AS
SELECT k.kullanici_id, k.kullanicikod, k.ad, k.soyad, k.kullanicisifre, k.kullaniciyetki_id,
       y.kullaniciyetki, k.telefon, k.email, k.adres
FROM tbl_kullaniciaidat k
LEFT JOIN sbt_kullaniciyetki y ON y.kullaniciyetki_id = k.kullaniciyetki_id
GO
INSERT INTO sbt_yil (yil) VALUES (2024), (2025), (2026), (2027), (2028), (2029), (2030), (2031), (2032), (2033), (2034), (2035)
GO
INSERT INTO sbt_ay (ay) VALUES (N'Ocak'), (N'Şubat'), (N'Mart'), (N'Nisan'), (N'Mayıs'), (N'Haziran'),
    (N'Temmuz'), (N'Ağustos'), (N'Eylül'), (N'Ekim'), (N'Kasım'), (N'Aralık')
GO
INSERT INTO sbt_hareket (hareket) VALUES (N'Gelir'), (N'Gider')
GO
INSERT INTO sbt_kullaniciyetki (kullaniciyetki) VALUES (N'Yönetici'), (N'Kullanıcı')
GO
INSERT INTO sbt_islemturu (islemturu) VALUES (N'Gelir'), (N'Gider'), (N'Aidat')
GO
INSERT INTO tbl_kullaniciaidat (kullanicikod, ad, soyad, kullanicisifre, kullaniciyetki_id)
VALUES (N'1', N'Demo', N'Kullanıcı', N'1', 1)
GO

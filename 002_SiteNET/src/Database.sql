-- The season database: tables, the member ledger view, functions and procedures.
-- frmFirmaIslemleri runs it through osql after CREATE DATABASE; every {0} becomes the
-- season's database name, such as cSite32007. Saved as Windows-1254.
USE [{0}]
GO
CREATE TABLE tblSystem (
	SystemID tinyint NOT NULL PRIMARY KEY,
	Sifre varchar(50) NULL,
	DatabaseVersion int NULL,
	Sezon datetime NULL,
	AylikFaiz real NULL,
	BilesikFaiz bit NULL DEFAULT 0,
	TahakkukYuvarla bit NULL DEFAULT 0)
GO
CREATE TABLE tblSite (
	SiteID int NOT NULL PRIMARY KEY,
	SiteAdi varchar(100) NULL,
	Adres varchar(250) NULL,
	IlILce varchar(50) NULL,
	MahalleKoy varchar(50) NULL,
	CaddeSokak varchar(100) NULL,
	Telefon varchar(30) NULL,
	Fax varchar(30) NULL,
	Yonetici varchar(50) NULL)
GO
CREATE TABLE tblGelir (
	GelirID tinyint NOT NULL PRIMARY KEY,
	Gelir varchar(50) NULL,
	Silindi bit NULL DEFAULT 0)
GO
CREATE TABLE tblBlok (
	BlokID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
	BlokAdi varchar(50) NULL,
	KatSayisi tinyint NULL,
	IlkKat tinyint NULL,
	KatBasiDaire tinyint NULL,
	BaslangicKapiNo tinyint NULL,
	TekKat bit NULL DEFAULT 0,
	Dukkan bit NULL DEFAULT 0,
	Silindi bit NULL DEFAULT 0)
GO
CREATE TABLE tblDaire (
	DaireID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
	BlokID int NULL,
	Kat tinyint NULL,
	KapiNo varchar(10) NULL,
	DaireSahibi varchar(100) NULL,
	KimlikNo varchar(11) NULL,
	IsTel varchar(20) NULL,
	CepTel varchar(20) NULL,
	EvTel varchar(20) NULL,
	IlkBakiye money NULL DEFAULT 0,
	Dukkan bit NULL DEFAULT 0,
	Avukatta bit NULL DEFAULT 0,
	IslemTarihi datetime NULL,
	IslemMiktari money NULL DEFAULT 0,
	Aciklama varchar(250) NULL)
GO
CREATE TABLE tblKisi (
	KisiID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
	DaireID int NULL,
	Adi varchar(50) NULL,
	Soyadi varchar(50) NULL,
	KimlikNo varchar(11) NULL,
	BabaAdi varchar(50) NULL,
	AnaAdi varchar(50) NULL,
	OncekiSoyadi varchar(50) NULL,
	DogumYeri varchar(50) NULL,
	DogumTarihi varchar(10) NULL,
	Cinsiyeti varchar(10) NULL,
	CuzdanSeri varchar(10) NULL,
	CuzdanNo varchar(20) NULL,
	CuzdanKayitNo varchar(20) NULL,
	Il varchar(50) NULL,
	Ilce varchar(50) NULL,
	Mahalle varchar(50) NULL,
	CiltNo varchar(10) NULL,
	AileSiraNo varchar(10) NULL,
	BireySiraNo varchar(10) NULL,
	VerildigiYer varchar(50) NULL,
	VerilisTarihi varchar(10) NULL,
	VerilisNedeni varchar(50) NULL,
	Uyrugu varchar(50) NULL,
	MedeniHali varchar(20) NULL,
	Dini varchar(20) NULL,
	KanGrubu varchar(10) NULL,
	EvAdresi varchar(250) NULL,
	IsAdresi varchar(250) NULL,
	EvTel varchar(20) NULL,
	IsTel varchar(20) NULL,
	CepTel varchar(20) NULL,
	AileReisi bit NULL DEFAULT 0,
	DaireSahibi bit NULL DEFAULT 0,
	Meslegi varchar(50) NULL,
	PlakaNo varchar(20) NULL)
GO
CREATE TABLE tblUyeBorc (
	BorcID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
	Tarih datetime NULL,
	BorcTipi varchar(50) NULL,
	Aciklama varchar(250) NULL,
	Miktar money NULL DEFAULT 0,
	Faiz real NULL DEFAULT 0,
	Vade datetime NULL,
	GelirID tinyint NULL DEFAULT 1)
GO
CREATE TABLE tblTahakkuk (
	TahakkukID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
	Tahakkuk varchar(50) NULL,
	BirimFiyat money NULL DEFAULT 0,
	Aciklama varchar(250) NULL,
	Gun int NULL DEFAULT 0,
	Faiz real NULL DEFAULT 0)
GO
CREATE TABLE tblDaireTahakkuk (
	KayitID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
	DaireID int NULL,
	TahakkukID int NULL,
	Tarih datetime NULL,
	IlkEndex int NULL DEFAULT 0,
	SonEndex int NULL DEFAULT 0,
	BirimFiyat money NULL DEFAULT 0,
	OdemeTarihi datetime NULL,
	FaizOrani real NULL DEFAULT 0,
	Yazdir bit NULL DEFAULT 0)
GO
-- IslemTipi 0 is a member's collection or payment (CariID the flat, IslemID the debt's
-- tblUyeDefteri.IslemID), 3 a cash operation. Cikis 1 is money going out.
CREATE TABLE tblPara (
	ParaID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
	CariID int NULL,
	IslemID bigint NULL,
	IslemTipi tinyint NULL DEFAULT 0,
	Islem varchar(100) NULL,
	Tarih datetime NULL,
	Vade datetime NULL,
	TahsilatTarihi datetime NULL,
	Aciklama varchar(250) NULL,
	Miktar money NULL DEFAULT 0,
	Iskonto money NULL DEFAULT 0,
	OdemeTipi tinyint NULL DEFAULT 1,
	Cikis bit NULL DEFAULT 0,
	PosID int NULL,
	Durumu tinyint NULL DEFAULT 0,
	BelgeNo varchar(50) NULL,
	BankaID int NULL,
	SeriNo varchar(50) NULL,
	Kasasiz bit NULL DEFAULT 0,
	PrintID int NULL)
GO
CREATE TABLE tblPosUst (
	PosID int NOT NULL PRIMARY KEY,
	Tarih datetime NULL,
	CariID int NULL,
	KartNo varchar(30) NULL,
	BankaID int NULL,
	KesintiMiktari money NULL DEFAULT 0,
	TaksitAdedi tinyint NULL DEFAULT 1,
	Tutar money NULL DEFAULT 0,
	Aciklama varchar(250) NULL)
GO
CREATE TABLE tblPosAlt (
	PosAltID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
	PosID int NULL,
	Tarih datetime NULL,
	Miktar money NULL DEFAULT 0)
GO
CREATE TABLE tblBanka (
	BankaID int NOT NULL PRIMARY KEY,
	Adi varchar(50) NULL,
	Tipi tinyint NULL DEFAULT 0,
	HesapNo varchar(50) NULL,
	Aciklama varchar(250) NULL,
	Pos bit NULL DEFAULT 0,
	DefaultPos bit NULL DEFAULT 0,
	UserID varchar(50) NULL,
	ProcessDate datetime NULL DEFAULT GETDATE(),
	Silindi bit NULL DEFAULT 0)
GO
CREATE TABLE tblBankalar (
	BankalarID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
	Adi varchar(50) NULL,
	UserID varchar(50) NULL,
	ProcessDate datetime NULL DEFAULT GETDATE(),
	Silindi bit NULL DEFAULT 0)
GO
CREATE TABLE tblPosFaiz (
	FaizID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
	BankaID int NULL,
	Taksit tinyint NULL,
	Vadeli real NULL DEFAULT 0,
	VadeliGun int NULL DEFAULT 0,
	Vadesiz real NULL DEFAULT 0,
	VadesizGun int NULL DEFAULT 0)
GO
CREATE TABLE tblBankaHareket (
	HareketID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
	Tarih datetime NULL,
	BankaID int NULL,
	CariID int NULL,
	HesapNo varchar(50) NULL,
	Yatan money NULL DEFAULT 0,
	Cekilen money NULL DEFAULT 0,
	Masraf money NULL DEFAULT 0,
	Aciklama varchar(250) NULL,
	Tipi tinyint NULL DEFAULT 0)
GO
CREATE TABLE tblCariHareket (
	HareketID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
	CariID int NULL,
	BankaID int NULL,
	Tarih datetime NULL,
	Aciklama varchar(250) NULL,
	Borc money NULL DEFAULT 0,
	Alacak money NULL DEFAULT 0)
GO
CREATE TABLE tblCari (
	CariID int NOT NULL PRIMARY KEY,
	Adi varchar(100) NULL,
	Yetkili varchar(50) NULL,
	Grup varchar(50) NULL,
	Grup2 varchar(50) NULL,
	Donem int NULL,
	Vade int NULL,
	Adres varchar(250) NULL,
	Semt varchar(50) NULL,
	Telefon varchar(20) NULL,
	Mobil varchar(20) NULL,
	Fax varchar(20) NULL,
	VergiDairesi varchar(50) NULL,
	VergiNo varchar(20) NULL,
	email varchar(100) NULL,
	FiyatGrubu tinyint NULL,
	Tipi tinyint NULL,
	MaxBakiye money NULL,
	GunlukFaiz real NULL,
	AylikFaiz real NULL,
	Resim image NULL,
	Aciklama varchar(250) NULL,
	AciklamaGoster bit NULL DEFAULT 0,
	UrunAdi varchar(50) NULL,
	TarlaMiktari real NULL,
	BelgeTarihi datetime NULL,
	BelgeNo varchar(50) NULL,
	Gorevi varchar(50) NULL,
	Maasi money NULL,
	MaasTipi tinyint NULL,
	GirisTarihi datetime NULL,
	CikisTarihi datetime NULL,
	UserID varchar(50) NULL,
	ProcessDate datetime NULL DEFAULT GETDATE(),
	Silindi bit NULL DEFAULT 0)
GO
CREATE TABLE tblStok (
	StokID int NOT NULL PRIMARY KEY,
	StokUstID int NULL,
	Firma varchar(50) NULL,
	Adi varchar(100) NULL,
	Tipi tinyint NULL,
	Grup varchar(50) NULL,
	Grup2 varchar(50) NULL,
	Birimi varchar(20) NULL,
	Kdv real NULL,
	KdvDahil bit NULL DEFAULT 0,
	Alis money NULL,
	Fiyat1 money NULL,
	Fiyat2 money NULL,
	Fiyat3 money NULL,
	Fiyat4 money NULL,
	Kar real NULL,
	Iskonto1 real NULL,
	Iskonto2 real NULL,
	Iskonto3 real NULL,
	Reyon varchar(20) NULL,
	Minimum real NULL,
	Standart real NULL,
	Ambalaji varchar(50) NULL,
	Aciklama varchar(250) NULL,
	Tartili bit NULL DEFAULT 0,
	IlacGrubu varchar(50) NULL,
	AktifMadde varchar(100) NULL,
	MaddeMiktari varchar(50) NULL,
	RuhsatTarihi datetime NULL,
	RuhsatNo varchar(50) NULL,
	Formulasyonu varchar(50) NULL,
	Ilac bit NULL DEFAULT 0,
	UserID varchar(50) NULL,
	ProcessDate datetime NULL DEFAULT GETDATE(),
	Silindi bit NULL DEFAULT 0)
GO
CREATE TABLE tblDepo (
	DepoID int NOT NULL PRIMARY KEY,
	Adi varchar(50) NULL,
	Yetkili varchar(50) NULL,
	Adres varchar(250) NULL,
	Aciklama varchar(250) NULL,
	DefaultDepo bit NULL DEFAULT 0,
	UserID varchar(50) NULL,
	ProcessDate datetime NULL DEFAULT GETDATE(),
	Silindi bit NULL DEFAULT 0)
GO
CREATE TABLE tblKasa (
	KasaID int NOT NULL PRIMARY KEY,
	Adi varchar(50) NULL,
	Yetkili varchar(50) NULL,
	Aciklama varchar(250) NULL,
	DefaultKasa bit NULL DEFAULT 0,
	UserID varchar(50) NULL,
	ProcessDate datetime NULL DEFAULT GETDATE(),
	Silindi bit NULL DEFAULT 0)
GO
-- The payment type's name, as the reports show it.
CREATE FUNCTION dbo.fnOdemeTipi (@OdemeTipi tinyint)
RETURNS varchar(20)
AS
BEGIN
	RETURN CASE @OdemeTipi WHEN 1 THEN 'Nakit' WHEN 2 THEN 'Çek' WHEN 3 THEN 'Senet'
		WHEN 4 THEN 'Kredi Kartý' WHEN 5 THEN 'Banka Havalesi' END
END
GO
-- Interest on the unpaid part of a debt past its due date, up to @Tarih (today when NULL): the
-- debt's own monthly rate, or the season's (tblSystem.AylikFaiz) when it has none, for each 30
-- days overdue; compounded when tblSystem.BilesikFaiz is set.
CREATE FUNCTION dbo.fnFaiz (@Anapara money, @Vade datetime, @Oran real, @Tarih datetime)
RETURNS money
AS
BEGIN
	DECLARE @Ay float, @Bilesik bit
	SET @Tarih = ISNULL(@Tarih, GETDATE())
	IF @Anapara IS NULL OR @Anapara <= 0 OR @Vade IS NULL OR @Vade >= @Tarih RETURN 0
	IF ISNULL(@Oran, 0) = 0 SELECT @Oran = ISNULL(AylikFaiz, 0) FROM tblSystem
	SELECT @Bilesik = ISNULL(BilesikFaiz, 0) FROM tblSystem
	SET @Ay = DATEDIFF(day, @Vade, @Tarih) / 30.0
	IF @Bilesik = 1 RETURN ROUND(@Anapara * (POWER(1 + @Oran / 100.0, @Ay) - 1), 2)
	RETURN ROUND(@Anapara * @Oran / 100.0 * @Ay, 2)
END
GO
-- Each flat's ledger: one row per flat per debt -- every due of tblUyeBorc, every accrual of
-- tblDaireTahakkuk and the opening balance tblDaire.IlkBakiye -- with what tblPara paid
-- against it. IslemID is unique across flats: the last digit says where the debt comes from
-- (1 a due, 2 an accrual, 3 an opening balance), the digits before it its keys. What is paid
-- covers the principal first: interest runs on the principal left unpaid; once the principal is
-- covered, what was paid beyond it is the interest, up to the interest on the whole principal by
-- the last payment (more is credit).
CREATE VIEW dbo.tblUyeDefteri
AS
SELECT IslemID, DaireID, Tarih, BorcTipi, Aciklama, Miktar, FaizOrani, Faiz,
	Miktar + Faiz AS Toplam, Odenen, Miktar + Faiz - Odenen AS Kalan, TahakkukID, Vade, GelirID
FROM (SELECT IslemID, DaireID, Tarih, BorcTipi, Aciklama, Miktar, FaizOrani, Odenen, TahakkukID, Vade, GelirID,
		CASE WHEN Odenen < Miktar THEN dbo.fnFaiz(Miktar - Odenen, Vade, FaizOrani, NULL)
			WHEN Odenen - Miktar < dbo.fnFaiz(Miktar, Vade, FaizOrani, OdemeTarihi) THEN Odenen - Miktar
			ELSE dbo.fnFaiz(Miktar, Vade, FaizOrani, OdemeTarihi) END AS Faiz
	FROM (SELECT b.*, ISNULL((SELECT SUM(CASE p.Cikis WHEN 1 THEN -1 ELSE 1 END * (ISNULL(p.Miktar, 0) + ISNULL(p.Iskonto, 0)))
			FROM tblPara p WHERE p.IslemTipi = 0 AND p.IslemID = b.IslemID), 0) AS Odenen,
			(SELECT MAX(p.Tarih) FROM tblPara p WHERE p.IslemTipi = 0 AND p.IslemID = b.IslemID) AS OdemeTarihi
		FROM (SELECT (CAST(u.BorcID AS bigint) * 100000 + d.DaireID) * 10 + 1 AS IslemID, d.DaireID, u.Tarih,
				u.BorcTipi, u.Aciklama, ISNULL(u.Miktar, 0) AS Miktar, u.Faiz AS FaizOrani, NULL AS TahakkukID,
				u.Vade, u.GelirID
			FROM tblDaire d CROSS JOIN tblUyeBorc u
			UNION ALL
			SELECT CAST(k.KayitID AS bigint) * 10 + 2, k.DaireID, k.Tarih, t.Tahakkuk, t.Aciklama,
				CASE WHEN (SELECT TahakkukYuvarla FROM tblSystem) = 1
					THEN CEILING((ISNULL(k.SonEndex, 0) - ISNULL(k.IlkEndex, 0)) * k.BirimFiyat)
					ELSE ROUND((ISNULL(k.SonEndex, 0) - ISNULL(k.IlkEndex, 0)) * k.BirimFiyat, 2) END,
				k.FaizOrani, k.TahakkukID, k.OdemeTarihi, 2
			FROM tblDaireTahakkuk k LEFT OUTER JOIN tblTahakkuk t ON k.TahakkukID = t.TahakkukID
			UNION ALL
			SELECT CAST(d.DaireID AS bigint) * 10 + 3, d.DaireID, ISNULL(d.IslemTarihi, s.Sezon), 'Devir', d.Aciklama,
				d.IlkBakiye, 0, NULL, ISNULL(d.IslemTarihi, s.Sezon), 3
			FROM tblDaire d LEFT OUTER JOIN tblSystem s ON 1 = 1
			WHERE ISNULL(d.IlkBakiye, 0) <> 0) b) o) f
GO
-- Run by the login after connecting: the one tblSystem row and the fixed income types.
CREATE PROCEDURE spInsertSystemItems
AS
	IF NOT EXISTS (SELECT * FROM tblSystem)
		INSERT INTO tblSystem (SystemID, Sifre, DatabaseVersion, AylikFaiz, BilesikFaiz, TahakkukYuvarla)
		VALUES (1, '', 1, 0, 0, 0)
	IF NOT EXISTS (SELECT * FROM tblGelir WHERE GelirID = 1) INSERT INTO tblGelir (GelirID, Gelir, Silindi) VALUES (1, 'Aidat', 0)
	IF NOT EXISTS (SELECT * FROM tblGelir WHERE GelirID = 2) INSERT INTO tblGelir (GelirID, Gelir, Silindi) VALUES (2, 'Tahakkuk', 0)
	IF NOT EXISTS (SELECT * FROM tblGelir WHERE GelirID = 3) INSERT INTO tblGelir (GelirID, Gelir, Silindi) VALUES (3, 'Devir', 0)
	IF NOT EXISTS (SELECT * FROM tblGelir WHERE GelirID = 4) INSERT INTO tblGelir (GelirID, Gelir, Silindi) VALUES (4, 'Diðer Gelirler', 0)
GO
-- The wizard and Site Ýþlemleri run this with the ids of the dues they changed (@Depts, such as
-- '3, 7'). Every flat's rows of a due are read from tblUyeBorc by the tblUyeDefteri view, so
-- they already follow the change and nothing is copied here.
CREATE PROCEDURE spUpdateDepts @Depts varchar(max)
AS
	RETURN 0
GO
-- The member trial balance (frmMizan): one row per flat with its debts, interest, total, paid and
-- left over the ledger rows of the income types sent (@Gelir0 to @Gelir7, each a GelirID; only
-- the checked ones come), of one block or of all.
CREATE PROCEDURE spMizan @BlokID smallint = NULL,
	@Gelir0 smallint = NULL, @Gelir1 smallint = NULL, @Gelir2 smallint = NULL, @Gelir3 smallint = NULL,
	@Gelir4 smallint = NULL, @Gelir5 smallint = NULL, @Gelir6 smallint = NULL, @Gelir7 smallint = NULL
AS
	SELECT b.BlokAdi, d.Kat, d.KapiNo, d.DaireSahibi, d.EvTel, d.CepTel,
		ISNULL(SUM(u.Miktar), 0) AS Miktar, ISNULL(SUM(u.Faiz), 0) AS Faiz, ISNULL(SUM(u.Toplam), 0) AS Toplam,
		ISNULL(SUM(u.Odenen), 0) AS Odenen, ISNULL(SUM(u.Kalan), 0) AS Kalan
	FROM tblDaire d INNER JOIN tblBlok b ON d.BlokID = b.BlokID
		LEFT OUTER JOIN tblUyeDefteri u ON u.DaireID = d.DaireID
			AND u.GelirID IN (@Gelir0, @Gelir1, @Gelir2, @Gelir3, @Gelir4, @Gelir5, @Gelir6, @Gelir7)
	WHERE @BlokID IS NULL OR d.BlokID = @BlokID
	GROUP BY d.DaireID, b.BlokAdi, d.Kat, d.KapiNo, d.DaireSahibi, d.EvTel, d.CepTel
	ORDER BY b.BlokAdi, d.DaireID
GO
-- Member collections (frmCariHareket): the flat's owner, the next free receipt number and the
-- next free POS id.
CREATE PROCEDURE spFindDaireWithID @DaireID bigint
AS
	SELECT DaireSahibi, KimlikNo, EvTel, CepTel FROM tblDaire WHERE DaireID = @DaireID
GO
CREATE PROCEDURE spFindMaxPrintID
AS
	SELECT ISNULL(MAX(PrintID), 0) + 1 FROM tblPara
GO
CREATE PROCEDURE spFindMaxPosUstID
AS
	SELECT ISNULL(MAX(PosID), 0) + 1 FROM tblPosUst
GO
-- Accrual slips (frmTahakkukOlustur): the block's flats for a new accrual of one type. A flat's
-- first reading is the last reading of its previous accrual of that type, and the new reading
-- starts there, so a flat that is not read has no consumption.
CREATE PROCEDURE spEndexTable @TahakkukID int, @BlokID int
AS
	SELECT d.Kat AS KatNo, d.KapiNo, d.DaireSahibi, d.DaireID, ISNULL(k.SonEndex, 0) AS IlkEndex,
		ISNULL(k.SonEndex, 0) AS SonEndex, 0 AS Fark, 0 AS Tutar, t.BirimFiyat, GETDATE() AS Tarih,
		DATEADD(day, ISNULL(t.Gun, 0), GETDATE()) AS SonOdeme, CAST(1 AS bit) AS Yazdir
	FROM tblDaire d INNER JOIN tblTahakkuk t ON t.TahakkukID = @TahakkukID
		LEFT OUTER JOIN tblDaireTahakkuk k ON k.KayitID = (SELECT MAX(KayitID) FROM tblDaireTahakkuk
			WHERE DaireID = d.DaireID AND TahakkukID = @TahakkukID)
	WHERE d.BlokID = @BlokID
	ORDER BY d.Kat, d.DaireID
GO
-- The slips marked for printing (Yazdir 1) for rptTahakkukFisiKes, with the amount the ledger owes.
CREATE PROCEDURE spTahakkukYazdir
	@KayitID int = NULL
AS
	SELECT k.KayitID, b.BlokAdi, d.Kat, d.KapiNo, d.DaireSahibi, u.BorcTipi AS Tahakkuk, k.Tarih,
		k.IlkEndex, k.SonEndex, k.SonEndex - k.IlkEndex AS Fark, k.BirimFiyat, u.Miktar AS Tutar, k.OdemeTarihi
	FROM tblDaireTahakkuk k INNER JOIN tblDaire d ON k.DaireID = d.DaireID
		INNER JOIN tblBlok b ON d.BlokID = b.BlokID
		INNER JOIN tblUyeDefteri u ON u.IslemID = CAST(k.KayitID AS bigint) * 10 + 2
	WHERE (@KayitID IS NULL AND k.Yazdir = 1) OR k.KayitID = @KayitID
	ORDER BY b.BlokAdi, d.Kat, d.DaireID
GO
-- Day-end (frmGunSonu): the money movements, tblPara rows (TableID 1, the flat's owner for a
-- member's collection or payment, 'Kasa Ýþlemi' for a cash operation) and the cash-bank transfers
-- of tblBankaHareket (TableID 2: money taken to the bank goes out of the cash, money drawn comes
-- in). Kasa 1 marks what passed through the cash.
CREATE VIEW dbo.vwGunSonu
AS
SELECT p.Tarih, CASE p.IslemTipi WHEN 3 THEN 'Kasa' ELSE 'Üye' END AS CariTipi,
	ISNULL(p.Islem, CASE p.Cikis WHEN 1 THEN 'Üye Ödemesi' ELSE 'Üye Tahsilatý' END) AS Islem,
	CASE p.IslemTipi WHEN 3 THEN 'Kasa Ýþlemi' ELSE d.DaireSahibi END AS AdiSoyadi, p.Aciklama,
	CASE p.Cikis WHEN 1 THEN 0 ELSE p.Miktar END AS Gelir, CASE p.Cikis WHEN 1 THEN p.Miktar ELSE 0 END AS Gider,
	p.OdemeTipi AS TipID, p.ParaID AS IslemID, 1 AS TableID,
	CASE WHEN p.OdemeTipi = 1 AND ISNULL(p.Kasasiz, 0) = 0 THEN 1 ELSE 0 END AS Kasa
FROM tblPara p LEFT OUTER JOIN tblDaire d ON p.IslemTipi = 0 AND d.DaireID = p.CariID
UNION ALL
SELECT h.Tarih, 'Banka', 'Kasa-Banka Transferi', b.Adi, h.Aciklama, h.Cekilen, h.Yatan, 0, h.HareketID, 2, 1
FROM tblBankaHareket h LEFT OUTER JOIN tblBanka b ON b.BankaID = h.BankaID
WHERE h.Tipi = 2
GO
-- Both day-end lists run from the day after @Tarih1 through the day of @Tarih2, optionally of
-- one operation: every movement, or only those of the cash.
CREATE PROCEDURE spGunSonuDetayli @Tarih1 datetime, @Tarih2 datetime, @Islem varchar(100) = NULL
AS
	SELECT Tarih, CariTipi, Islem, AdiSoyadi, Aciklama, Gelir, Gider, TipID, IslemID, TableID FROM vwGunSonu
	WHERE DATEDIFF(day, @Tarih1, Tarih) > 0 AND DATEDIFF(day, Tarih, @Tarih2) >= 0 AND (@Islem IS NULL OR Islem = @Islem)
	ORDER BY Tarih
GO
CREATE PROCEDURE spGunSonuKasa @Tarih1 datetime, @Tarih2 datetime, @Islem varchar(100) = NULL
AS
	SELECT Tarih, CariTipi, Islem, AdiSoyadi, Aciklama, Gelir, Gider, TipID AS TipiID, IslemID, TableID FROM vwGunSonu
	WHERE Kasa = 1 AND DATEDIFF(day, @Tarih1, Tarih) > 0 AND DATEDIFF(day, Tarih, @Tarih2) >= 0
		AND (@Islem IS NULL OR Islem = @Islem)
	ORDER BY Tarih
GO
-- Bank ledger (frmBankaHesapDefteri, and the day-end's bank balances): one bank's or every bank's
-- movements from the day after @Tarih1 through the day of @Tarih2. Tipi says where a row comes
-- from and HareketID is its key there: 0 tblBankaHareket (a bank-to-bank transfer is deposited
-- into BankaID from the bank in CariID), 1 a POS instalment of tblPosAlt with its share of the
-- commission, 2 tblCariHareket.
CREATE PROCEDURE spBankaHesapDefteri @BankaID int = NULL, @Tarih1 datetime, @Tarih2 datetime
AS
	SELECT Tarih, DAY(Tarih) AS Gun, Islem, Yatan, Cekilen, Aciklama, Masraf, HareketID, Tipi
	FROM (SELECT h.Tarih, CASE h.Tipi WHEN 2 THEN 'Kasa-Banka Transferi' WHEN 3 THEN 'Bankadan Bankaya Transfer'
			ELSE 'Hesaba Para Yatýr-Çek' END AS Islem, h.Yatan, h.Cekilen, h.Aciklama, h.Masraf, h.HareketID,
			0 AS Tipi, h.BankaID
		FROM tblBankaHareket h
		UNION ALL
		SELECT h.Tarih, 'Bankadan Bankaya Transfer', 0, h.Yatan, h.Aciklama, 0, h.HareketID, 0, h.CariID
		FROM tblBankaHareket h WHERE h.Tipi = 3
		UNION ALL
		SELECT a.Tarih, 'Pos Cihazý', a.Miktar, 0, u.Aciklama, u.KesintiMiktari / u.TaksitAdedi, a.PosAltID, 1, u.BankaID
		FROM tblPosAlt a INNER JOIN tblPosUst u ON u.PosID = a.PosID
		UNION ALL
		SELECT c.Tarih, 'Cari Hesap', c.Borc, c.Alacak, c.Aciklama, 0, c.HareketID, 2, c.BankaID
		FROM tblCariHareket c) r
	WHERE (@BankaID IS NULL OR BankaID = @BankaID)
		AND DATEDIFF(day, @Tarih1, Tarih) > 0 AND DATEDIFF(day, Tarih, @Tarih2) >= 0
	ORDER BY Tarih
GO
-- Cheques and notes not yet collected (Durumu 1 waiting for the due date, 2 at the bank), falling
-- due by @Tarih or all of them: ParaID, the party's name (Adi), and the amount to collect
-- (Tahsilat) or to pay (Odeme).
CREATE PROCEDURE spVadedekiler @Tarih datetime = NULL
AS
	SELECT p.ParaID, ISNULL(d.DaireSahibi, p.Islem) AS Adi, p.Vade, dbo.fnOdemeTipi(p.OdemeTipi) AS OdemeTipi,
		p.BelgeNo, CASE p.Cikis WHEN 1 THEN 0 ELSE p.Miktar END AS Tahsilat,
		CASE p.Cikis WHEN 1 THEN p.Miktar ELSE 0 END AS Odeme, p.Durumu
	FROM tblPara p LEFT OUTER JOIN tblDaire d ON p.IslemTipi = 0 AND d.DaireID = p.CariID
	WHERE p.OdemeTipi IN (2, 3) AND p.Durumu IN (1, 2) AND (@Tarih IS NULL OR DATEDIFF(day, p.Vade, @Tarih) >= 0)
	ORDER BY p.Vade
GO
-- The tblBankalar id of a cheque's bank: a collected cheque holds it already, one of ours holds a
-- tblBanka id whose bank has the same name.
CREATE PROCEDURE spConvertBankaToBankalar @ParaID int
AS
	SELECT l.BankalarID FROM tblPara p LEFT OUTER JOIN tblBanka b ON p.Cikis = 1 AND b.BankaID = p.BankaID
		INNER JOIN tblBankalar l ON (p.Cikis = 0 AND l.BankalarID = p.BankaID) OR l.Adi = b.Adi
	WHERE p.ParaID = @ParaID
GO

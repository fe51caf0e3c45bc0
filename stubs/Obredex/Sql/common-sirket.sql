USE DRAVALIN01
-- Stand-in for the vendor library ObredexCommon: tables only the stand-in reads (titles, parameters, periods), with demo rows.

-- BASMODUL = Moduller number (3 Banka, 4 BankaHesabi), BASTIP 1 = special codes, 2 = descriptions.
CREATE TABLE BASLIKTAN (
    BASMODUL INT NOT NULL,
    BASTIP INT NOT NULL,
    BASSAHA1 VARCHAR(40) NOT NULL,
    BASSAHA2 VARCHAR(40) NOT NULL,
    BASSAHA3 VARCHAR(40) NOT NULL,
    BASSAHA4 VARCHAR(40) NOT NULL,
    BASSAHA5 VARCHAR(40) NOT NULL
)

INSERT INTO BASLIKTAN VALUES (3, 1, 'Proje Kodu', 'Bölge Kodu', 'Şube Kodu', 'Özel Kod 4', 'Özel Kod 5')
INSERT INTO BASLIKTAN VALUES (3, 2, 'Açıklama', 'Ek Açıklama', 'Not', 'Açıklama 4', 'Açıklama 5')
INSERT INTO BASLIKTAN VALUES (4, 1, 'Hesap Grubu', 'Bölge', 'Temsilci', 'Sektör', 'Özel Kod 5')
INSERT INTO BASLIKTAN VALUES (4, 2, 'Açıklama 1', 'Açıklama 2', 'Açıklama 3', 'Açıklama 4', 'Açıklama 5')

-- Module parameters by name (PARMODUL = Moduller number; PARADI = a property of Params.BankaParametre,
-- e.g. GFisOzelKodZorunlu1 '1' = header special code 1 required). A parameter without a row is 0 or ''.
CREATE TABLE PARAMETRE (
    PARMODUL INT NOT NULL,
    PARADI VARCHAR(60) NOT NULL,
    PARDEGER VARCHAR(100) NOT NULL
)

-- Accounting periods per module; DONKILIT 0 = open, 1 = locked.
CREATE TABLE DONEMTAN (
    DONMODUL INT NOT NULL,
    DONBASTAR DATETIME NOT NULL,
    DONBITTAR DATETIME NOT NULL,
    DONKILIT INT NOT NULL
)

INSERT INTO DONEMTAN VALUES (3, '20000101', '20991231', 0)

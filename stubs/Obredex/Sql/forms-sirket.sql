-- Stand-in for the vendor libraries ObredexForms, ObredexCariForms, ObredexKasaForms, ObredexMuhasebeForms: company-database tables their pickers read (special codes, cost centres, workplaces), and demo customers, cash boxes and ledger accounts.
USE DRAVALIN01

-- Special codes: OZKMODUL is the module number (Enums.Moduller: Banka 3, BankaHesabi 4, BankaFis 5, Tanimlamalar_BankaSube 9), OZKGRUP the code slot.
CREATE TABLE OZELKOD (OZKMODUL INT NOT NULL, OZKGRUP INT NOT NULL, OZKKOD VARCHAR(20) NOT NULL, OZKADI VARCHAR(60) NOT NULL DEFAULT '',
  PRIMARY KEY (OZKMODUL, OZKGRUP, OZKKOD))
INSERT INTO OZELKOD (OZKMODUL, OZKGRUP, OZKKOD, OZKADI) VALUES
  (3, 6, 'TAHSILAT', 'Tahsilat fişleri'), (3, 6, 'ODEME', 'Ödeme fişleri'), (3, 7, 'MERKEZ', 'Merkez'), (3, 7, 'SUBE', 'Şube'),
  (3, 8, 'PROJE1', 'Proje 1'), (3, 8, 'PROJE2', 'Proje 2'),
  (4, 1, 'TICARI', 'Ticari hesaplar'), (4, 1, 'MAAS', 'Maaş hesapları'), (4, 2, 'MARMARA', 'Marmara'), (4, 3, 'T01', 'Temsilci 1'),
  (4, 4, 'GIDA', 'Gıda'), (4, 5, 'X', 'Özel'),
  (5, 9, 'KIRA', 'Kira'), (5, 9, 'MAAS', 'Maaş'), (5, 9, 'VERGI', 'Vergi'),
  (9, 1, 'BOLGE1', 'Marmara'), (9, 1, 'BOLGE2', 'Ege'), (9, 2, 'KURUMSAL', 'Kurumsal'), (9, 2, 'BIREYSEL', 'Bireysel'),
  (9, 3, 'A', 'A sınıfı'), (9, 3, 'B', 'B sınıfı'), (9, 4, 'AKTIF', 'Aktif'), (9, 5, 'YENI', 'Yeni şube')

CREATE TABLE MASMER (MASMERKOD VARCHAR(20) NOT NULL PRIMARY KEY, MASMERADI VARCHAR(60) NOT NULL DEFAULT '')
INSERT INTO MASMER (MASMERKOD, MASMERADI) VALUES ('M01', 'Genel Müdürlük'), ('M02', 'Satış'), ('M03', 'Üretim')

CREATE TABLE ISYERI (ISYKOD VARCHAR(20) NOT NULL PRIMARY KEY, ISYADI VARCHAR(60) NOT NULL DEFAULT '')
INSERT INTO ISYERI (ISYKOD, ISYADI) VALUES ('01', 'Merkez İşyeri'), ('02', 'İzmir Şubesi')

-- Demo rows of tables that src/Sql creates. CARCALFLAG: 0 closed, 1 open, 2 only with permission.
INSERT INTO CARKART (CARKOD, CARUNVAN, CARCALFLAG, CARUYARI, CARMUHKODU, CAREKCHAR1) VALUES
  ('C001', 'Anadolu Gıda A.Ş.', 1, '', '120 01 001', ''),
  ('C002', 'Ege Tekstil Ltd. Şti.', 1, '', '120 01 002', ''),
  ('C003', 'Kapanmış Ticaret', 0, '', '120 01 003', ''),
  ('C004', 'İzinli Yapı Ltd.', 2, 'Ödeme öncesi yöneticiye danışınız', '120 01 004', ''),
  ('C005', 'Marmara Lojistik', 1, '', '', '320 01 005')
INSERT INTO KASAKART (KASKOD, KASADI, KASMUHKODU) VALUES ('K001', 'Merkez Kasa', '100 01'), ('K002', 'Şube Kasası', '100 02'), ('K003', 'Döviz Kasası', '100 03')
INSERT INTO MUHHESAP (MUHKOD, MUHADI1) VALUES
  ('100', 'Kasa'), ('100 01', 'Merkez Kasa'), ('100 02', 'Şube Kasası'), ('100 03', 'Döviz Kasası'),
  ('102', 'Bankalar'), ('102 01', 'Banka Hesapları TL'), ('102 02', 'Banka Hesapları Döviz'),
  ('120', 'Alıcılar'), ('120 01', 'Yurt İçi Alıcılar'), ('120 01 001', 'Anadolu Gıda A.Ş.'), ('120 01 002', 'Ege Tekstil Ltd. Şti.'),
  ('120 01 003', 'Kapanmış Ticaret'), ('120 01 004', 'İzinli Yapı Ltd.'),
  ('320', 'Satıcılar'), ('320 01', 'Yurt İçi Satıcılar'), ('320 01 005', 'Marmara Lojistik'),
  ('770', 'Genel Yönetim Giderleri'), ('770 01', 'Banka Masrafları'), ('780', 'Finansman Giderleri'), ('642', 'Faiz Gelirleri')

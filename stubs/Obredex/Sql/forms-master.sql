-- Stand-in for the vendor libraries ObredexForms: master-database tables its pickers read (currencies, rate types, rate history, regions), with demo rows.
USE DRAVALIN

CREATE TABLE DOVIZKOD (DOVKOD VARCHAR(10) NOT NULL PRIMARY KEY, DOVADI VARCHAR(60) NOT NULL DEFAULT '')
INSERT INTO DOVIZKOD (DOVKOD, DOVADI) VALUES ('TL', 'Türk Lirası'), ('USD', 'Amerikan Doları'), ('EUR', 'Euro'), ('GBP', 'İngiliz Sterlini'), ('CHF', 'İsviçre Frangı')

CREATE TABLE DOVIZTUR (DOVTURKOD VARCHAR(10) NOT NULL PRIMARY KEY, DOVTURAD VARCHAR(60) NOT NULL DEFAULT '')
INSERT INTO DOVIZTUR (DOVTURKOD, DOVTURAD) VALUES ('DA', 'Döviz Alış'), ('DS', 'Döviz Satış'), ('EA', 'Efektif Alış'), ('ES', 'Efektif Satış')

-- Rate history: DOVTUR holds the rate type's name.
CREATE TABLE DOVIZKUR (DOVTAR DATETIME NOT NULL, DOVKOD VARCHAR(10) NOT NULL, DOVTUR VARCHAR(60) NOT NULL, DOVKUR NUMERIC(18,6) NOT NULL DEFAULT 0,
  PRIMARY KEY (DOVTAR, DOVKOD, DOVTUR))
INSERT INTO DOVIZKUR (DOVTAR, DOVKOD, DOVTUR, DOVKUR) VALUES
  ('20240102', 'USD', 'Döviz Alış', 29.650000), ('20240102', 'EUR', 'Döviz Alış', 32.480000),
  ('20261201', 'USD', 'Döviz Alış', 42.150000), ('20261201', 'USD', 'Döviz Satış', 42.300000), ('20261201', 'EUR', 'Döviz Alış', 48.900000),
  ('20261215', 'USD', 'Döviz Alış', 42.480000), ('20261215', 'USD', 'Döviz Satış', 42.630000), ('20261215', 'EUR', 'Döviz Alış', 49.250000),
  ('20261215', 'GBP', 'Döviz Alış', 56.100000)

-- Regions: BOLTIP 0 country, 1 province (BOLUST = country), 2 district (BOLUST = province).
CREATE TABLE BOLGE (BOLTIP INT NOT NULL, BOLADI VARCHAR(50) NOT NULL, BOLUST VARCHAR(50) NOT NULL DEFAULT '', PRIMARY KEY (BOLTIP, BOLADI, BOLUST))
INSERT INTO BOLGE (BOLTIP, BOLADI, BOLUST) VALUES
  (0, 'Türkiye', ''), (0, 'Almanya', ''),
  (1, 'İstanbul', 'Türkiye'), (1, 'Ankara', 'Türkiye'), (1, 'İzmir', 'Türkiye'), (1, 'Berlin', 'Almanya'),
  (2, 'Kadıköy', 'İstanbul'), (2, 'Beşiktaş', 'İstanbul'), (2, 'Çankaya', 'Ankara'), (2, 'Konak', 'İzmir'), (2, 'Mitte', 'Berlin')

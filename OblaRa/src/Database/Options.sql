-- Options.mdb, the Jet file beside OblaRa.exe that the program reads through OptCon (mod_Options.StartOptions,
-- frm_Options.Oppdater, mod_Database.OppdaterPostnr), as SQLite DDL with a few real rows for the ADODB stand-in:
--   sqlite3 OUTDIR/Options.mdb < Options.sql
-- Postal numbers, municipalities and counties as they stand from 2024; FargeSkala.Type is mod_Main's FargeVita (1)
-- and FargeChroma (2).
BEGIN;
CREATE TABLE PostNr (
  Postnr nvarchar(4) NOT NULL COLLATE NOCASE PRIMARY KEY, Poststedsnavn nvarchar(50) COLLATE NOCASE,
  Kommunekode nvarchar(4) COLLATE NOCASE, Fylke nvarchar(2) COLLATE NOCASE, Kommune nvarchar(2) COLLATE NOCASE,
  Kommunenavn nvarchar(50) COLLATE NOCASE);
CREATE TABLE Fylke (Fylkenr nvarchar(2) NOT NULL COLLATE NOCASE PRIMARY KEY, Fylkenavn nvarchar(16) COLLATE NOCASE);
CREATE TABLE FargeSkala (
  ID INTEGER PRIMARY KEY AUTOINCREMENT, Tekst nvarchar(50) COLLATE NOCASE, Farge nvarchar(8) COLLATE NOCASE,
  Type smallint DEFAULT 0);
CREATE TABLE Country (
  ID INTEGER PRIMARY KEY AUTOINCREMENT, Landkode nvarchar(2) COLLATE NOCASE, Land nvarchar(50) COLLATE NOCASE);
INSERT INTO PostNr VALUES ('0150','OSLO','0301','03','01','OSLO'), ('0250','OSLO','0301','03','01','OSLO'),
  ('1300','SANDVIKA','3201','32','01','BÆRUM'), ('1606','FREDRIKSTAD','3107','31','07','FREDRIKSTAD'),
  ('2317','HAMAR','3403','34','03','HAMAR'), ('3015','DRAMMEN','3301','33','01','DRAMMEN'),
  ('3110','TØNSBERG','3905','39','05','TØNSBERG'), ('3724','SKIEN','4003','40','03','SKIEN'),
  ('4006','STAVANGER','1103','11','03','STAVANGER'), ('4612','KRISTIANSAND S','4204','42','04','KRISTIANSAND'),
  ('5003','BERGEN','4601','46','01','BERGEN'), ('6002','ÅLESUND','1508','15','08','ÅLESUND'),
  ('7010','TRONDHEIM','5001','50','01','TRONDHEIM'), ('8006','BODØ','1804','18','04','BODØ'),
  ('9008','TROMSØ','5501','55','01','TROMSØ'), ('9600','HAMMERFEST','5603','56','03','HAMMERFEST');
INSERT INTO Fylke VALUES ('03','Oslo'), ('11','Rogaland'), ('15','Møre og Romsdal'), ('18','Nordland'),
  ('31','Østfold'), ('32','Akershus'), ('33','Buskerud'), ('34','Innlandet'), ('39','Vestfold'), ('40','Telemark'),
  ('42','Agder'), ('46','Vestland'), ('50','Trøndelag'), ('55','Troms'), ('56','Finnmark');
INSERT INTO FargeSkala (Tekst, Farge, Type) VALUES ('VITA classical','A1',1), ('VITA classical','A2',1),
  ('VITA classical','A3',1), ('VITA classical','A3.5',1), ('VITA classical','A4',1), ('VITA classical','B1',1),
  ('VITA classical','B2',1), ('VITA classical','B3',1), ('VITA classical','B4',1), ('VITA classical','C1',1),
  ('VITA classical','C2',1), ('VITA classical','C3',1), ('VITA classical','C4',1), ('VITA classical','D2',1),
  ('VITA classical','D3',1), ('VITA classical','D4',1), ('Chromascop','110',2), ('Chromascop','120',2),
  ('Chromascop','130',2), ('Chromascop','140',2), ('Chromascop','210',2), ('Chromascop','220',2),
  ('Chromascop','230',2), ('Chromascop','240',2), ('Chromascop','310',2), ('Chromascop','320',2),
  ('Chromascop','330',2), ('Chromascop','340',2), ('Chromascop','410',2), ('Chromascop','420',2),
  ('Chromascop','430',2), ('Chromascop','440',2), ('Chromascop','510',2), ('Chromascop','520',2),
  ('Chromascop','530',2), ('Chromascop','540',2);
INSERT INTO Country (Landkode, Land) VALUES ('NO','Norge'), ('SE','Sverige'), ('DK','Danmark'), ('FI','Finland'),
  ('IS','Island'), ('DE','Tyskland'), ('GB','Storbritannia');
COMMIT;

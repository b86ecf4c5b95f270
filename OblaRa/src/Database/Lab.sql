-- The lab database of OblaRa (Initial Catalog, here the file FOLDER/NAME.mdb), as SQLite DDL for the ADODB
-- stand-in, which stands for the SQL Server the program was written for: build it with
--   sqlite3 FOLDER/Lab.mdb < Lab.sql
-- It is the database as it stood before the upgrade steps of mod_Database.StartBase (Ini.dbVer = 1); the first
-- start runs them and adds Pasient.Sluttet, Kontakt.RabOrdre, TSkjema.Notater and .Prioritet, Company.FaktGebyr,
-- Faktura.FaktGebyr and Worker.Grafikk. Tables and columns are those the program's code reads and writes (the
-- ADOX code in mod_CreateDB_ADO*.vb lacks some). Declared types are SQL Server's names, which the stand-in maps
-- to the values ADO gives (bit Boolean, int Integer, money Decimal, datetime Date ...); text compares as on
-- SQL Server without regard to case. Journal.BID/PID/RID/RefTBID, TSkjema.PID/TannMerk, Pasient.Fornavn/Postnr/
-- FDato/Persnr and Postadresseregister are read only by rpt_TSkjema, which nothing calls.
BEGIN;
CREATE TABLE Avdeling (
  ID INTEGER PRIMARY KEY AUTOINCREMENT, Navn nvarchar(50) COLLATE NOCASE);
CREATE TABLE Avvik (
  ID INTEGER PRIMARY KEY AUTOINCREMENT, WID int DEFAULT 0, KID int DEFAULT 0, NotaID int DEFAULT 0,
  Feiltype int DEFAULT 0, AvdelingID int DEFAULT 0, Dato datetime, AvvikID int DEFAULT 0, Aarsak ntext COLLATE NOCASE,
  Tiltak ntext COLLATE NOCASE, Godkjent bit DEFAULT 0, Reparasjon bit DEFAULT 0, Vrakes bit DEFAULT 0,
  BesluttetID int DEFAULT 0, GodkjentID int DEFAULT 0, Tidsfrist nvarchar(50) COLLATE NOCASE, Timer float DEFAULT 0,
  Hon money DEFAULT 0, Informert int DEFAULT 0, TSkjemaID int DEFAULT 0, ArbLinjerID int DEFAULT 0,
  AvvikBeskID int DEFAULT 0, AvvikTypeID int DEFAULT 0, UtfortID int DEFAULT 0, Omgjoring bit DEFAULT 0,
  Besk ntext COLLATE NOCASE, TiltakBesk ntext COLLATE NOCASE, Notater ntext COLLATE NOCASE);
CREATE TABLE AvvikBesk (
  ID INTEGER PRIMARY KEY AUTOINCREMENT, Tekst nvarchar(100) COLLATE NOCASE, Notater ntext COLLATE NOCASE);
CREATE TABLE AvvikType (
  ID INTEGER PRIMARY KEY AUTOINCREMENT, Tekst nvarchar(100) COLLATE NOCASE, Notater ntext COLLATE NOCASE);
CREATE TABLE Company (
  ID int NOT NULL DEFAULT 0 PRIMARY KEY, Navn nvarchar(100) COLLATE NOCASE, Adr1 nvarchar(50) COLLATE NOCASE,
  Adr2 nvarchar(50) COLLATE NOCASE, Post nvarchar(4) COLLATE NOCASE, Sted nvarchar(50) COLLATE NOCASE,
  Telefon1 nvarchar(20) COLLATE NOCASE, Telefon2 nvarchar(20) COLLATE NOCASE, Telefax nvarchar(20) COLLATE NOCASE,
  OrgNr nvarchar(15) COLLATE NOCASE, EPost nvarchar(100) COLLATE NOCASE, NFaktura int DEFAULT 0, NKred int DEFAULT 0,
  NOrdre int DEFAULT 0, NPas int DEFAULT 0, NKvitt int DEFAULT 0, NJobb int DEFAULT 0,
  Bankgiro nvarchar(15) COLLATE NOCASE, Postgiro nvarchar(15) COLLATE NOCASE, FaktDager smallint DEFAULT 0,
  AntFaktura smallint DEFAULT 1, AntNota smallint DEFAULT 1, PurreOverskrift nvarchar(50) COLLATE NOCASE,
  InkassoOverskrift nvarchar(50) COLLATE NOCASE, MvaSats int DEFAULT 0, Purredager smallint DEFAULT 0,
  Inkassodager smallint DEFAULT 0, Logo image, FakturaTekst nvarchar(255) COLLATE NOCASE,
  BankDager smallint DEFAULT 0, MinLoss float DEFAULT 0, NBooking int DEFAULT 0, Niom nvarchar(10) COLLATE NOCASE,
  Deklarasjon nvarchar(255) COLLATE NOCASE, UseOcr bit DEFAULT 0);
CREATE TABLE Faktura (
  ID INTEGER PRIMARY KEY AUTOINCREMENT, KID int DEFAULT 0, WID int DEFAULT 0, Navn nvarchar(50) COLLATE NOCASE,
  Adr1 nvarchar(50) COLLATE NOCASE, Adr2 nvarchar(50) COLLATE NOCASE, Post nvarchar(4) COLLATE NOCASE,
  Sted nvarchar(50) COLLATE NOCASE, Nr int DEFAULT 0, Nr2 int DEFAULT 0, Dato datetime, Forfall datetime,
  Hon money DEFAULT 0, RestBel money DEFAULT 0, Status int DEFAULT 0, Betalt bit DEFAULT 0, BetDato datetime,
  BankDato datetime, Slettet bit DEFAULT 0, PurreDato datetime, InkassoDato datetime, PurreForfall datetime,
  InkassoForfall datetime, Ocr nvarchar(50) COLLATE NOCASE, Kredit bit DEFAULT 0, RID int DEFAULT 0,
  SendtInkassoDato datetime);
CREATE TABLE FargeSkala (
  ID INTEGER PRIMARY KEY AUTOINCREMENT, Tekst nvarchar(50) COLLATE NOCASE, Farge nvarchar(8) COLLATE NOCASE,
  Type smallint DEFAULT 0);
CREATE TABLE Fylke (
  Fylkenr nvarchar(2) NOT NULL COLLATE NOCASE PRIMARY KEY, Fylkenavn nvarchar(16) COLLATE NOCASE);
CREATE TABLE Ini (
  ID INTEGER PRIMARY KEY AUTOINCREMENT, dbVer int DEFAULT 0, Bin image, YrCode nvarchar(100) COLLATE NOCASE);
CREATE TABLE Journal (
  ID INTEGER PRIMARY KEY AUTOINCREMENT, LinkID int DEFAULT 0, KID int DEFAULT 0, WID int DEFAULT 0,
  OrdreID int DEFAULT 0, FaktID int DEFAULT 0, KvittID int DEFAULT 0, SID int DEFAULT 0, TSkjemaID int DEFAULT 0,
  JobbNr int DEFAULT 0, Kode int DEFAULT 0, Dato datetime, Status nvarchar(2) COLLATE NOCASE,
  VareGruppeID int DEFAULT 0, VareNr nvarchar(20) COLLATE NOCASE, Batch nvarchar(20) COLLATE NOCASE,
  Tekst ntext COLLATE NOCASE, Tekst2 ntext COLLATE NOCASE, Faktureres bit DEFAULT 0, Fakturert bit DEFAULT 0,
  Slettet bit DEFAULT 0, Ant real DEFAULT 0, Pris money DEFAULT 0, Hon money DEFAULT 0, Mva bit DEFAULT 0,
  MvaSats real DEFAULT 0, MvaBel money DEFAULT 0, PrisMatr money DEFAULT 0, Rabatt real DEFAULT 0,
  ArbStatus smallint DEFAULT 0, Godkjent bit DEFAULT 0, VareID int DEFAULT 0, CodeX int DEFAULT 0, RefDato datetime,
  ProduktPris bit DEFAULT 0, BID int DEFAULT 0, PID int DEFAULT 0, RID int DEFAULT 0, RefTBID int DEFAULT 0);
CREATE TABLE JournalMatr (
  ID INTEGER PRIMARY KEY AUTOINCREMENT, LinkID int DEFAULT 0, KID int DEFAULT 0, WID int DEFAULT 0,
  TSkjemaID int DEFAULT 0, VareID int DEFAULT 0, VareGruppeID int DEFAULT 0, Dato datetime,
  VareNr nvarchar(20) COLLATE NOCASE, Batch nvarchar(20) COLLATE NOCASE, BatchID int DEFAULT 0,
  Tekst ntext COLLATE NOCASE, Tekst2 ntext COLLATE NOCASE, Ant real DEFAULT 0, Pris float DEFAULT 0,
  Hon float DEFAULT 0, Mva bit DEFAULT 0, MvaSats real DEFAULT 0, MvaBel float DEFAULT 0, PrisMatr float DEFAULT 0,
  Rabatt real DEFAULT 0, Farge nvarchar(5) COLLATE NOCASE, Slettet bit DEFAULT 0, MatrID int DEFAULT 0);
CREATE TABLE Kontakt (
  ID INTEGER PRIMARY KEY AUTOINCREMENT, RID int DEFAULT 0, KundeNr int DEFAULT 0,
  Kontakt nvarchar(100) COLLATE NOCASE, Tittel nvarchar(50) COLLATE NOCASE, FNavn nvarchar(50) COLLATE NOCASE,
  ENavn nvarchar(50) COLLATE NOCASE, Firma nvarchar(50) COLLATE NOCASE, Adr1 nvarchar(50) COLLATE NOCASE,
  Adr2 nvarchar(50) COLLATE NOCASE, Post nvarchar(4) COLLATE NOCASE, LAdr1 nvarchar(50) COLLATE NOCASE,
  LAdr2 nvarchar(50) COLLATE NOCASE, LPost nvarchar(4) COLLATE NOCASE, EMail nvarchar(100) COLLATE NOCASE,
  Merknad ntext COLLATE NOCASE, Tlf1 nvarchar(20) COLLATE NOCASE, Tlf2 nvarchar(20) COLLATE NOCASE,
  Mobil nvarchar(20) COLLATE NOCASE, TlfPriv nvarchar(20) COLLATE NOCASE, Info ntext COLLATE NOCASE,
  RabProd bit DEFAULT 0, RabSamle bit DEFAULT 0, PrisGruppe int DEFAULT 0, KundeGruppe int DEFAULT 0,
  KredDager int DEFAULT 0, Rabmin1 float DEFAULT 0, Rabmax1 float DEFAULT 0, Rabmin2 float DEFAULT 0,
  Rabmax2 float DEFAULT 0, Rabmin3 float DEFAULT 0, Rabmax3 float DEFAULT 0, Rabmin4 float DEFAULT 0,
  Rabmax4 float DEFAULT 0, Rabmin5 float DEFAULT 0, Rabmax5 float DEFAULT 0, Rabatt1 float DEFAULT 0,
  Rabatt2 float DEFAULT 0, Rabatt3 float DEFAULT 0, Rabatt4 float DEFAULT 0, Rabatt5 float DEFAULT 0,
  EPost nvarchar(100) COLLATE NOCASE);
CREATE TABLE lnkVareMatr (
  ID INTEGER PRIMARY KEY AUTOINCREMENT, VareID int DEFAULT 0, MatrID int DEFAULT 0);
CREATE TABLE lnkVarePros (
  ID INTEGER PRIMARY KEY AUTOINCREMENT, ProsedyreID int DEFAULT 0, VareID int DEFAULT 0, Prioritet int DEFAULT 0,
  Prosedyre nvarchar(50) COLLATE NOCASE);
CREATE TABLE MatrGruppe (
  ID INTEGER PRIMARY KEY AUTOINCREMENT, Tekst nvarchar(20) COLLATE NOCASE);
CREATE TABLE MatrTypePris (
  ID INTEGER PRIMARY KEY AUTOINCREMENT, MatrTypeID int DEFAULT 0, Dato datetime, Pris money DEFAULT 0,
  Mva bit DEFAULT 0);
CREATE TABLE OrdreStatus (
  ID INTEGER PRIMARY KEY AUTOINCREMENT, StatusID int DEFAULT 0, Status nvarchar(50) COLLATE NOCASE);
CREATE TABLE Pasient (
  ID INTEGER PRIMARY KEY AUTOINCREMENT, Ref nvarchar(10) COLLATE NOCASE, Navn nvarchar(50) COLLATE NOCASE,
  Adr1 nvarchar(50) COLLATE NOCASE, Adr2 nvarchar(50) COLLATE NOCASE, Post nvarchar(4) COLLATE NOCASE,
  Fornavn nvarchar(50) COLLATE NOCASE, Postnr nvarchar(4) COLLATE NOCASE, FDato datetime,
  Persnr nvarchar(5) COLLATE NOCASE);
CREATE TABLE Postadresseregister (
  Postnr nvarchar(4) NOT NULL COLLATE NOCASE PRIMARY KEY, Poststedsnavn nvarchar(50) COLLATE NOCASE);
CREATE TABLE PostNr (
  Postnr nvarchar(4) NOT NULL COLLATE NOCASE PRIMARY KEY, Poststedsnavn nvarchar(50) COLLATE NOCASE,
  Kommunekode nvarchar(4) COLLATE NOCASE, Fylke nvarchar(2) COLLATE NOCASE, Kommune nvarchar(2) COLLATE NOCASE,
  Kommunenavn nvarchar(50) COLLATE NOCASE);
CREATE TABLE Prosedyrer (
  ID INTEGER PRIMARY KEY AUTOINCREMENT, Prosedyrenr nvarchar(50) COLLATE NOCASE, Prosedyre nvarchar(50) COLLATE NOCASE);
CREATE TABLE SamleFaktura (
  ID INTEGER PRIMARY KEY AUTOINCREMENT, OrdreID int DEFAULT 0, KID int DEFAULT 0, FaktID int DEFAULT 0,
  VareSum money DEFAULT 0, MvaHon money DEFAULT 0, NonMvaHon money DEFAULT 0, MvaSats real DEFAULT 0,
  MvaBel money DEFAULT 0, TotalSum money DEFAULT 0, RabPro real DEFAULT 0, RabBel money DEFAULT 0,
  FaktMvaBel money DEFAULT 0, MvaRabBel money DEFAULT 0, NonMvaRabBel money DEFAULT 0, FaktHon money DEFAULT 0);
CREATE TABLE Timebok (
  ID INTEGER PRIMARY KEY AUTOINCREMENT, KID int DEFAULT 0, WID int DEFAULT 0, OppMID int DEFAULT 0, Dato datetime,
  Fra datetime, Til datetime, Lengde int DEFAULT 0, Tekst ntext COLLATE NOCASE, TSkjemaID int DEFAULT 0,
  Bok smallint DEFAULT 0);
CREATE TABLE TJournal (
  ID INTEGER PRIMARY KEY AUTOINCREMENT, SkjemaID int DEFAULT 0, Tann smallint DEFAULT 0, Kode int DEFAULT 0,
  Imp bit DEFAULT 0, Klamme bit DEFAULT 0, Feste bit DEFAULT 0);
CREATE TABLE TSkjema (
  ID INTEGER PRIMARY KEY AUTOINCREMENT, KID int DEFAULT 0, WID int DEFAULT 0, OrdreID int DEFAULT 0,
  PasientID int DEFAULT 0, JobbNr int DEFAULT 0, Innmeldt datetime, Ferdig datetime, Provet datetime, Ut datetime,
  Arbeid ntext COLLATE NOCASE, Farge ntext COLLATE NOCASE, Kommentar ntext COLLATE NOCASE,
  Vedlegg ntext COLLATE NOCASE, PasNavn nvarchar(100) COLLATE NOCASE, PasFDato datetime, PasNr int DEFAULT 0,
  TeknKommentar ntext COLLATE NOCASE, Avsluttet bit DEFAULT 0, ArbBesk ntext COLLATE NOCASE, Bok smallint DEFAULT 0,
  StatusID smallint DEFAULT 0, Referanse nvarchar(50) COLLATE NOCASE, Omgjoring bit DEFAULT 0,
  Omgjoring2 nvarchar(50) COLLATE NOCASE, AvtaltPris bit DEFAULT 0, AvtaltPris2 money DEFAULT 0, Sum money DEFAULT 0,
  Besk ntext COLLATE NOCASE, AntModeller smallint DEFAULT 0, FargeSkala smallint DEFAULT 0,
  FargeKode smallint DEFAULT 0, BoksNr int DEFAULT 0, optValg smallint DEFAULT 0, PKlokke datetime,
  Kjonn smallint DEFAULT 0, StandardOrdre bit DEFAULT 0, NotaTekst ntext COLLATE NOCASE, Ansatt0 int DEFAULT 0,
  Ansatt1 int DEFAULT 0, Ansatt2 int DEFAULT 0, Ansatt3 int DEFAULT 0, Avd0 int DEFAULT 0, Avd1 int DEFAULT 0,
  Avd2 int DEFAULT 0, Avd3 int DEFAULT 0, FaktID int DEFAULT 0, FaktKlarDato datetime, KreditertFaktID int DEFAULT 0,
  KreditertOrdreID int DEFAULT 0, PID int DEFAULT 0, TannMerk nvarchar(8) COLLATE NOCASE);
CREATE TABLE Vare (
  ID INTEGER PRIMARY KEY AUTOINCREMENT, GruppeID int DEFAULT 0, VareNr nvarchar(20) COLLATE NOCASE,
  Batch nvarchar(20) COLLATE NOCASE, Tekst nvarchar(255) COLLATE NOCASE, KostPris float DEFAULT 0,
  Pris1 float DEFAULT 0, Pris2 float DEFAULT 0, Pris3 float DEFAULT 0, Innhold nvarchar(100) COLLATE NOCASE,
  Mva bit DEFAULT 0, Pris float DEFAULT 0, Pris1b float DEFAULT 0, Pris2b float DEFAULT 0, Pris3b float DEFAULT 0,
  ProduktPris bit DEFAULT 0, VareGruppeID int DEFAULT 0);
CREATE TABLE VareGruppe (
  ID INTEGER PRIMARY KEY AUTOINCREMENT, Tekst nvarchar(15) COLLATE NOCASE, Knapp smallint DEFAULT 0,
  Inaktiv bit DEFAULT 0);
CREATE TABLE VareMatr (
  ID INTEGER PRIMARY KEY AUTOINCREMENT, VareNr nvarchar(10) COLLATE NOCASE, Tekst nvarchar(100) COLLATE NOCASE,
  Innhold nvarchar(100) COLLATE NOCASE, Kode ntext COLLATE NOCASE, Type smallint DEFAULT 0, Pris money DEFAULT 0,
  GruppeID int DEFAULT 0, LeverandorID int DEFAULT 0, Mva bit DEFAULT 0, KostPris float DEFAULT 0,
  Pris1 float DEFAULT 0, Pris2 float DEFAULT 0, Pris3 float DEFAULT 0);
CREATE TABLE VareMatrBatch (
  ID INTEGER PRIMARY KEY AUTOINCREMENT, MatrTypeID int DEFAULT 0, BatchTekst nvarchar(15) COLLATE NOCASE,
  Farge nvarchar(10) COLLATE NOCASE, FargeKode nvarchar(5) COLLATE NOCASE, Status smallint DEFAULT 0,
  LagerDato datetime, AapnetDato datetime, TomDato datetime, ArbStasjonID int DEFAULT 0, Notat ntext COLLATE NOCASE,
  HoldDato datetime);
CREATE TABLE VGTekst (
  ID INTEGER PRIMARY KEY AUTOINCREMENT, Tekst nvarchar(50) COLLATE NOCASE);
CREATE TABLE Worker (
  ID int NOT NULL DEFAULT 0 PRIMARY KEY, Nr nvarchar(2) COLLATE NOCASE, Navn nvarchar(50) COLLATE NOCASE,
  Telefon nvarchar(50) COLLATE NOCASE, EPost nvarchar(50) COLLATE NOCASE, Access smallint DEFAULT 0,
  Passord nvarchar(50) COLLATE NOCASE, Stilling nvarchar(50) COLLATE NOCASE, Aktiv bit DEFAULT 0,
  FNavn nvarchar(50) COLLATE NOCASE, ENavn nvarchar(50) COLLATE NOCASE, GmlENavn nvarchar(50) COLLATE NOCASE,
  TimebokFarge nvarchar(20) COLLATE NOCASE);
-- A new order written without a job number (frm_NyNota reads it back after the insert) takes the next one from
-- Company.NJobb, the counter mod_Counter.NesteJobb gives credit notes and imports from (0 counts as 1).
CREATE TRIGGER TSkjema_JobbNr AFTER INSERT ON TSkjema WHEN IFNULL(NEW.JobbNr, 0) = 0
BEGIN UPDATE Company SET NJobb = MAX(IFNULL(NJobb, 0), 1) + 1;
UPDATE TSkjema SET JobbNr = (SELECT NJobb - 1 FROM Company) WHERE ID = NEW.ID; END;
-- An order that becomes ready for invoicing (StatusID 3) gets that day as FaktKlarDato, which Faktura selects by.
CREATE TRIGGER TSkjema_FaktKlarNy AFTER INSERT ON TSkjema WHEN NEW.StatusID = 3
BEGIN UPDATE TSkjema SET FaktKlarDato = date('now', 'localtime') || ' 00:00:00' WHERE ID = NEW.ID; END;
CREATE TRIGGER TSkjema_FaktKlar AFTER UPDATE OF StatusID ON TSkjema WHEN NEW.StatusID = 3 AND OLD.StatusID IS NOT 3
BEGIN UPDATE TSkjema SET FaktKlarDato = date('now', 'localtime') || ' 00:00:00' WHERE ID = NEW.ID; END;
-- Seed rows the start needs. Ini: the version row, no licence (Bin and YrCode stay NULL). Company: the one company
-- row (counters start at 0). Worker: one active administrator (Access 1) with a blank password.
INSERT INTO Ini (dbVer) VALUES (1);
INSERT INTO Company (ID, Navn, Adr1, Adr2, Post, Sted, Telefon1, Telefon2, Telefax, OrgNr, EPost, Bankgiro, Postgiro,
  FaktDager, AntFaktura, AntNota, MvaSats, Purredager, Inkassodager, BankDager, MinLoss, FakturaTekst)
  VALUES (1, 'Demo Tannteknikk AS', 'Storgata 1', '', '0150', 'OSLO', '', '', '', '', '', '', '', 10, 1, 1, 25, 10, 10,
  7, 0.99, '');
INSERT INTO Worker (ID, Nr, Navn, FNavn, ENavn, Passord, Access, Aktiv, Stilling, EPost, Telefon)
  VALUES (111111, '01', 'Administrator', 'Administrator', '', '', 1, 1, '', '', '');
COMMIT;

-- Schema of the SQL Server stand-in (see sqlserver.sh): the login, databases and tables that the program's plain SQL names, empty.
CREATE USER IF NOT EXISTS 'sa'@'%' IDENTIFIED BY 'sa_haslo';
CREATE USER IF NOT EXISTS 'sa'@'localhost' IDENTIFIED BY 'sa_haslo';
GRANT ALL PRIVILEGES ON *.* TO 'sa'@'%' WITH GRANT OPTION;
GRANT ALL PRIVILEGES ON *.* TO 'sa'@'localhost' WITH GRANT OPTION;
CREATE DATABASE IF NOT EXISTS baza;
CREATE DATABASE IF NOT EXISTS CDN;
CREATE DATABASE IF NOT EXISTS dbo;

-- accounting system (ConnectionStringOptima): contacts window, contact lookup, clearing settlements
CREATE TABLE IF NOT EXISTS CDN.Kontrahenci (GIDNumer int NULL, Kod varchar(255) NULL, Akronim varchar(255) NULL, UNIP varchar(50) NULL,
    PESEL varchar(50) NULL, dostep int NULL, Status int NULL, Knt_Kod varchar(255) NULL, Knt_Nazwa1 varchar(255) NULL,
    Knt_Miasto varchar(255) NULL, Knt_KodP varchar(50) NULL, Knt_Ulica varchar(255) NULL);
CREATE TABLE IF NOT EXISTS baza.KntKartoteki (KntId int NULL, KntNumer varchar(255) NULL, KntNazwa1 varchar(255) NULL,
    KntNazwa2 varchar(255) NULL, KntNip varchar(50) NULL);
CREATE TABLE IF NOT EXISTS baza.KntDodatki (KtmId int NULL, KnDKntId int NULL);
CREATE TABLE IF NOT EXISTS baza.Waluta_Sigen (WS_DokumentTyp int NULL, WS_DokEwID int NULL, WS_RozliczenieOpis varchar(255) NULL);

-- station system (station connection strings, ConneciotnStringSygnity): contacts window, document lists, VAT export
CREATE TABLE IF NOT EXISTS dbo.Kontrahenci (KontrahId int NULL, Nazwa varchar(255) NULL, NIP varchar(50) NULL);
CREATE TABLE IF NOT EXISTS baza.r_dokumentynag (DokOpiekunKodApex varchar(255) NULL, KntKod varchar(255) NULL);
CREATE TABLE IF NOT EXISTS baza.r_kontrahenci (Kntkod varchar(255) NULL, KntNazwa1 varchar(255) NULL);
CREATE TABLE IF NOT EXISTS baza.repo_faktury_VAT_lista_akt (id int NULL, NrDokumentuTX varchar(255) NULL, TypNagl varchar(255) NULL,
    Account varchar(255) NULL, Kontrahent_Nazwa_NIP varchar(255) NULL, TerminRT varchar(255) NULL, Data_wystaw datetime NULL,
    Data_plat datetime NULL);
CREATE TABLE IF NOT EXISTS baza.repo_faktury_data_dok (id_akt int NULL, Data_dok varchar(50) NULL);
CREATE TABLE IF NOT EXISTS baza.repo_faktury_VAT_wiersze (id int NULL, NrPozycji int NULL, nr_pozycji_naglowka_symf decimal(18,4) NULL,
    Wartosc_1 decimal(18,4) NULL, Wartosc_2 decimal(18,4) NULL);
CREATE TABLE IF NOT EXISTS baza.repo_faktury_VAT_naglowki (id int NULL);

-- import view (ConneciotnStringGardero)
CREATE TABLE IF NOT EXISTS baza.VS42_CR_IMPORT_VIEW (VA_NR_DOK varchar(50) NULL, CK_TRYB_PLATN varchar(255) NULL);

-- settlement screen (ConnectionStringRozliczenia)
CREATE TABLE IF NOT EXISTS baza.CDN_AtrybutyWskazniki (Atk_AtkId int NULL, atpatp_ID int NULL, AUTO varchar(255) NULL,
    NACZEPA varchar(255) NULL, KIEROWCA varchar(255) NULL, DATA1 varchar(50) NULL, LICZNIK_START decimal(18,4) NULL,
    LICZNIK_KONIEC decimal(18,4) NULL, ODZEROWANIE decimal(18,4) NULL, WYLANE decimal(18,4) NULL, ROZNICA decimal(18,4) NULL,
    WYSTAWCA varchar(255) NULL);
CREATE TABLE IF NOT EXISTS baza.CDN_AtrybutyWartosci (ATR_AtkId int NULL, ATP_AtpId int NULL);
CREATE TABLE IF NOT EXISTS baza.CDN_AtrybutyPozycje (ATK_AtkId int NULL);
CREATE TABLE IF NOT EXISTS baza.CDN_PRZELEWY (ATP_AtpId int NULL);
CREATE TABLE IF NOT EXISTS baza.DostepneTowary (Id INT NOT NULL PRIMARY KEY, Nazwa VARCHAR(100) NOT NULL);
CREATE TABLE IF NOT EXISTS baza.DostepneMagazyny (Id INT NOT NULL PRIMARY KEY, Nazwa VARCHAR(100) NOT NULL);
CREATE TABLE IF NOT EXISTS baza.CDN_Pomocnicza (numer1 int NULL, typ int NULL);
CREATE TABLE IF NOT EXISTS baza.ZamowieniaTowaryWydane (ZamowienieId INT NOT NULL, ilosc DECIMAL(18,3) NOT NULL, kartaNr INT NOT NULL, magazyn VARCHAR(100) NOT NULL);

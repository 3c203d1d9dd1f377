-- Schema of the SQL Server stand-in (see sqlserver.sh): the login, databases and tables that the program's plain SQL names, empty.
CREATE USER IF NOT EXISTS 'sa'@'%' IDENTIFIED BY 'sa_haslo';
CREATE USER IF NOT EXISTS 'sa'@'localhost' IDENTIFIED BY 'sa_haslo';
GRANT ALL PRIVILEGES ON *.* TO 'sa'@'%';
GRANT ALL PRIVILEGES ON *.* TO 'sa'@'localhost';
CREATE DATABASE IF NOT EXISTS baza;
-- settlement screen
CREATE TABLE IF NOT EXISTS baza.DostepneTowary (Id INT NOT NULL PRIMARY KEY, Nazwa VARCHAR(100) NOT NULL);
CREATE TABLE IF NOT EXISTS baza.DostepneMagazyny (Id INT NOT NULL PRIMARY KEY, Nazwa VARCHAR(100) NOT NULL);
CREATE TABLE IF NOT EXISTS baza.ZamowieniaTowaryWydane (ZamowienieId INT NOT NULL, ilosc DECIMAL(18,3) NOT NULL, kartaNr INT NOT NULL, magazyn VARCHAR(100) NOT NULL);

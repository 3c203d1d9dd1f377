-- Schema of the SQL Server stand-in (see sqlserver.sh): the login, databases and tables that the program's plain SQL names, empty.
CREATE USER IF NOT EXISTS 'sa'@'%' IDENTIFIED BY 'sa_haslo';
CREATE USER IF NOT EXISTS 'sa'@'localhost' IDENTIFIED BY 'sa_haslo';
GRANT ALL PRIVILEGES ON *.* TO 'sa'@'%';
GRANT ALL PRIVILEGES ON *.* TO 'sa'@'localhost';
CREATE DATABASE IF NOT EXISTS baza;

-- Stand-in for the maker's licence server (a MySQL server on the internet), for the local
-- MariaDB: its database, the user of the setting ServidorConnectionString and the table
-- TEMPORAL that Mensaje.Servidor reads. TEMPORAL holds no rows and its user may not insert
-- any, so every licence is refused.
CREATE DATABASE IF NOT EXISTS LICENCIAS;
CREATE TABLE IF NOT EXISTS LICENCIAS.TEMPORAL (ID INT AUTO_INCREMENT PRIMARY KEY, PRODUCT VARCHAR(20), LICENSE VARCHAR(20), ESTADO VARCHAR(2), FECHA VARCHAR(30));
CREATE USER IF NOT EXISTS 'licencias'@'localhost' IDENTIFIED BY 'licencias';
GRANT SELECT, UPDATE ON LICENCIAS.TEMPORAL TO 'licencias'@'localhost';

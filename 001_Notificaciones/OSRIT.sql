-- Local database of Notificaciones: the licence record ISIUX that Mensaje shows and writes,
-- and the user of the setting OSRITConnectionString.
CREATE DATABASE IF NOT EXISTS OSRIT;
CREATE TABLE IF NOT EXISTS OSRIT.ISIUX (A VARCHAR(64), B VARCHAR(64), C VARCHAR(64));
INSERT INTO OSRIT.ISIUX (A, B, C) SELECT '1', '2', '3' FROM DUAL WHERE NOT EXISTS (SELECT * FROM OSRIT.ISIUX);
CREATE USER IF NOT EXISTS 'osrit'@'localhost' IDENTIFIED BY 'osrit';
GRANT SELECT, UPDATE ON OSRIT.ISIUX TO 'osrit'@'localhost';

-- Usuario de la aplicación (MySql.Data entra por TCP a 127.0.0.1:3306 con mysql_native_password).
-- Se carga como root: mariadb -uroot < usuario.sql
CREATE OR REPLACE USER 'tpv'@'localhost' IDENTIFIED VIA mysql_native_password USING PASSWORD('tpv');
CREATE OR REPLACE USER 'tpv'@'127.0.0.1' IDENTIFIED VIA mysql_native_password USING PASSWORD('tpv');
GRANT ALL ON dallavan.* TO 'tpv'@'localhost', 'tpv'@'127.0.0.1';
GRANT ALL ON dallavan_test.* TO 'tpv'@'localhost', 'tpv'@'127.0.0.1';

-- The station's own database, in its plainest form: the day's totalizers, sales summary
-- (condensado), fuel purchases, tank inventory and adjustments, each read by its
-- sp_UA_*_Estadistica procedure for one day (parameter Fecha), with a few sample days.
-- Products: 1 Premium, 2 Magna, 3 Diesel.
CREATE DATABASE IF NOT EXISTS ua;
CREATE USER IF NOT EXISTS 'obroto'@'localhost' IDENTIFIED BY 'obroto';
GRANT SELECT, EXECUTE ON ua.* TO 'obroto'@'localhost';
USE ua;

DROP TABLE IF EXISTS totalizadores, condensado, compras, inventario, ajuste;
CREATE TABLE totalizadores (dia DATE NOT NULL, producto INT NOT NULL, litros DECIMAL(12,2) NOT NULL);
-- intTipoConcepto: 1 fuel sale (intConcepto = product), 2 additives, 3 lubricants.
CREATE TABLE condensado (dia DATE NOT NULL, intTipoConcepto INT NOT NULL, bitVentaPago BIT NOT NULL,
  intConcepto INT NOT NULL, dblCantidad DECIMAL(12,2) NOT NULL, dblImporte DECIMAL(12,2) NOT NULL);
CREATE TABLE compras (dia DATE NOT NULL, producto INT NOT NULL, remision VARCHAR(20) NOT NULL,
  litros DECIMAL(12,2) NOT NULL, turno INT NOT NULL, aumento DECIMAL(12,2) NOT NULL, folioRecepcion INT NOT NULL);
CREATE TABLE inventario (dia DATE NOT NULL, Tanque INT NOT NULL, Producto INT NOT NULL, Volumen DECIMAL(12,2) NOT NULL);
CREATE TABLE ajuste (dia DATE NOT NULL, producto INT NOT NULL, litros DECIMAL(12,2) NOT NULL);

INSERT INTO totalizadores VALUES
 ('2026-12-10', 1, 5120.50), ('2026-12-10', 2, 11870.25), ('2026-12-10', 3, 3950.00),
 ('2026-12-11', 1, 4980.00), ('2026-12-11', 2, 12010.75);
INSERT INTO condensado VALUES
 ('2026-12-10', 1, 0, 1, 5110.50, 122652.00), ('2026-12-10', 1, 0, 2, 11850.25, 272555.75),
 ('2026-12-10', 1, 0, 3, 3950.00, 95590.00), ('2026-12-10', 1, 1, 2, 500.00, 11500.00),
 ('2026-12-10', 2, 0, 0, 14, 1680.00), ('2026-12-10', 3, 0, 0, 6, 1140.00),
 ('2026-12-11', 1, 0, 1, 4980.00, 119520.00), ('2026-12-11', 1, 0, 2, 12010.75, 276247.25),
 ('2026-12-11', 2, 0, 0, 9, 1080.00);
INSERT INTO compras VALUES
 ('2026-12-10', 2, 'R-1001', 20000.00, 1, 19950.00, 501),
 ('2026-12-10', 3, 'R-1002', 10000.00, 2, 10010.00, 502);
INSERT INTO inventario VALUES
 ('2026-12-10', 1, 1, 14800.00), ('2026-12-10', 2, 2, 31250.50), ('2026-12-10', 3, 3, 18400.00),
 ('2026-12-11', 1, 1, 9820.00), ('2026-12-11', 2, 2, 19240.00), ('2026-12-11', 3, 3, 18400.00);
INSERT INTO ajuste VALUES ('2026-12-10', 2, -15.00);

DROP PROCEDURE IF EXISTS sp_UA_Totalizadores_Estadistica;
DROP PROCEDURE IF EXISTS sp_UA_Condensado_Estadistica;
DROP PROCEDURE IF EXISTS sp_UA_Compras_Estadistica;
DROP PROCEDURE IF EXISTS sp_UA_Inventario_Estadistica;
DROP PROCEDURE IF EXISTS sp_UA_Ajuste_Estadistica;
CREATE PROCEDURE sp_UA_Totalizadores_Estadistica(IN Fecha DATE)
  SELECT producto, litros FROM totalizadores WHERE dia = Fecha ORDER BY producto;
CREATE PROCEDURE sp_UA_Condensado_Estadistica(IN Fecha DATE)
  SELECT intTipoConcepto, CAST(bitVentaPago AS UNSIGNED) AS bitVentaPago, intConcepto, dblCantidad, dblImporte
  FROM condensado WHERE dia = Fecha ORDER BY intTipoConcepto, intConcepto;
CREATE PROCEDURE sp_UA_Compras_Estadistica(IN Fecha DATE)
  SELECT producto, remision, litros, turno, aumento, folioRecepcion FROM compras WHERE dia = Fecha ORDER BY folioRecepcion;
CREATE PROCEDURE sp_UA_Inventario_Estadistica(IN Fecha DATE)
  SELECT Tanque, Producto, Volumen FROM inventario WHERE dia = Fecha ORDER BY Tanque;
CREATE PROCEDURE sp_UA_Ajuste_Estadistica(IN Fecha DATE)
  SELECT producto, litros FROM ajuste WHERE dia = Fecha ORDER BY producto;

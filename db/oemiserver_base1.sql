-- The mod server's database that Form1 reads: one table of buses, one of maps. Form1 reads
-- rows by ID 1 up to the row count, so IDs run from 1 with no gap.
CREATE DATABASE IF NOT EXISTS oemiserver_base1 CHARACTER SET utf8mb4;
USE oemiserver_base1;
CREATE TABLE IF NOT EXISTS autobusy (
  ID INT NOT NULL PRIMARY KEY,
  nazwa VARCHAR(255) NOT NULL,
  autor VARCHAR(255) NOT NULL,
  waga VARCHAR(50) NOT NULL,
  foto VARCHAR(1024) NOT NULL,
  downlink VARCHAR(1024) NOT NULL,
  infopol TEXT NOT NULL,
  infoang TEXT NOT NULL,
  lokalizacja VARCHAR(1024) NOT NULL
) CHARACTER SET utf8mb4;
CREATE TABLE IF NOT EXISTS mapy LIKE autobusy;

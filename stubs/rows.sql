-- Stand-in for the mod server's content: two buses and two maps, whose photos and zips the
-- start command serves on 127.0.0.1:8765. Loading it again replaces the rows.
USE oemiserver_base1;
DELETE FROM autobusy;
DELETE FROM mapy;
INSERT INTO autobusy VALUES
(1, 'Autobus Miejski 12', 'Jan Kowalski', '1 KB', 'http://127.0.0.1:8765/foto.png', 'http://127.0.0.1:8765/Autobus1.zip', 'Dwudrzwiowy autobus miejski.', 'A two-door city bus.', '/vehicles/Autobus1'),
(2, 'Autobus Przegubowy 18', 'Anna Nowak', '1 KB', 'http://127.0.0.1:8765/foto.png', 'http://127.0.0.1:8765/Autobus2.zip', 'Przegubowy autobus z trojgiem drzwi.', 'An articulated bus with three doors.', '/vehicles/Autobus2');
INSERT INTO mapy VALUES
(1, 'Miasto Testowe', 'Jan Kowalski', '1 KB', 'http://127.0.0.1:8765/foto.png', 'http://127.0.0.1:8765/Mapa1.zip', 'Małe miasto z dwiema liniami.', 'A small town with two lines.', '/maps/Mapa1'),
(2, 'Wieś Podmiejska', 'Anna Nowak', '1 KB', 'http://127.0.0.1:8765/foto.png', 'http://127.0.0.1:8765/Mapa2.zip', 'Podmiejska trasa przez trzy wsie.', 'A suburban route through three villages.', '/maps/Mapa2');

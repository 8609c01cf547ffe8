CREATE TABLE BKLprint (id INTEGER PRIMARY KEY AUTOINCREMENT NOT NULL, Qso_id VARCHAR(200), swl VARCHAR(50), omcall VARCHAR(100), mycall VARCHAR(50), qso_date VARCHAR(50), timeutc VARCHAR(30), bands VARCHAR(30), modes VARCHAR(50), rst_sent VARCHAR(50), PSETNX VARCHAR(50));
INSERT INTO BKLprint (Qso_id, swl, omcall, mycall, qso_date, timeutc, bands, modes, rst_sent, PSETNX) VALUES
('1', '', 'N0CALL', 'N1CALL', '2020/05/01', '12:00', '20M', 'SSB', '59', 'TNX QSL'),
('2', '', 'N0CALL', 'N1CALL', '2020/05/02', '13:30', '40M', 'CW', '599', 'TNX QSL'),
('3', '', 'DL0TEST', 'N1CALL', '2020/05/03', '08:15', '15M', 'RTTY', '599', 'PSE QSL');

-- The airport line's stations and timetable as the rail operator sends them (Timetable.vb says
-- what each column holds). Loaded when a run asks for it: TabsServer.exe PORT FOLDER timetable.sql
INSERT OR IGNORE INTO stations (id, name) VALUES (1, 'Central');
INSERT OR IGNORE INTO stations (id, name) VALUES (2, 'South Bank');
INSERT OR IGNORE INTO stations (id, name) VALUES (3, 'Gold Coast');
INSERT OR IGNORE INTO stations (id, name) VALUES (4, 'Ipswich');
INSERT OR IGNORE INTO timetable (id, trainnumber, direction, stationid, days, domestictime, internationaltime) VALUES (1, 'A101', 0, 3, 'YYYYYNN', '05:40', '05:44');
INSERT OR IGNORE INTO timetable (id, trainnumber, direction, stationid, days, domestictime, internationaltime) VALUES (2, 'A103', 0, 1, 'YYYYYYY', '07:10', '07:14');
INSERT OR IGNORE INTO timetable (id, trainnumber, direction, stationid, days, domestictime, internationaltime) VALUES (3, 'A105', 0, 4, 'YYYYYNN', '09:25', '09:29');
INSERT OR IGNORE INTO timetable (id, trainnumber, direction, stationid, days, domestictime, internationaltime) VALUES (4, 'A107', 0, 3, 'NNNNNYY', '11:00', '11:04');
INSERT OR IGNORE INTO timetable (id, trainnumber, direction, stationid, days, domestictime, internationaltime) VALUES (5, 'A109', 0, 2, 'YYYYYYY', '14:35', '14:39');
INSERT OR IGNORE INTO timetable (id, trainnumber, direction, stationid, days, domestictime, internationaltime) VALUES (6, 'A111', 0, 3, 'YYYYYYY', '18:50', '18:54');
INSERT OR IGNORE INTO timetable (id, trainnumber, direction, stationid, days, domestictime, internationaltime) VALUES (7, 'B202', 1, 3, 'YYYYYNN', '06:32', '06:28');
INSERT OR IGNORE INTO timetable (id, trainnumber, direction, stationid, days, domestictime, internationaltime) VALUES (8, 'B204', 1, 1, 'YYYYYYY', '08:47', '08:43');
INSERT OR IGNORE INTO timetable (id, trainnumber, direction, stationid, days, domestictime, internationaltime) VALUES (9, 'B206', 1, 4, 'NNNNNYY', '10:17', '10:13');
INSERT OR IGNORE INTO timetable (id, trainnumber, direction, stationid, days, domestictime, internationaltime) VALUES (10, 'B208', 1, 2, 'YYYYYYY', '13:02', '12:58');
INSERT OR IGNORE INTO timetable (id, trainnumber, direction, stationid, days, domestictime, internationaltime) VALUES (11, 'B210', 1, 3, 'YYYYYYY', '17:22', '17:18');

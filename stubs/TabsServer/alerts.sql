-- Alerts as other systems raise them today (Alerts.vb says what each column holds), with the rail
-- operator's train changes that the train alerts point to. Loaded when a run asks for it, after
-- timetable.sql: TabsServer.exe PORT FOLDER timetable.sql alerts.sql
INSERT OR IGNORE INTO trainchanges (id, traindate, trainnumber, minutes, cancelled) VALUES (1, date('now', 'localtime'), 'A103', 25, 0);
INSERT OR IGNORE INTO trainchanges (id, traindate, trainnumber, minutes, cancelled) VALUES (2, date('now', 'localtime'), 'A109', 0, 1);
INSERT OR IGNORE INTO trainchanges (id, traindate, trainnumber, minutes, cancelled) VALUES (3, date('now', 'localtime'), 'A111', 5, 0);
INSERT OR IGNORE INTO alerts (id, class, alertdate, alerttime, remoteid) VALUES (1, 8, date('now', 'localtime'), '06:40', '1');
INSERT OR IGNORE INTO alerts (id, class, alertdate, alerttime, remoteid) VALUES (2, 9, date('now', 'localtime'), '06:45', '2');
INSERT OR IGNORE INTO alerts (id, class, alertdate, alerttime, remoteid) VALUES (3, 8, date('now', 'localtime'), '07:05', '3');
INSERT OR IGNORE INTO alerts (id, class, alertdate, alerttime, remoteid) VALUES (4, 6, date('now', 'localtime'), '08:00', '');
INSERT OR IGNORE INTO alerts (id, class, alertdate, alerttime, remoteid) VALUES (5, 3, date('now', 'localtime'), '09:10', '1000001');

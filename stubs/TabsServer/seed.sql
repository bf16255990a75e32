-- The least data a first login needs: role 0 is an administrator, 1 an editor.
INSERT OR IGNORE INTO users (id, username, password, fullname, role) VALUES (1, 'admin', 'admin123', 'Alice Admin', 0);
INSERT OR IGNORE INTO users (id, username, password, fullname, role) VALUES (2, 'editor', 'editor123', 'Eddie Editor', 1);
-- The QR suburban stations: the railway's list, which reaches the real server from elsewhere.
INSERT OR IGNORE INTO qr_stations (id, StationName) VALUES (1, 'Central'), (2, 'Roma Street'), (3, 'Fortitude Valley'),
    (4, 'Bowen Hills'), (5, 'Eagle Junction'), (6, 'Nundah'), (7, 'Northgate'), (8, 'Sandgate');

-- The least data a first login needs: role 0 is an administrator, 1 an editor.
INSERT OR IGNORE INTO users (id, username, password, fullname, role) VALUES (1, 'admin', 'admin123', 'Alice Admin', 0);
INSERT OR IGNORE INTO users (id, username, password, fullname, role) VALUES (2, 'editor', 'editor123', 'Eddie Editor', 1);
-- The QR suburban stations: the railway's list, which reaches the real server from elsewhere.
INSERT OR IGNORE INTO qr_stations (id, StationName) VALUES (1, 'Central'), (2, 'Roma Street'), (3, 'Fortitude Valley'),
    (4, 'Bowen Hills'), (5, 'Eagle Junction'), (6, 'Nundah'), (7, 'Northgate'), (8, 'Sandgate');
-- The suburbs of the pick-up zones (1 to 4): the operator's list, which no screen of this version keeps.
INSERT OR IGNORE INTO suburbs (id, Suburb, Zone) VALUES (1, 'Ashgrove', 2), (2, 'Kenmore', 2), (3, 'Spring Hill', 1),
    (4, 'Surfers Paradise', 4), (5, 'Southport', 4);

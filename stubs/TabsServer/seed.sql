-- The least data a first login needs: role 0 is an administrator, 1 an editor.
INSERT OR IGNORE INTO users (id, username, password, fullname, role) VALUES (1, 'admin', 'admin123', 'Alice Admin', 0);
INSERT OR IGNORE INTO users (id, username, password, fullname, role) VALUES (2, 'editor', 'editor123', 'Eddie Editor', 1);

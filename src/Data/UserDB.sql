CREATE TABLE UserDetails (ID INTEGER PRIMARY KEY AUTOINCREMENT, AccType TEXT, TUsername TEXT, TPassword TEXT, TEmail TEXT, TEPassword TEXT);
CREATE TABLE UserLogin (ID INTEGER PRIMARY KEY AUTOINCREMENT, Username TEXT, Password TEXT);
INSERT INTO UserLogin (Username, Password) VALUES ('admin', 'admin');

-- The registration server's database: the applications and each computer's registration.
CREATE TABLE Applications (applId INTEGER PRIMARY KEY, name TEXT);
INSERT INTO Applications (applId, name) VALUES (4, 'RadioCache3');

CREATE TABLE Registrations (
  applId INTEGER NOT NULL,
  computerCode TEXT NOT NULL,
  firstName TEXT, lastName TEXT, city TEXT, state TEXT, email TEXT,
  DateActivated TEXT,
  ComputerCodeActive TEXT NOT NULL DEFAULT 'Active'
);

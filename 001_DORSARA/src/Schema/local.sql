-- DORSARA's local database: this computer's registration, install date, trial and activation.
CREATE TABLE system (
  id INTEGER PRIMARY KEY,
  firstName TEXT, lastName TEXT, city TEXT, state TEXT, emailAddr TEXT,
  installDate TEXT,
  computerCode TEXT,
  registered TEXT NOT NULL DEFAULT 'N',
  active TEXT,
  activationCode TEXT,
  dataVersion TEXT
);
INSERT INTO system (id, registered, dataVersion) VALUES (1, 'N', '1');

CREATE TABLE state (id INTEGER PRIMARY KEY, code TEXT NOT NULL);
INSERT INTO state (id, code) VALUES (1, 'AZ'), (2, 'CA'), (3, 'CO'), (4, 'NM'), (5, 'NV'), (6, 'OR'), (7, 'UT'), (8, 'WA');

-- RadioCache3's database: only the tables and columns its statements name.
CREATE TABLE Incident (
  incident_id INTEGER PRIMARY KEY,
  incident_name TEXT NOT NULL,
  incident_date TEXT,
  incident_location TEXT,
  incident_comments TEXT
);
CREATE TABLE incident_log (event_id INTEGER PRIMARY KEY, incident_id INTEGER);
CREATE TABLE incident_message (event_id INTEGER);
CREATE TABLE incident_portables (event_id INTEGER);
CREATE TABLE incident_travelers (event_id INTEGER);
CREATE TABLE incident_board (event_id INTEGER);

CREATE TABLE RADIO (
  RADIO_ID INTEGER PRIMARY KEY,
  MODEL_CODE INTEGER, RADIO_NBR TEXT, RADIO_CACHE TEXT, NOTES TEXT, ACTIVE INTEGER DEFAULT 1,
  CREATE_DT TEXT DEFAULT CURRENT_TIMESTAMP, CREATE_USER TEXT, PENDING_DELETION INTEGER,
  CHNG_DT TEXT, CHNG_USER TEXT, MODALITY TEXT, NOTES_2 TEXT
);
CREATE TABLE RADIO_HST (
  MODEL_CODE INTEGER, RADIO_NBR TEXT, RADIO_CACHE TEXT, NOTES TEXT, ACTIVE TEXT, CREATE_DT TEXT,
  CREATE_USER TEXT, PENDING_DELETION INTEGER, CHNG_DT TEXT, CHNG_USER TEXT, MODALITY TEXT,
  TRANSFER_TO_CACHE TEXT, NOTES_2 TEXT, MAC_ADDRESS TEXT, TRANSFER_DT TEXT
);

CREATE TABLE equip (
  id INTEGER PRIMARY KEY, incidentId INTEGER, equipNbr TEXT, kitNbr TEXT, nfesNbr TEXT,
  equipDesc TEXT, dateReceived TEXT, dateDemobed TEXT, comments TEXT
);
CREATE TABLE radios (
  id INTEGER PRIMARY KEY, incidentId INTEGER, radioCache TEXT, radioNbr TEXT, RadiotypeId INTEGER,
  cellSatNbr TEXT, serialNbr TEXT, equipNbr TEXT
);

CREATE TABLE Radio_Type (Radio_Type_ID INTEGER PRIMARY KEY, Description TEXT NOT NULL, In_Use INTEGER DEFAULT 1);
INSERT INTO Radio_Type (Radio_Type_ID, Description) VALUES (3, 'Handheld VHF'), (5, 'Handheld UHF'), (7, 'Mobile VHF'), (9, 'Base Station');

CREATE TABLE State (id INTEGER PRIMARY KEY, State TEXT NOT NULL);
INSERT INTO State (id, State) VALUES (1, 'Arizona'), (2, 'California'), (3, 'Colorado'), (4, 'Nevada'), (5, 'New Mexico'), (6, 'Oregon'), (7, 'Utah'), (8, 'Washington');

-- iPlanningDB: the program's tables and starting rows (SQLite). Dates are stored as text 'yyyy-MM-dd HH:mm:ss'.
CREATE TABLE Appointments (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    Type INTEGER DEFAULT 0,
    StartDate DATETIME,
    EndDate DATETIME,
    AllDay BOOLEAN DEFAULT 0,
    Subject TEXT DEFAULT '',
    Location TEXT DEFAULT '',
    Description TEXT DEFAULT '',
    Status INTEGER DEFAULT 0,
    Label INTEGER DEFAULT 0,
    ResourceIDs TEXT DEFAULT '',
    ReminderInfo TEXT DEFAULT '',
    RecurrenceInfo TEXT DEFAULT '',
    TimeZoneId TEXT DEFAULT '',
    Abitazione TEXT DEFAULT '',
    AltroContatto TEXT DEFAULT '',
    Cellulare TEXT DEFAULT '',
    Promemoria TEXT DEFAULT ''
);
CREATE INDEX AppointmentsStartDate ON Appointments (StartDate);

CREATE TABLE Resources (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    ResourceID TEXT DEFAULT '',
    ResourceName TEXT DEFAULT '',
    Color INTEGER DEFAULT 0,
    Picture BLOB
);

CREATE TABLE Label (
    id INTEGER PRIMARY KEY,
    Descrizione TEXT DEFAULT '',
    Colore TEXT DEFAULT ''
);

CREATE TABLE Status (
    ID INTEGER PRIMARY KEY,
    DescrizioneStatus TEXT DEFAULT '',
    Colore TEXT DEFAULT ''
);

CREATE TABLE ColoriLabel (
    NomeColore TEXT PRIMARY KEY,
    SystemValueColor TEXT DEFAULT ''
);

INSERT INTO ColoriLabel (NomeColore, SystemValueColor) VALUES
    ('Bianco', 'Color.White'), ('Nero', 'Color.Black'), ('Grigio', 'Color.LightGray'), ('Rosso', 'Color.Red'),
    ('Rosa', 'Color.Pink'), ('Arancione', 'Color.Orange'), ('Giallo', 'Color.Yellow'), ('Verde', 'Color.LightGreen'),
    ('Verde scuro', 'Color.Green'), ('Azzurro', 'Color.LightSkyBlue'), ('Blu', 'Color.RoyalBlue'), ('Viola', 'Color.Violet'),
    ('Marrone', 'Color.SandyBrown');

INSERT INTO Label (id, Descrizione, Colore) VALUES
    (0, 'Nessuna', 'Color.White'), (1, 'Importante', 'Color.Red'), (2, 'Lavoro', 'Color.RoyalBlue'),
    (3, 'Personale', 'Color.LightGreen'), (4, 'Da richiamare', 'Color.Orange');

INSERT INTO Status (ID, DescrizioneStatus, Colore) VALUES
    (0, 'Libero', 'Color.White'), (1, 'Provvisorio', 'Color.LightSkyBlue'), (2, 'Occupato', 'Color.RoyalBlue'),
    (3, 'Fuori sede', 'Color.Violet');

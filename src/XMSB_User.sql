-- XMSB_User.mdb: the program's own data. The Jet stand-in creates the database from this script
-- when the file is missing. Text compares without regard to case, as in Jet. Dates are kept as
-- the text the program writes and reads back with CDate.

CREATE TABLE xmodAuthorizedUsers (
    Login_ID        TEXT COLLATE NOCASE,
    Login_Password  TEXT,
    Default_Login   INTEGER DEFAULT 0,
    Filter_Password TEXT
);

CREATE TABLE xmodUserConfiguration (
    Login_ID                  TEXT COLLATE NOCASE,
    Date_Last_Accessed        TEXT,
    Channel_Last_Accessed     INTEGER,
    Connection_Speed          TEXT,
    Playback_Volume           INTEGER,
    Always_On_Top             INTEGER,
    Minimize_On_Start         INTEGER,
    Song_Popup_Enabled        INTEGER,
    Song_Popup_Duration       INTEGER,
    Alternate_Email           TEXT,
    SMTP_Server               TEXT,
    Check_For_Updates         INTEGER,
    Tracker_Enabled           INTEGER,
    Tracker_Online_Msg        TEXT,
    Tracker_Offline_Msg       TEXT,
    Featured_Artists_Enabled  INTEGER,
    Notify_Me_Enabled         INTEGER,
    Channel_Filtering_Enabled INTEGER,
    Filtering_Locked          INTEGER,
    Awaken_Alarm_Time         TEXT,
    Awaken_Category_Name      TEXT COLLATE NOCASE,
    Awaken_Channel_ID         INTEGER
);

CREATE TABLE xmodCategories (
    Category_ID          INTEGER PRIMARY KEY AUTOINCREMENT,
    Category_Name        TEXT COLLATE NOCASE,
    Category_Description TEXT
);

CREATE TABLE xmodChannels (
    Channel_ID          INTEGER PRIMARY KEY,
    Channel_Name        TEXT COLLATE NOCASE,
    Channel_Description TEXT,
    Category_ID         INTEGER,
    XL_Channel          INTEGER DEFAULT 0,
    Email_Address       TEXT,
    Email_Last_Updated  TEXT DEFAULT '01/01/2000'
);

CREATE TABLE xmodUserPresets (
    Login_ID        TEXT COLLATE NOCASE,
    Channel_ID      INTEGER,
    Preset_Position INTEGER
);

CREATE TABLE xmodBlockedChannels (
    Login_ID   TEXT COLLATE NOCASE,
    Channel_ID INTEGER
);

CREATE TABLE xmodSelectionTypes (
    Selection_Type_ID          INTEGER PRIMARY KEY AUTOINCREMENT,
    Selection_Type_Name        TEXT COLLATE NOCASE,
    Selection_Type_Description TEXT
);

CREATE TABLE xmodUserSelections (
    Login_ID          TEXT COLLATE NOCASE,
    Artist_Name       TEXT COLLATE NOCASE,
    Song_Title        TEXT COLLATE NOCASE,
    Album_Title       TEXT COLLATE NOCASE,
    Selection_Type_ID INTEGER,
    Notified          INTEGER DEFAULT 0,
    Variation_A       TEXT COLLATE NOCASE,
    Variation_B       TEXT COLLATE NOCASE
);

CREATE TABLE xmodPlaylistArchive (
    Archive_ID    INTEGER PRIMARY KEY AUTOINCREMENT,
    Login_ID      TEXT COLLATE NOCASE,
    Playlist_Name TEXT COLLATE NOCASE,
    Channel_ID    INTEGER,
    Start_Time    TEXT,
    Duration      INTEGER,
    Expired       INTEGER DEFAULT 0
);

CREATE TABLE xmodPlaylistItems (
    Item_ID       INTEGER PRIMARY KEY AUTOINCREMENT,
    Archive_ID    INTEGER,
    Artist_Name   TEXT,
    Song_Title    TEXT,
    Album_Title   TEXT,
    Playback_Time TEXT
);

INSERT INTO xmodSelectionTypes (Selection_Type_Name, Selection_Type_Description) VALUES ('Memory', 'Songs to remember');
INSERT INTO xmodSelectionTypes (Selection_Type_Name, Selection_Type_Description) VALUES ('Notify_Me', 'Songs to be told of when played');
INSERT INTO xmodSelectionTypes (Selection_Type_Name, Selection_Type_Description) VALUES ('Featured_Artist', 'Artists to be told of when played');

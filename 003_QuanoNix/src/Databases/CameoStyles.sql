-- The styles database: settings, drawing defaults, company, filters, reminders and recent files.
-- The program builds Databases/CameoStyles.sdf from this text the first time it opens it.
-- Yes/no columns are TEXT holding 'True' or 'False'; colours are signed ARGB integers.
CREATE TABLE Settings (
    ID INTEGER PRIMARY KEY, Units INTEGER, Upgraded TEXT, SkinName TEXT, LastUpdate TEXT,
    AllToBlack TEXT, PrintMarkStyle INTEGER, PrintMarks TEXT, LineWidth INTEGER, AutoBackup TEXT,
    DefaultFolder TEXT, BackUpInt INTEGER, LastSavePath TEXT, LastOpenPath TEXT, OpenPDS TEXT,
    OpenStyleName TEXT);
INSERT INTO Settings VALUES (0, 0, 'False', NULL, NULL, 'False', 0, 'False', 1, 'True', NULL, 20,
    NULL, NULL, 'False', NULL);

CREATE TABLE PDSSettings (
    ID INTEGER PRIMARY KEY,
    CEWidth INTEGER NOT NULL, CEStyle INTEGER NOT NULL, CEColor INTEGER NOT NULL,
    SEWidth INTEGER NOT NULL, SEStyle INTEGER NOT NULL, SEColor INTEGER NOT NULL,
    COWidth INTEGER NOT NULL, COStyle INTEGER NOT NULL, COColor INTEGER NOT NULL,
    IEWidth INTEGER NOT NULL, IEStyle INTEGER NOT NULL, IEColor INTEGER NOT NULL,
    DEWidth INTEGER NOT NULL, DEStyle INTEGER NOT NULL, DEColor INTEGER NOT NULL,
    GEWidth INTEGER NOT NULL, GEStyle INTEGER NOT NULL, GEColor INTEGER NOT NULL,
    GRWidth INTEGER NOT NULL, GRStyle INTEGER NOT NULL, GRColor INTEGER NOT NULL,
    STWidth INTEGER NOT NULL, STStyle INTEGER NOT NULL, STColor INTEGER NOT NULL,
    PLWidth INTEGER NOT NULL, PLStyle INTEGER NOT NULL, PLColor INTEGER NOT NULL,
    FEWidth INTEGER NOT NULL, FEStyle INTEGER NOT NULL, FEColor INTEGER NOT NULL,
    NEWidth INTEGER NOT NULL, NEColor INTEGER NOT NULL, DHWidth INTEGER NOT NULL,
    DHColor INTEGER NOT NULL, SYWidth INTEGER NOT NULL, SYColor INTEGER NOT NULL,
    LineColor INTEGER NOT NULL, LineWidth INTEGER NOT NULL, LineStyle INTEGER NOT NULL,
    LineType INTEGER NOT NULL, FontName TEXT NOT NULL, TextHeight REAL NOT NULL,
    TextColor INTEGER NOT NULL, TextAngle REAL NOT NULL, Justify INTEGER NOT NULL,
    SeamAll REAL NOT NULL, StylesExpand TEXT NOT NULL,
    WindowState INTEGER, formMainX INTEGER, formMainY INTEGER, formMainWidth INTEGER,
    formMainHeight INTEGER, formHelpX INTEGER, formHelpY INTEGER, formHelpWidth INTEGER,
    formHelpHeight INTEGER, formDockerX INTEGER, formDockerY INTEGER, formTextX INTEGER,
    formTextY INTEGER, formTapeMeasX INTEGER, formTapeMeasY INTEGER);
INSERT INTO PDSSettings VALUES (0,
    0, 0, -11179217,  0, 0, -16777077,  0, 0, -4565549,  0, 0, -8689426,
    0, 0, -2987746,  0, 0, -16777216,  0, 0, -4684277,  0, 0, -38476,
    0, 0, -7357297,  0, 0, -8355712,  0, -16777216,  0, -6737204,  0, -14774017,
    -16777077, 0, 0, 14, 'Arial', 0.25, -16777216, 0, 0, 0.5, 'False',
    NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL);

CREATE TABLE CompanyInfo (
    ID INTEGER PRIMARY KEY, Company TEXT, Address1 TEXT, Address2 TEXT, City TEXT, State TEXT,
    ZipCode TEXT, Country TEXT, Website TEXT, Phone TEXT, Fax TEXT, Contact TEXT, Email TEXT,
    Logo TEXT);
INSERT INTO CompanyInfo (ID) VALUES (0);

CREATE TABLE Seasons (Season TEXT);
INSERT INTO Seasons VALUES ('Spring'), ('Summer'), ('Fall'), ('Winter');

CREATE TABLE GarmentType (BodyType INTEGER NOT NULL, GarmentType TEXT);
INSERT INTO GarmentType VALUES (0, 'Shirts'), (0, 'Jackets'), (0, 'Jumpsuits'), (0, 'Pants'),
    (0, 'Slopers'), (0, 'Accessories');

CREATE TABLE Config (ID INTEGER PRIMARY KEY, RemindPrintMarks TEXT, RemindPrintPDF TEXT);
INSERT INTO Config VALUES (0, 'True', 'True');

CREATE TABLE PDSRecentFiles (
    ID INTEGER PRIMARY KEY, Recent1 TEXT, Recent2 TEXT, Recent3 TEXT, Recent4 TEXT, Recent5 TEXT,
    Recent6 TEXT, Recent7 TEXT, Recent8 TEXT, Recent9 TEXT, Recent10 TEXT, Recent11 TEXT,
    Recent12 TEXT, Recent13 TEXT, Recent14 TEXT, Recent15 TEXT, Recent16 TEXT, Recent17 TEXT,
    Recent18 TEXT, Recent19 TEXT, Recent20 TEXT);
INSERT INTO PDSRecentFiles (ID) VALUES (0);

-- The grading database: one size range, its base size, and its sizes in order with their colours.
-- The program builds Databases/CameoGrading.sdf from this text the first time it opens it.
-- Colours are signed ARGB integers.
CREATE TABLE SizeRange (ID INTEGER PRIMARY KEY, SizeRangeName TEXT, BaseSizeName TEXT);
INSERT INTO SizeRange VALUES (0, 'Misses', '10');

CREATE TABLE Sizes (ID INTEGER PRIMARY KEY, SizeName TEXT, SizeColor INTEGER);
INSERT INTO Sizes VALUES (0, '6', -16776961), (1, '8', -16744448), (2, '10', -16777216),
    (3, '12', -65536), (4, '14', -8388480), (5, '16', -23296);

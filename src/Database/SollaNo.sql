-- The vocabulary database template (SollaNo.db.template), built from this file at build time.
CREATE TABLE Stacks (Name TEXT, ID INTEGER PRIMARY KEY NOT NULL, MasteredDate TEXT, Comments TEXT, StackLanguage TEXT);

CREATE TABLE Words (ID INTEGER PRIMARY KEY, StackID INTEGER, English TEXT, Target TEXT,
    Learned INTEGER DEFAULT 0, Mastered INTEGER DEFAULT 0, ShownBefore INTEGER DEFAULT 0,
    LastTry1Result INTEGER DEFAULT 0, LastTry2Result INTEGER DEFAULT 0, LastTry3Result INTEGER DEFAULT 0,
    LastTry4Result INTEGER DEFAULT 0, LastTry5Result INTEGER DEFAULT 0,
    TotalMisses INTEGER DEFAULT 0, TotalCorrects INTEGER DEFAULT 0);

CREATE TABLE LastTestedWords (WordID INTEGER, TestTime TEXT);

CREATE TABLE Settings (DefaultStacksLanguage TEXT, ProgressInsteadOfCount INTEGER, StackListColor1 INTEGER, StackListColor2 INTEGER,
    DaysBeforeStale INTEGER, DoNotPickFromLastX INTEGER, L1Name TEXT, FontName TEXT, FontSize REAL, FontNameAnswers TEXT, FontSizeAnswers REAL,
    MatchingMode INTEGER, MatchingARGB INTEGER, MatchingQRGB INTEGER, GrammarVersion REAL, DatabaseVersion REAL,
    TickerSpeed INTEGER, TickerBackColor TEXT(200), TickerForeColor TEXT(200));

-- Colours are stored as signed ARGB integers: white, a pale blue; the matching colours as the start-up upgrade sets them.
INSERT INTO Settings VALUES ('', 1, -1, -2359297, 14, 3, 'English', 'Microsoft Sans Serif', 12, 'Microsoft Sans Serif', 12,
    0, -4128769, -61, 5.21, 5.23, 2, '-1', '-16777216');

CREATE TABLE Grammar (Language TEXT, L1 TEXT, L2 TEXT, Right INTEGER DEFAULT 0, Wrong INTEGER DEFAULT 0);

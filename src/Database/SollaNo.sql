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
    TickerSpeed INTEGER, TickerBackColor TEXT(200), TickerForeColor TEXT(200), ID INTEGER PRIMARY KEY);

-- The ID key lets the advanced editor write Settings back. Colours are stored as signed ARGB integers: white, a pale blue; the matching colours as the start-up upgrade sets them.
-- GrammarVersion 5.2: the grammar template holds the verbs from before the 5.21 update, which the first start adds.
INSERT INTO Settings VALUES ('', 1, -1, -2359297, 14, 3, 'English', 'Microsoft Sans Serif', 12, 'Microsoft Sans Serif', 12,
    0, -4128769, -61, 5.2, 5.23, 2, '-1', '-16777216', 1);

CREATE TABLE Grammar (Language TEXT, L1 TEXT, L2 TEXT, Right INTEGER DEFAULT 0, Wrong INTEGER DEFAULT 0);

-- Form drill rows (frmFormDrill): L1 is the prompt in the learner's language, L2 the right form; the other choices are L2 of other rows of the language.
INSERT INTO Grammar (Language, L1, L2) VALUES
    ('French', 'I am', 'je suis'),
    ('French', 'you are (tu)', 'tu es'),
    ('French', 'she is', 'elle est'),
    ('French', 'we are', 'nous sommes'),
    ('French', 'you are (vous)', 'vous êtes'),
    ('French', 'they are', 'ils sont'),
    ('French', 'I have', 'j''ai'),
    ('French', 'you have (tu)', 'tu as'),
    ('French', 'he has', 'il a'),
    ('French', 'we have', 'nous avons'),
    ('French', 'you have (vous)', 'vous avez'),
    ('French', 'they have', 'ils ont'),
    ('French', 'I go', 'je vais'),
    ('French', 'we go', 'nous allons'),
    ('French', 'they go', 'ils vont'),
    ('French', 'I do', 'je fais'),
    ('French', 'you do (vous)', 'vous faites'),
    ('French', 'they do', 'ils font'),
    ('French', 'I will be', 'je serai'),
    ('French', 'we will have', 'nous aurons'),
    ('French', 'I was (imperfect)', 'j''étais'),
    ('French', 'they went (passé composé)', 'ils sont allés');
INSERT INTO Grammar (Language, L1, L2) VALUES
    ('Italian', 'I am', 'io sono'),
    ('Italian', 'you are (tu)', 'tu sei'),
    ('Italian', 'he is', 'lui è'),
    ('Italian', 'we are', 'noi siamo'),
    ('Italian', 'you are (voi)', 'voi siete'),
    ('Italian', 'they are', 'loro sono'),
    ('Italian', 'I have', 'io ho'),
    ('Italian', 'you have (tu)', 'tu hai'),
    ('Italian', 'she has', 'lei ha'),
    ('Italian', 'we have', 'noi abbiamo'),
    ('Italian', 'you have (voi)', 'voi avete'),
    ('Italian', 'they have', 'loro hanno'),
    ('Italian', 'I go', 'io vado'),
    ('Italian', 'we go', 'noi andiamo'),
    ('Italian', 'they go', 'loro vanno'),
    ('Italian', 'I do', 'io faccio'),
    ('Italian', 'you do (voi)', 'voi fate'),
    ('Italian', 'they do', 'loro fanno'),
    ('Italian', 'I will be', 'io sarò'),
    ('Italian', 'we had (imperfect)', 'noi avevamo'),
    ('Italian', 'I was (imperfect)', 'io ero'),
    ('Italian', 'they stay', 'loro stanno');
INSERT INTO Grammar (Language, L1, L2) VALUES
    ('Spanish', 'I am (ser)', 'yo soy'),
    ('Spanish', 'you are (tú, ser)', 'tú eres'),
    ('Spanish', 'she is (ser)', 'ella es'),
    ('Spanish', 'we are (ser)', 'nosotros somos'),
    ('Spanish', 'you are (vosotros, ser)', 'vosotros sois'),
    ('Spanish', 'they are (ser)', 'ellos son'),
    ('Spanish', 'I am (estar)', 'yo estoy'),
    ('Spanish', 'you are (tú, estar)', 'tú estás'),
    ('Spanish', 'we are (estar)', 'nosotros estamos'),
    ('Spanish', 'I have', 'yo tengo'),
    ('Spanish', 'you have (tú)', 'tú tienes'),
    ('Spanish', 'he has', 'él tiene'),
    ('Spanish', 'we have', 'nosotros tenemos'),
    ('Spanish', 'they have', 'ellos tienen'),
    ('Spanish', 'I go', 'yo voy'),
    ('Spanish', 'we go', 'nosotros vamos'),
    ('Spanish', 'they go', 'ellos van'),
    ('Spanish', 'I do', 'yo hago'),
    ('Spanish', 'you do (vosotros)', 'vosotros hacéis'),
    ('Spanish', 'I was (ser, imperfect)', 'yo era'),
    ('Spanish', 'I will have', 'yo tendré'),
    ('Spanish', 'they went (preterite)', 'ellos fueron');

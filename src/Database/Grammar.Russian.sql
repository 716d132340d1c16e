-- Russian grammar tables of the grammar database template (GrammarTables.db.template).
CREATE TABLE RussianGrammarVerbs (recordnumber INTEGER, aspect TEXT, type TEXT, infinitive TEXT,
    present1 TEXT, present2 TEXT, present3 TEXT, present4 TEXT, present5 TEXT, present6 TEXT,
    pastfem TEXT, pastmasc TEXT, pastneut TEXT, pastplur TEXT,
    future1 TEXT, future2 TEXT, future3 TEXT, future4 TEXT, future5 TEXT, future6 TEXT,
    subjmasc TEXT, subjneut TEXT, subjfem TEXT, subjplur TEXT, imperative1 TEXT, imperative2 TEXT,
    participle1 TEXT, participle2 TEXT, participle3 TEXT, participle4 TEXT, verbaladverb TEXT, pairword TEXT);

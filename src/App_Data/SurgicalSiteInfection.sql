-- The SSI form's records, one for a patient's visit (VisitNo holds the IP number when OPIP is IP).
CREATE TABLE SurgicalSiteInfection (
    SurNo INTEGER PRIMARY KEY AUTOINCREMENT,
    Pt_No TEXT,
    OPIP TEXT,
    VisitNo TEXT,
    DoCode TEXT,
    Procedure TEXT,
    ProDate TEXT,
    Dur TEXT,
    Whether TEXT,
    Dm TEXT,
    Hb TEXT,
    Obsety TEXT,
    Anemia TEXT,
    Infection TEXT,
    stay TEXT,
    Cli TEXT,
    Rout TEXT,
    Obs TEXT,
    Anti TEXT,
    Prop TEXT,
    Sym TEXT
);

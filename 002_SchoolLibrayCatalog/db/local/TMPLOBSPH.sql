-- TMPLOBSPH: work tables of the provision report, ObsphTmpDB (TmpConStr in FormOtchtObespech).
CREATE TABLE Tr_03 (id INTEGER PRIMARY KEY AUTOINCREMENT, title TEXT, autor TEXT, klass TEXT, kolvo INT, obmnexp INT, spisano INT, predmet INT);
CREATE TABLE Tr_12 (id INTEGER PRIMARY KEY AUTOINCREMENT, title TEXT, autor TEXT, klass TEXT, kolvo INT, obmnexp INT, spisano INT, predmet INT);

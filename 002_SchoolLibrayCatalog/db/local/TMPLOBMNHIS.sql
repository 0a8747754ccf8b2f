-- TMPLOBMNHIS: exchange history database FlPthHisDB (HisConStr).
CREATE TABLE Export (id INTEGER PRIMARY KEY AUTOINCREMENT, numfpu TEXT, title TEXT, autor TEXT, klass TEXT, acceptor TEXT, kolvo INT, dateexport DATETIME, datereturn DATETIME);
CREATE TABLE Import (id INTEGER PRIMARY KEY AUTOINCREMENT, numfpu TEXT, title TEXT, autor TEXT, klass TEXT, donor TEXT, kolvo INT, dateimport DATETIME, datereturn DATETIME);

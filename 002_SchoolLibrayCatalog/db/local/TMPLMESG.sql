-- TMPLMESG: notes database slf27.slf (LclMsgStr).
CREATE TABLE MyNotes (id INTEGER PRIMARY KEY AUTOINCREMENT, datecreate DATETIME, header TEXT, body TEXT, ps TEXT, notes BOOLEAN DEFAULT 0, datenotes DATETIME);

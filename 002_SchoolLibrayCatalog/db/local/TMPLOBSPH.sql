-- TMPLOBSPH: work tables of the provision report, ObsphTmpDB (TmpConStr in FormOtchtObespech).
CREATE TABLE Tr_03 (id INTEGER PRIMARY KEY AUTOINCREMENT, title TEXT, autor TEXT, klass TEXT, kolvo INT, obmnexp INT, spisano INT, predmet INT);
CREATE TABLE Tr_00 (id INTEGER PRIMARY KEY AUTOINCREMENT, title TEXT, autor TEXT, klass TEXT, kolvo INT, obmnexp INT, spisano INT, predmet INT);
CREATE TABLE Tr_01 (id INTEGER PRIMARY KEY AUTOINCREMENT, title TEXT, autor TEXT, klass TEXT, kolvo INT, obmnexp INT, spisano INT, predmet INT);
CREATE TABLE Tr_02 (id INTEGER PRIMARY KEY AUTOINCREMENT, title TEXT, autor TEXT, klass TEXT, kolvo INT, obmnexp INT, spisano INT, predmet INT);
CREATE TABLE Tr_04 (id INTEGER PRIMARY KEY AUTOINCREMENT, title TEXT, autor TEXT, klass TEXT, kolvo INT, obmnexp INT, spisano INT, predmet INT);
CREATE TABLE Tr_05 (id INTEGER PRIMARY KEY AUTOINCREMENT, title TEXT, autor TEXT, klass TEXT, kolvo INT, obmnexp INT, spisano INT, predmet INT);
CREATE TABLE Tr_06 (id INTEGER PRIMARY KEY AUTOINCREMENT, title TEXT, autor TEXT, klass TEXT, kolvo INT, obmnexp INT, spisano INT, predmet INT);
CREATE TABLE Tr_07 (id INTEGER PRIMARY KEY AUTOINCREMENT, title TEXT, autor TEXT, klass TEXT, kolvo INT, obmnexp INT, spisano INT, predmet INT);
CREATE TABLE Tr_08 (id INTEGER PRIMARY KEY AUTOINCREMENT, title TEXT, autor TEXT, klass TEXT, kolvo INT, obmnexp INT, spisano INT, predmet INT);
CREATE TABLE Tr_09 (id INTEGER PRIMARY KEY AUTOINCREMENT, title TEXT, autor TEXT, klass TEXT, kolvo INT, obmnexp INT, spisano INT, predmet INT);
CREATE TABLE Tr_10 (id INTEGER PRIMARY KEY AUTOINCREMENT, title TEXT, autor TEXT, klass TEXT, kolvo INT, obmnexp INT, spisano INT, predmet INT);
CREATE TABLE Tr_11 (id INTEGER PRIMARY KEY AUTOINCREMENT, title TEXT, autor TEXT, klass TEXT, kolvo INT, obmnexp INT, spisano INT, predmet INT);
CREATE TABLE Tr_12 (id INTEGER PRIMARY KEY AUTOINCREMENT, title TEXT, autor TEXT, klass TEXT, kolvo INT, obmnexp INT, spisano INT, predmet INT);

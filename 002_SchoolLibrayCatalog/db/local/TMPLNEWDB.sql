-- TMPLNEWDB: working database SchLibDBWrk.sldb and its copies (LclConStr). Dates are ISO text yyyy-MM-dd HH:mm:ss.
CREATE TABLE FPU (id INTEGER PRIMARY KEY AUTOINCREMENT, number TEXT, autor TEXT, title TEXT, klass TEXT, izdatel TEXT, oblastid INT, predmetid INT, uchstupen TEXT, type INT, inoutfpu BOOLEAN DEFAULT 0, www1 TEXT, isbn TEXT, note TEXT);
CREATE TABLE SchoolBook (id INTEGER PRIMARY KEY AUTOINCREMENT, fpuid INT, numlocal TEXT, izdan INT, kuplen DATETIME, actual INT, rate CURRENCY, summ CURRENCY, kolvo INT DEFAULT 0, grantou INT DEFAULT 0, grantobm INT DEFAULT 0, spisano INT DEFAULT 0, sklad INT DEFAULT 0, moreparty INT, registration TEXT, obmen BOOLEAN DEFAULT 0);
CREATE TABLE Spisanie (id INTEGER PRIMARY KEY AUTOINCREMENT, schoolboockid INT, fpuid INT, numlocal TEXT, numparty INT, kolvo INT, summ CURRENCY, purchdate DATETIME, trashdate DATETIME, reason TEXT);
CREATE TABLE Prepody (id INTEGER PRIMARY KEY AUTOINCREMENT, fio TEXT, kabinet TEXT, photo TEXT);
CREATE TABLE Uchenik (id INTEGER PRIMARY KEY AUTOINCREMENT, fio TEXT, Klass TEXT, note TEXT);
CREATE TABLE UchGod (id INTEGER PRIMARY KEY AUTOINCREMENT, period TEXT, klass TEXT, prepodid INT, uchnkolvo INT);
CREATE TABLE KlassCard (id INTEGER PRIMARY KEY AUTOINCREMENT, uchgod TEXT, klass TEXT, prepodid INT, uchbnid INT, kolvo INT, grantdate DATETIME, obmen BOOLEAN DEFAULT 0);
CREATE TABLE Dolgi (id INTEGER PRIMARY KEY AUTOINCREMENT, uchgod TEXT, prepodid INT, uchbnid INT, kolvo INT, grantdate DATETIME);
CREATE TABLE AbnmPrepd (id INTEGER PRIMARY KEY AUTOINCREMENT, uchbid INT, kolvo INT, prepodid INT, grantdate DATETIME, returndate DATETIME, reminder BOOLEAN DEFAULT 0);
CREATE TABLE AbnmUchnk (id INTEGER PRIMARY KEY AUTOINCREMENT, uchbid INT, kolvo INT, uchnikid INT, grantdate DATETIME, returndate DATETIME, reminder BOOLEAN DEFAULT 0);
CREATE TABLE ObmenExport (id INTEGER PRIMARY KEY AUTOINCREMENT, uchebid INT, numfpu TEXT, kolvo INT, accept TEXT, returndate DATETIME, reminder BOOLEAN DEFAULT 0);
CREATE TABLE ObmenImport (id INTEGER PRIMARY KEY AUTOINCREMENT, uchebid INT, numfpu TEXT, kolvo INT, donor TEXT, returndate DATETIME, reminder BOOLEAN DEFAULT 0);
CREATE TABLE InfoOU (fullnameou TEXT, shortnameou TEXT, phonesecr TEXT, mailou TEXT, siteou TEXT, bossfio TEXT, bossdolgn TEXT, bosskontact TEXT, bibzavfio TEXT, bibzavmail TEXT, bibzavphone TEXT);
INSERT INTO InfoOU VALUES ('Нет данных','Нет данных','Нет данных','Нет данных','Нет данных','Нет данных','Нет данных','Нет данных','Нет данных','Нет данных','Нет данных');
CREATE TABLE Version (fpu TEXT, datefpu DATETIME);
INSERT INTO Version DEFAULT VALUES;
CREATE TABLE UchPredmet (id INTEGER PRIMARY KEY AUTOINCREMENT, predmet TEXT);
CREATE TABLE UchOblast (id INTEGER PRIMARY KEY AUTOINCREMENT, oblast TEXT);
INSERT INTO UchPredmet (id,predmet) VALUES
(1,'Алгебра'),
(2,'Астрономия'),
(3,'Биология'),
(4,'Введение в естественно-научные предметы'),
(5,'Всеобщая история'),
(6,'Второй иностранный язык'),
(7,'География'),
(8,'Геометрия'),
(9,'Естествознание'),
(10,'Изобразительное искусство'),
(11,'Иностранный язык'),
(12,'Информатика'),
(13,'Искусство'),
(14,'История'),
(15,'Литература'),
(16,'Литературное чтение'),
(17,'Литературное чтение на родном языке'),
(18,'Математика'),
(19,'Математика: алгебра и начала математического анализа, геометрия'),
(20,'Мировая художественная культура'),
(21,'Музыка'),
(22,'Обществознание'),
(23,'Окружающий мир'),
(24,'ОРКСЭ'),
(25,'Основы безопасности жизнедеятельности'),
(26,'ОДНКР'),
(27,'Право'),
(28,'Природоведение'),
(29,'Родная литература'),
(30,'Родной язык'),
(31,'Россия в мире'),
(32,'Русский язык'),
(33,'Русский язык и литература'),
(34,'Технология'),
(35,'Физика'),
(36,'Физическая культура'),
(37,'Химия'),
(38,'Черчение'),
(39,'Чтение'),
(40,'Экология'),
(41,'Экономика');
INSERT INTO UchOblast (id,oblast) VALUES
(1,'Естественнонаучные предметы'),
(2,'Искусство'),
(3,'Математика и информатика'),
(4,'Общественнонаучные предметы'),
(5,'Обществознание и естествознание'),
(6,'ОДНКР'),
(7,'ОРКСЭ'),
(8,'Технология'),
(9,'Физическая культура, экология и ОБЖ'),
(10,'Филология'),
(11,'Черчение');

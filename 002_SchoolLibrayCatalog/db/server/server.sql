-- Central server of the catalog (JobConStr): exchange fund, all-schools reports, orders, versions, licence registry.
-- ProgramReg holds no key. StandBy says the server is open, Version names the newest FPU list the catalog knows (FormGeneral.InfoTabsAndReports).
SET NAMES utf8mb4;
-- A booking (Ordered) goes with the offer it books (ObmenIzbtk): closing an offer closes its bookings.
CREATE TABLE IF NOT EXISTS `StandBy` (`id` INT NOT NULL PRIMARY KEY, `dbonoff` BOOLEAN NOT NULL DEFAULT 1) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
INSERT IGNORE INTO `StandBy` (`id`,`dbonoff`) VALUES (1,1);
CREATE TABLE IF NOT EXISTS `Version` (`id` INT NOT NULL PRIMARY KEY, `fpuversn` VARCHAR(20), `bibladrs` VARCHAR(255), `fpuaddress` VARCHAR(255), `biblupdtadrs` VARCHAR(255), `biblversn` VARCHAR(20) NOT NULL DEFAULT '0.0.0.000', `biblupdtversn` VARCHAR(20) NOT NULL DEFAULT '0.0.0.000') ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
INSERT IGNORE INTO `Version` (`id`,`fpuversn`) VALUES (1,'202105');
CREATE TABLE IF NOT EXISTS `ProgramReg` (`keyid` VARCHAR(255) NOT NULL PRIMARY KEY, `datereg` DATE, `dateend` DATE, `regklv` INT NOT NULL DEFAULT 0) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE IF NOT EXISTS `FpuServ` (`id` INT NOT NULL AUTO_INCREMENT PRIMARY KEY, `number` VARCHAR(50), `autor` TEXT, `title` TEXT, `klass` VARCHAR(20), `izdatel` VARCHAR(255), `oblastid` INT, `predmetid` INT, `uchstupen` VARCHAR(10), `type` INT, `inoutfpu` BOOLEAN NOT NULL DEFAULT 0, `www1` VARCHAR(255), `isbn` VARCHAR(100), `note` TEXT, KEY (`number`)) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE IF NOT EXISTS `UchbPredm` (`id` INT NOT NULL AUTO_INCREMENT PRIMARY KEY, `nameprdmt` VARCHAR(255)) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE IF NOT EXISTS `Clients` (`idclient` INT NOT NULL AUTO_INCREMENT PRIMARY KEY, `shortname` VARCHAR(255), `fullname` VARCHAR(500), `phone1` VARCHAR(100), `email` VARCHAR(255)) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE IF NOT EXISTS `BiblioCard` (`idcard` INT NOT NULL AUTO_INCREMENT PRIMARY KEY, `clientid` INT, `bibzavfio` VARCHAR(255), `bibzavphone` VARCHAR(100), `bibzavmail` VARCHAR(255), KEY (`clientid`)) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE IF NOT EXISTS `ObmenIzbtk` (`id` INT NOT NULL AUTO_INCREMENT PRIMARY KEY, `cardid` INT, `numfpu` VARCHAR(50), `kitall` INT NOT NULL DEFAULT 0, `orderkolvo` INT NOT NULL DEFAULT 0, `izdan` INT, `note` TEXT, KEY (`cardid`)) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE IF NOT EXISTS `Ordered` (`id` INT NOT NULL AUTO_INCREMENT PRIMARY KEY, `izbytokid` INT, `cardid` INT, `orderkolvo` INT NOT NULL DEFAULT 0, `orderdate` DATETIME DEFAULT CURRENT_TIMESTAMP, KEY (`izbytokid`), FOREIGN KEY (`izbytokid`) REFERENCES `ObmenIzbtk` (`id`) ON DELETE CASCADE) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE IF NOT EXISTS `OtchtObspLine` (`id` INT NOT NULL AUTO_INCREMENT PRIMARY KEY, `cardid` INT, `idprch` INT, `kolvouchb` INT, `parallel` VARCHAR(20), `kolvouchn` INT, `uchgod` INT, `datecreate` DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP, KEY (`cardid`)) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE IF NOT EXISTS `OtchtObspPrdmt` (`id` INT NOT NULL AUTO_INCREMENT PRIMARY KEY, `cardid` INT, `idprdmt` INT,
 `kls00` INT, `kls01` INT, `kls02` INT, `kls03` INT, `kls04` INT, `itg0-4` INT, `kls05` INT, `kls06` INT, `kls07` INT, `kls08` INT, `kls09` INT, `itg5-9` INT,
 `kls10` INT, `kls11` INT, `kls12` INT, `itg10-12` INT, `itgall` INT, `uchgod` INT, `datecreate` DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP, KEY (`cardid`)) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE IF NOT EXISTS `OtchtPotrbParallel` (`id` INT NOT NULL AUTO_INCREMENT PRIMARY KEY, `cardid` INT, `parallel` VARCHAR(20), `prdmtname` VARCHAR(255), `klvis` INT, `klvmin` INT, `klvnew` INT, `datecreate` DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP, KEY (`cardid`)) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE IF NOT EXISTS `OtchtPotrbPredmet` (`id` INT NOT NULL AUTO_INCREMENT PRIMARY KEY, `cardid` INT, `prdmtname` VARCHAR(255),
 `kl00` INT, `kl01` INT, `kl02` INT, `kl03` INT, `kl04` INT, `kl05` INT, `kl06` INT, `kl07` INT, `kl08` INT, `kl09` INT, `kl10` INT, `kl11` INT, `kl12` INT,
 `datecreate` DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP, KEY (`cardid`)) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
INSERT IGNORE INTO `UchbPredm` (id,`nameprdmt`) VALUES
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
-- The federal list of textbooks (FPU) the catalog copies into a new local database; its version is Version.fpuversn.
INSERT INTO `FpuServ` (`number`,`autor`,`title`,`klass`,`izdatel`,`oblastid`,`predmetid`,`uchstupen`,`type`,`inoutfpu`,`www1`,`isbn`,`note`) VALUES
('1.1.1.1.1.1.1','Горецкий В.Г., Кирюшкин В.А., Виноградская Л.А. и др.','Азбука (в 2 частях)','1','Просвещение',10,32,'НОО',1,1,'','',''),
('1.1.1.1.1.1.2','Канакина В.П., Горецкий В.Г.','Русский язык','1','Просвещение',10,32,'НОО',1,1,'','',''),
('1.1.1.3.1.8.1','Моро М.И., Волкова С.И., Степанова С.В.','Математика (в 2 частях)','1','Просвещение',3,18,'НОО',1,1,'','',''),
('1.1.1.4.1.3.1','Плешаков А.А.','Окружающий мир (в 2 частях)','1','Просвещение',5,23,'НОО',1,1,'','',''),
('1.1.2.1.1.1.1','Ладыженская Т.А., Баранов М.Т., Тростенцова Л.А. и др.','Русский язык (в 2 частях)','5','Просвещение',10,32,'ООО',1,1,'','',''),
('1.1.2.4.1.1.1','Виленкин Н.Я., Жохов В.И., Чесноков А.С., Шварцбурд С.И.','Математика (в 2 частях)','5','Мнемозина',3,18,'ООО',1,1,'','',''),
('1.1.2.4.3.1.1','Атанасян Л.С., Бутузов В.Ф., Кадомцев С.Б. и др.','Геометрия','7-8-9','Просвещение',3,8,'ООО',1,1,'','',''),
('1.1.2.5.1.7.1','Перышкин А.В.','Физика','7','Дрофа',1,35,'ООО',1,1,'','',''),
('1.1.3.4.1.1.1','Алимов Ш.А., Колягин Ю.М., Ткачёва М.В. и др.','Математика: алгебра и начала математического анализа, геометрия. Алгебра и начала математического анализа (базовый и углублённый уровни)','10-11','Просвещение',3,19,'СОО',1,1,'','',''),
('1.1.3.5.1.4.1','Мякишев Г.Я., Буховцев Б.Б., Сотский Н.Н.','Физика (базовый и углублённый уровни)','10','Просвещение',1,35,'СОО',1,1,'','',''),
('1.1.3.5.3.1.1','Воронцов-Вельяминов Б.А., Страут Е.К.','Астрономия (базовый уровень)','11','Дрофа',1,2,'СОО',1,1,'','','');

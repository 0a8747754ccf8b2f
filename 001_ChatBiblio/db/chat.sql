-- Message system (ChatBiblio) tables on the central MariaDB server.
CREATE TABLE IF NOT EXISTS `OpenStreamMessags` (
  `MessNum` INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  `MessOU` VARCHAR(255) NOT NULL,
  `MessAutor` VARCHAR(255) NOT NULL,
  `MessBody` TEXT NOT NULL,
  `MessDate` DATE NOT NULL,
  `MessTime` TIME NOT NULL,
  `MessStamp` TIMESTAMP NOT NULL DEFAULT CURRENT_TIMESTAMP
) DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `PrivateStreamMessags` LIKE `OpenStreamMessags`;

CREATE TABLE IF NOT EXISTS `UserOnLine` (
  `ID` INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  `UserOU` VARCHAR(255) NOT NULL,
  `UserName` VARCHAR(255) NOT NULL
) DEFAULT CHARSET=utf8mb4;

-- Password that opens the sending of important notifications (the private stream).
CREATE TABLE IF NOT EXISTS `UserCheck` (
  `UserPass` VARCHAR(255) NOT NULL
) DEFAULT CHARSET=utf8mb4;

-- VCAL:s databaser för MariaDB: Emailrelay med systemmeddelandena och kalenderdatabasen
-- (CalenderDataBasnamn i App.config) med utrustningsregistret, periodhistoriken och testformuläret.
-- Användaren v2000 har lösenordet odbclosen i App.config.

CREATE DATABASE IF NOT EXISTS Emailrelay CHARACTER SET utf8mb4;
CREATE TABLE IF NOT EXISTS Emailrelay.Programmeddelande (
    MeddelandeID VARCHAR(20) NOT NULL PRIMARY KEY,
    KlientID VARCHAR(50),
    Program VARCHAR(100),
    Datum DATE,
    Meddelande VARCHAR(1000),
    Typ VARCHAR(20),
    Bekräftad VARCHAR(20)
);

CREATE DATABASE IF NOT EXISTS VCalender CHARACTER SET utf8mb4;
CREATE TABLE IF NOT EXISTS VCalender.TekniskUtrustning (
    UtrID VARCHAR(50),
    UtrustningsTyp VARCHAR(50),
    UtrBenämning VARCHAR(255),
    UtrInfo VARCHAR(1000),
    Serienummer VARCHAR(100),
    Fastighet VARCHAR(100),
    Lokal VARCHAR(100),
    Ansvarig VARCHAR(100),
    Anskaffningsår VARCHAR(20),
    TillverkareModel VARCHAR(255),
    Leverantör VARCHAR(255),
    Underhållbehov VARCHAR(255),
    UnderhållsInstruktioner VARCHAR(1000),
    DokumentationFil VARCHAR(255),
    BildFil1 VARCHAR(255),
    BildFil2 VARCHAR(255),
    BildFil3 VARCHAR(255),
    Inköpkostnad VARCHAR(50),
    Värde VARCHAR(50),
    Status VARCHAR(50)
);
CREATE TABLE IF NOT EXISTS VCalender.PeriodReg (
    PeriodiskID VARCHAR(100) NOT NULL PRIMARY KEY
);
CREATE TABLE IF NOT EXISTS VCalender.Periodarkiv (
    ArkivID INT AUTO_INCREMENT PRIMARY KEY,
    PeriodID VARCHAR(100),
    Datum DATE,
    Utfört VARCHAR(1000),
    Signatur VARCHAR(50),
    Status VARCHAR(50)
);
CREATE TABLE IF NOT EXISTS VCalender.TestForm (
    ID INT AUTO_INCREMENT PRIMARY KEY,
    Namn VARCHAR(100),
    Date1 DATE,
    Date2 DATE
);
-- TekniskUtrustningF frågar med len(), som MariaDB saknar.
CREATE FUNCTION IF NOT EXISTS VCalender.len(s TEXT) RETURNS INT DETERMINISTIC RETURN CHAR_LENGTH(s);

CREATE USER IF NOT EXISTS 'v2000'@'%' IDENTIFIED BY 'v2000pw';
GRANT ALL ON Emailrelay.* TO 'v2000'@'%';
GRANT ALL ON VCalender.* TO 'v2000'@'%';

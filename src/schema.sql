CREATE DATABASE IF NOT EXISTS pluginemail;
CREATE USER IF NOT EXISTS 'pluginemail'@'localhost' IDENTIFIED BY 'pluginemail';
GRANT SELECT, INSERT, UPDATE ON pluginemail.* TO 'pluginemail'@'localhost';

CREATE TABLE IF NOT EXISTS pluginemail.ErklaerungEMail (
    ID INT AUTO_INCREMENT PRIMARY KEY,
    Partnernr VARCHAR(20),
    DokumentID VARCHAR(20),
    EMail VARCHAR(255)
);

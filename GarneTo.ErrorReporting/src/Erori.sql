-- Table the error upload of frmSendEroare (btnTrimite_Click, SendLog) inserts into (MySQL/MariaDB).
CREATE TABLE IF NOT EXISTS Erori (
    CheieHard VARCHAR(255),
    Eroare TEXT,
    Descriere TEXT,
    Versiune VARCHAR(255),
    Log MEDIUMBLOB,
    Ini MEDIUMBLOB,
    InfoContact VARCHAR(255),
    InfoSistem TEXT,
    Preluata TINYINT
);

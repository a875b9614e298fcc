-- The tables that frmProgramSetup and the start read and write, in database cs2002.
CREATE DATABASE IF NOT EXISTS cs2002 CHARACTER SET utf8mb4;
USE cs2002;

-- Rooms; for program 05 the radiology rooms are kt_code '19..' (not '1900') with kt_kita '05',
-- and the first character of kt_username is the auto-reception flag.
CREATE TABLE IF NOT EXISTS kt (
    kt_code VARCHAR(10) NOT NULL PRIMARY KEY,
    kt_myung VARCHAR(50),
    kt_kita VARCHAR(10),
    kt_username VARCHAR(50)
);

-- Options kept as rows; the reception room's are bl_gubun 'JS' with bl_code 'BR', 'JW' and 'QR'.
CREATE TABLE IF NOT EXISTS baselist (
    bl_gubun VARCHAR(10) NOT NULL,
    bl_code VARCHAR(10) NOT NULL,
    bl_myung VARCHAR(100),
    PRIMARY KEY (bl_gubun, bl_code)
);

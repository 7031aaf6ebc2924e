-- JALTELIX7.ini: the edition's licence store, as installed (not activated: no licence ID, no password).
CREATE TABLE Settings(Program nvarchar(255) COLLATE NOCASE, LicenseID int, Password nvarchar(255));
INSERT INTO Settings(Program) VALUES ('JALTELIX7');

-- PMB7Collections: the add-on collections and their styles, read only; a collection shows once Charts.Licenses holds it.
CREATE TABLE Collections(Name nvarchar(255) COLLATE NOCASE, GarmentType int, Collection nvarchar(255) COLLATE NOCASE, StyleName nvarchar(255) COLLATE NOCASE, ImageName nvarchar(255));
CREATE TABLE Styles(ID int PRIMARY KEY, StyleName nvarchar(255) COLLATE NOCASE, Collection nvarchar(255) COLLATE NOCASE, GarmentType int, ImageName nvarchar(255));
INSERT INTO Collections VALUES ('PMB-01', 3, 'PMB-01', 'Egyptian Sheath', 'PMB-01');
INSERT INTO Collections VALUES ('PMB-02', 3, 'PMB-02', '16th Empire Gown', 'PMB-02');
INSERT INTO Collections VALUES ('PMB-03', 2, 'PMB-03', 'Classic Chemise', 'PMB-03');
INSERT INTO Collections VALUES ('PMB-04', 9, 'PMB-04', 'Barbette', 'PMB-04');
INSERT INTO Styles VALUES (1, 'Egyptian Sheath', 'PMB-01', 3, 'Egyptian Sheath');
INSERT INTO Styles VALUES (2, 'Roman Dalmatic', 'PMB-01', 3, 'Roman Dalmatic');
INSERT INTO Styles VALUES (3, 'Byzantine Stola', 'PMB-01', 3, 'Byzantine Stola');
INSERT INTO Styles VALUES (4, '11th Tunic', 'PMB-01', 2, '11th Tunic');
INSERT INTO Styles VALUES (5, '16th Empire Gown', 'PMB-02', 3, '16th Empire Gown');
INSERT INTO Styles VALUES (6, 'Gathered Partlet', 'PMB-02', 2, 'Gathered Partlet');
INSERT INTO Styles VALUES (7, 'Classic Chemise', 'PMB-03', 2, 'Classic Chemise');
INSERT INTO Styles VALUES (8, 'Petticoat', 'PMB-03', 8, 'Petticoat');
INSERT INTO Styles VALUES (9, 'Corset Stay 1', 'PMB-03', 2, 'Corset Stay 1');
INSERT INTO Styles VALUES (10, 'Barbette', 'PMB-04', 9, 'Barbette');
INSERT INTO Styles VALUES (11, 'Cloak', 'PMB-04', 9, 'Cloak');

-- PM7Photos: front, back and side photos of the saved styles.
CREATE TABLE StylePhotos(StyleName nvarchar(255) COLLATE NOCASE, GarmentType int, Image1Data image, Image2Data image, Image3Data image);

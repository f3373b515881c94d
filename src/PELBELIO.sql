-- The survey database (PELBELIO.mdb), as SQLite stands in for Jet. The build makes it with
-- sqlite3 when it is missing.
CREATE TABLE globalsec (usercode INTEGER, username TEXT, userpassword TEXT, captureID INTEGER);
-- First user: admin, password admin123, stored encoded under usercode 1 (DataAccess.Encode_Decode_Password).
INSERT INTO globalsec (usercode, username, userpassword, captureID) VALUES (1, 'admin', 'GOQvfake', 1);

CREATE TABLE DataLogTable (DataYear INTEGER, UserName TEXT, USercode INTEGER, DataTable TEXT, Natemis INTEGER, EntryDate DATETIME);

CREATE TABLE tbl_General_Information (NatEmis INTEGER, Updated TEXT, ProvinceCD INTEGER, Centres_Name TEXT,
  Region TEXT, District TEXT, Physical_StreetNo TEXT, Physical_Street TEXT, Physical_City TEXT, Physical_Code TEXT,
  Postal_Box TEXT, Postal_Town TEXT, Postal_Code TEXT, Telephone_Number TEXT, TeleFax_Number TEXT,
  Telephone_ManNumber TEXT, Email TEXT, CellPhone TEXT, Postal_Bag TEXT, post_office TEXT, physical_building TEXT,
  CentreType INTEGER, Municipality TEXT, Physical_Town TEXT, Postal_City TEXT, Longitude TEXT, Latitude TEXT,
  HaveInternet INTEGER, OTMorning INTEGER, OTAfternoon INTEGER, OTEvening INTEGER, NODPerWeek INTEGER,
  NOHPerDay TEXT, HaveComputer INTEGER);

CREATE TABLE tbl_LearnerAges (NatEMIS INTEGER, ProvinceCD INTEGER, CaptureCD INTEGER, LevelCD INTEGER, GenderCD INTEGER,
  YearofBirth INTEGER, AgeinYears INTEGER, CellValue INTEGER, DataYear INTEGER);

CREATE TABLE tbl_LearnerEnrolment (NatEMIS INTEGER, ProvinceCD INTEGER, CaptureCD INTEGER, LevelCD INTEGER,
  GenderCD INTEGER, CellValue INTEGER, DataYear INTEGER);

CREATE TABLE tbl_LearnerLevels (NatEMIS INTEGER, ProvinceCD INTEGER, CaptureCD INTEGER, LevelCD INTEGER,
  CellValue INTEGER, DataYear INTEGER);

CREATE TABLE tbl_StaffCount (NatEMIS INTEGER, StaffCategoryCD INTEGER, GenderCD INTEGER, RemunerationCD INTEGER,
  DurationCD INTEGER, AppointmentNatureCD INTEGER, DataYear INTEGER, Quantity INTEGER, CaptureCD INTEGER);

CREATE TABLE tbl_Satellite (ProvinceCD INTEGER, NatEMIS INTEGER, Centre_Name TEXT, Satellite_Name TEXT,
  Nearest_HO TEXT, Distance_Nearest_HO TEXT, Nearest_CMP TEXT, Distance_Nearest_CMP TEXT, Region TEXT, District TEXT,
  Circuit TEXT, POBox TEXT, Private_Bag TEXT, Post_Office TEXT, Town TEXT, Postal_Code TEXT, Building TEXT,
  Street_Name TEXT, Street_Number TEXT, Town2 TEXT, Postal_Code2 TEXT, Local_Municipality TEXT,
  Satellite_Manager TEXT, Satellite_Telephone TEXT, Satellite_Fax TEXT, Manager_Telephone TEXT, Satellite_Email TEXT,
  Satellite_Internet INTEGER, Morning INTEGER, Afternoon INTEGER, Evening INTEGER, Satellite_Days TEXT,
  Satellite_Hours TEXT, Satellite_Computer INTEGER, Satellite_Longitude TEXT, Satellite_Latitude TEXT, Updated TEXT,
  Satellite_Minutes TEXT, PRIMARY KEY (NatEMIS, Centre_Name, Satellite_Name));

-- Radio Cache 4 database schema. The build makes RadioCache4.db from this file when none is there.

CREATE TABLE DataVersion (id INTEGER PRIMARY KEY, dataVersion TEXT NOT NULL);
INSERT INTO DataVersion (id, dataVersion) VALUES (1, '4.4');

CREATE TABLE Incident (
  incidentId INTEGER PRIMARY KEY AUTOINCREMENT,
  incidentName TEXT NOT NULL,
  incidentNumber TEXT NOT NULL DEFAULT '');

CREATE TABLE RadioType (
  radioTypeId INTEGER PRIMARY KEY AUTOINCREMENT,
  radioTypeDesc TEXT NOT NULL);
INSERT INTO RadioType (radioTypeId, radioTypeDesc) VALUES (1, 'Handheld Radio');
INSERT INTO RadioType (radioTypeId, radioTypeDesc) VALUES (2, 'Mobile Radio');
INSERT INTO RadioType (radioTypeId, radioTypeDesc) VALUES (3, 'Cell Phone');
INSERT INTO RadioType (radioTypeId, radioTypeDesc) VALUES (4, 'Satellite Phone');

-- frmRadio reads the columns of Q_RadioData by position, so their order matters.
CREATE TABLE Radio (
  id INTEGER PRIMARY KEY AUTOINCREMENT,
  incidentId INTEGER NOT NULL,
  radioCache TEXT NOT NULL DEFAULT '',
  radioNbr INTEGER NOT NULL DEFAULT 0,
  radioTypeId INTEGER NOT NULL DEFAULT 0,
  cellSatNbr TEXT NOT NULL DEFAULT '',
  defective TEXT NOT NULL DEFAULT 'N',
  defectiveDate TEXT NOT NULL DEFAULT '',
  defectiveReason TEXT NOT NULL DEFAULT '',
  firstName TEXT NOT NULL DEFAULT '',
  lastName TEXT NOT NULL DEFAULT '',
  phone TEXT NOT NULL DEFAULT '',
  unit TEXT NOT NULL DEFAULT '',
  resourceNbr1 TEXT NOT NULL DEFAULT '',
  resourceNbr2 TEXT NOT NULL DEFAULT '',
  assignment TEXT NOT NULL DEFAULT '',
  comments TEXT NOT NULL DEFAULT '',
  checkOutDate TEXT NOT NULL DEFAULT '',
  leatherCase TEXT NOT NULL DEFAULT 'Y',
  microphone TEXT NOT NULL DEFAULT 'N',
  magMount TEXT NOT NULL DEFAULT 'N',
  historyId INTEGER NOT NULL DEFAULT 0);

CREATE TABLE History (
  historyId INTEGER PRIMARY KEY AUTOINCREMENT,
  incidentId INTEGER NOT NULL,
  radioCache TEXT,
  radioNbr INTEGER,
  radioTypeId INTEGER,
  firstName TEXT,
  lastName TEXT,
  phone TEXT,
  resourceNbr1 TEXT,
  resourceNbr2 TEXT,
  unit TEXT,
  assignment TEXT,
  comments TEXT,
  leatherCase TEXT,
  microphone TEXT,
  magMount TEXT,
  checkOutDate TEXT,
  checkInDate TEXT NOT NULL DEFAULT '');

-- Columns 0 to 21 are the Radio table's; then 22 the person, 23 the radio, 24 the resource number
-- and 25 the radio type.
CREATE VIEW Q_RadioData AS
SELECT Radio.*,
  Radio.firstName || ' ' || Radio.lastName AS personName,
  Radio.radioCache || ' ' || Radio.radioNbr AS radioName,
  Radio.resourceNbr1 || '-' || Radio.resourceNbr2 AS resourceNbr,
  RadioType.radioTypeDesc
FROM Radio LEFT JOIN RadioType ON Radio.radioTypeId = RadioType.radioTypeId;

-- Personnel: frmPersonnel adds and changes the people of an incident, frmPersonnelChart charts
-- them. lastWorkDate is yyyy-MM-dd, so it sorts as text. No form edits JobTitle: a seed list of
-- communications unit titles.
CREATE TABLE JobTitle (
  jobTitle_Id INTEGER PRIMARY KEY AUTOINCREMENT,
  jobTitleDesc TEXT NOT NULL);
INSERT INTO JobTitle (jobTitle_Id, jobTitleDesc) VALUES (1, 'COML');
INSERT INTO JobTitle (jobTitle_Id, jobTitleDesc) VALUES (2, 'COMT');
INSERT INTO JobTitle (jobTitle_Id, jobTitleDesc) VALUES (3, 'INCM');
INSERT INTO JobTitle (jobTitle_Id, jobTitleDesc) VALUES (4, 'RADO');
INSERT INTO JobTitle (jobTitle_Id, jobTitleDesc) VALUES (5, 'THSP');

CREATE TABLE Personnel (
  personnel_Id INTEGER PRIMARY KEY AUTOINCREMENT,
  incident_Id INTEGER NOT NULL,
  resourceNbr1 TEXT NOT NULL DEFAULT '',
  resourceNbr2 TEXT NOT NULL DEFAULT '',
  firstName TEXT NOT NULL DEFAULT '',
  lastName TEXT NOT NULL,
  jobTitle_Id INTEGER NOT NULL,
  lastWorkDate TEXT NOT NULL);

-- Equipment: equipment types, the incident's equipment items and the items chosen for a waybill.
CREATE TABLE EquipType (
  equipTypeId INTEGER PRIMARY KEY AUTOINCREMENT,
  nfesNbr TEXT NOT NULL DEFAULT '',
  equipTypeDesc TEXT NOT NULL DEFAULT '',
  weight REAL NOT NULL DEFAULT 0);

CREATE TABLE Equip (
  equipId INTEGER PRIMARY KEY AUTOINCREMENT,
  incidentId INTEGER NOT NULL,
  equipTypeId INTEGER NOT NULL,
  kit TEXT NOT NULL DEFAULT '',
  serialNbr TEXT NOT NULL DEFAULT '',
  qty INTEGER NOT NULL DEFAULT 1);

-- frmWaybill stores here the ids of the items chosen (gWaybillSelects) before Doc_Waybill runs.
CREATE TABLE WaybillSelect (equipId INTEGER NOT NULL);

-- Doc_Waybill reads Q_Waybill by position: 0 S #, 1 kit, 2 NFES, 3 description, 4 quantity and
-- 5 the row's weight (quantity times the weight of one piece).
CREATE VIEW Q_Waybill AS
SELECT Equip.serialNbr, Equip.kit, EquipType.nfesNbr, EquipType.equipTypeDesc, Equip.qty,
  Equip.qty * EquipType.weight AS weight
FROM WaybillSelect
  JOIN Equip ON WaybillSelect.equipId = Equip.equipId
  JOIN EquipType ON Equip.equipTypeId = EquipType.equipTypeId
ORDER BY Equip.equipId;

-- Its first column is the waybill's total weight.
CREATE VIEW Q_Waybill_Weight AS
SELECT TOTAL(weight) AS totalWeight FROM Q_Waybill;

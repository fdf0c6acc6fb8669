CREATE TABLE RptProfile (
  ID TEXT(50),
  RptName TEXT(50),
  RptDesc TEXT(255),
  GetSQL LONGTEXT,
  BuildWork LONGTEXT,
  RptAlias TEXT(50),
  SourceRpt TEXT(50),
  RptClass TEXT(50),
  RptFormat TEXT(100),
  RptSub TEXT(100),
  RptSubSub TEXT(100),
  RptSubSub2 TEXT(100),
  RptSub2 TEXT(100),
  RptSubSub_2 TEXT(100),
  RptSubSub_2_2 TEXT(100),
  RptSub4 TEXT(100),
  RptSub5 TEXT(100),
  RptSub6 TEXT(100),
  RptSub7 TEXT(100),
  RptSub8 TEXT(100),
  RptFormat_Comment TEXT(255),
  RptSub_Comment TEXT(255),
  RptSubSub_Comment TEXT(255),
  RptSubSub2_Comment TEXT(255),
  RptSub2_Comment TEXT(255),
  RptSubSub_2_Comment TEXT(255),
  RptSubSub_2_2_Comment TEXT(255),
  RptSub4_Comment TEXT(255),
  RptSub5_Comment TEXT(255),
  RptSub6_Comment TEXT(255),
  RptSub7_Comment TEXT(255),
  RptSub8_Comment TEXT(255),
  Show BIT DEFAULT 0,
  Standard BIT DEFAULT 0,
  PRIMARY KEY (ID)
);
CREATE TABLE RptEnroll (
  ID TEXT(50),
  "Group" TEXT(50),
  Product TEXT(10),
  PRIMARY KEY (ID, "Group", Product)
);
CREATE TABLE RptGroup (
  "Group" TEXT(50),
  DESCRIPTION TEXT(50),
  ACTIVE BIT DEFAULT 0,
  PRIMARY KEY ("Group")
);
CREATE TABLE RptClass (
  RptClass TEXT(50),
  ClassDesc TEXT(50),
  ACTIVE BIT DEFAULT 0,
  PRIMARY KEY (RptClass)
);
CREATE TABLE RptAlias (
  RptAlias TEXT(50),
  PRIMARY KEY (RptAlias)
);

-- Seed rows: the report groups the program opens and the report families
INSERT INTO RptGroup ("Group", DESCRIPTION, ACTIVE) VALUES
  ('EMPLOYEE', 'Employee', 1), ('EMPNOTES', 'Employee notes', 1), ('EMPREMIND', 'Employee reminders', 1),
  ('EMPACCID', 'Employee accidents', 1), ('EMPABS', 'Employee absences', 1), ('EMPTRAIN', 'Employee training', 1),
  ('EMPSEARCH', 'Employee search', 1), ('REMINDSEARCH', 'Reminder search', 1), ('TRAINSEARCH', 'Training search', 1),
  ('ACCIDENTSEARCH', 'Accident search', 1), ('ABSENCESEARCH', 'Absence search', 1),
  ('REMINDER_TYPES', 'Reminder types', 1), ('VEHICLES', 'Vehicles', 1), ('SHIFTS', 'Shifts', 1),
  ('REMINDER_CATEGORIES', 'Reminder categories', 1), ('ACCIDENT_CONTRIBUTING_FACTORS', 'Accident contributing factors', 1),
  ('ACCIDENT_REASON_IN_USE_CODES', 'Accident reasons in use', 1), ('ACCIDENT_INJURY_CODES', 'Accident injury codes', 1),
  ('ACCIDENT_DAMAGE_CODES', 'Accident damage codes', 1), ('ACCIDENT_TYPES', 'Accident types', 1),
  ('DEPARTMENTS', 'Departments', 1), ('EMPLOYEE_STATUSES', 'Employee statuses', 1), ('ETHNICITIES', 'Ethnicities', 1),
  ('DIVISIONS', 'Divisions', 1), ('EMPLOYEE_TYPES', 'Employee types', 1), ('VEHICLE_TYPES', 'Vehicle types', 1);
INSERT INTO RptClass (RptClass, ClassDesc, ACTIVE) VALUES
  ('Reminders', 'Reminders', 1), ('Training', 'Training', 1), ('Absences', 'Absences', 1), ('Notes', 'Notes', 1), ('Accidents', 'Accidents', 1);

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
  ('DIVISIONS', 'Divisions', 1), ('EMPLOYEE_TYPES', 'Employee types', 1), ('VEHICLE_TYPES', 'Vehicle types', 1),
  ('ABSENCE_CODES', 'Absence codes', 1), ('TRAINING_CODES', 'Training codes', 1);
INSERT INTO RptClass (RptClass, ClassDesc, ACTIVE) VALUES
  ('Reminders', 'Reminders', 1), ('Training', 'Training', 1), ('Absences', 'Absences', 1), ('Notes', 'Notes', 1), ('Accidents', 'Accidents', 1);

-- One standard report a group, each with its layout in EmpReports\ (ID = group, layout <group>.rpx)
INSERT INTO RptProfile (ID, RptName, RptDesc, RptClass, RptFormat, RptFormat_Comment, Show, Standard) VALUES
  ('EMPSEARCH', 'Employee List', 'Employees found by the employee search', NULL, 'EMPSEARCH.rpx', 'Main layout', 1, 1),
  ('REMINDSEARCH', 'Reminder List', 'Reminders found by the reminder search', 'Reminders', 'REMINDSEARCH.rpx', 'Main layout', 1, 1),
  ('TRAINSEARCH', 'Training List', 'Training found by the training search', 'Training', 'TRAINSEARCH.rpx', 'Main layout', 1, 1),
  ('ABSENCESEARCH', 'Absence List', 'Absences found by the absence search', 'Absences', 'ABSENCESEARCH.rpx', 'Main layout', 1, 1),
  ('ACCIDENTSEARCH', 'Accident List', 'Accidents found by the accident search', 'Accidents', 'ACCIDENTSEARCH.rpx', 'Main layout', 1, 1),
  ('EMPLOYEE', 'Employee Details', 'Name, address and hire date of the employee', NULL, 'EMPLOYEE.rpx', 'Main layout', 1, 1),
  ('EMPNOTES', 'Employee Notes', 'Notes kept on the employee', 'Notes', 'EMPNOTES.rpx', 'Main layout', 1, 1),
  ('EMPREMIND', 'Employee Reminders', 'Reminders of the employee', 'Reminders', 'EMPREMIND.rpx', 'Main layout', 1, 1),
  ('EMPACCID', 'Employee Accidents', 'Accidents of the employee', 'Accidents', 'EMPACCID.rpx', 'Main layout', 1, 1),
  ('EMPABS', 'Employee Absences', 'Absences of the employee', 'Absences', 'EMPABS.rpx', 'Main layout', 1, 1),
  ('EMPTRAIN', 'Employee Training', 'Training of the employee', 'Training', 'EMPTRAIN.rpx', 'Main layout', 1, 1),
  ('REMINDER_TYPES', 'Reminder Type List', 'Every reminder type', 'Reminders', 'REMINDER_TYPES.rpx', 'Main layout', 1, 1),
  ('VEHICLES', 'Vehicle List', 'Every vehicle', NULL, 'VEHICLES.rpx', 'Main layout', 1, 1),
  ('SHIFTS', 'Shift List', 'Every shift', NULL, 'SHIFTS.rpx', 'Main layout', 1, 1),
  ('REMINDER_CATEGORIES', 'Reminder Category List', 'Every reminder category', 'Reminders', 'REMINDER_CATEGORIES.rpx', 'Main layout', 1, 1),
  ('ACCIDENT_CONTRIBUTING_FACTORS', 'Contributing Factor List', 'Every accident contributing factor', 'Accidents', 'ACCIDENT_CONTRIBUTING_FACTORS.rpx', 'Main layout', 1, 1),
  ('ACCIDENT_REASON_IN_USE_CODES', 'In Use For List', 'Every accident reason in use code', 'Accidents', 'ACCIDENT_REASON_IN_USE_CODES.rpx', 'Main layout', 1, 1),
  ('ACCIDENT_INJURY_CODES', 'Injury Code List', 'Every accident injury code', 'Accidents', 'ACCIDENT_INJURY_CODES.rpx', 'Main layout', 1, 1),
  ('ACCIDENT_DAMAGE_CODES', 'Damage Code List', 'Every accident damage code', 'Accidents', 'ACCIDENT_DAMAGE_CODES.rpx', 'Main layout', 1, 1),
  ('ACCIDENT_TYPES', 'Accident Type List', 'Every accident type', 'Accidents', 'ACCIDENT_TYPES.rpx', 'Main layout', 1, 1),
  ('DEPARTMENTS', 'Department List', 'Every department', NULL, 'DEPARTMENTS.rpx', 'Main layout', 1, 1),
  ('EMPLOYEE_STATUSES', 'Employee Status List', 'Every employee status', NULL, 'EMPLOYEE_STATUSES.rpx', 'Main layout', 1, 1),
  ('ETHNICITIES', 'Ethnicity List', 'Every ethnicity code', NULL, 'ETHNICITIES.rpx', 'Main layout', 1, 1),
  ('DIVISIONS', 'Division List', 'Every division / garage', NULL, 'DIVISIONS.rpx', 'Main layout', 1, 1),
  ('EMPLOYEE_TYPES', 'Employee Type List', 'Every employee type', NULL, 'EMPLOYEE_TYPES.rpx', 'Main layout', 1, 1),
  ('VEHICLE_TYPES', 'Vehicle Type List', 'Every vehicle type', NULL, 'VEHICLE_TYPES.rpx', 'Main layout', 1, 1),
  ('ABSENCE_CODES', 'Absence Code List', 'Every absence code', 'Absences', 'ABSENCE_CODES.rpx', 'Main layout', 1, 1),
  ('TRAINING_CODES', 'Training Code List', 'Every training code', 'Training', 'TRAINING_CODES.rpx', 'Main layout', 1, 1);
INSERT INTO RptEnroll (ID, "Group", Product) VALUES
  ('EMPSEARCH', 'EMPSEARCH', 'EMP'),
  ('REMINDSEARCH', 'REMINDSEARCH', 'EMP'),
  ('TRAINSEARCH', 'TRAINSEARCH', 'EMP'),
  ('ABSENCESEARCH', 'ABSENCESEARCH', 'EMP'),
  ('ACCIDENTSEARCH', 'ACCIDENTSEARCH', 'EMP'),
  ('EMPLOYEE', 'EMPLOYEE', 'EMP'),
  ('EMPNOTES', 'EMPNOTES', 'EMP'),
  ('EMPREMIND', 'EMPREMIND', 'EMP'),
  ('EMPACCID', 'EMPACCID', 'EMP'),
  ('EMPABS', 'EMPABS', 'EMP'),
  ('EMPTRAIN', 'EMPTRAIN', 'EMP'),
  ('REMINDER_TYPES', 'REMINDER_TYPES', 'EMP'),
  ('VEHICLES', 'VEHICLES', 'EMP'),
  ('SHIFTS', 'SHIFTS', 'EMP'),
  ('REMINDER_CATEGORIES', 'REMINDER_CATEGORIES', 'EMP'),
  ('ACCIDENT_CONTRIBUTING_FACTORS', 'ACCIDENT_CONTRIBUTING_FACTORS', 'EMP'),
  ('ACCIDENT_REASON_IN_USE_CODES', 'ACCIDENT_REASON_IN_USE_CODES', 'EMP'),
  ('ACCIDENT_INJURY_CODES', 'ACCIDENT_INJURY_CODES', 'EMP'),
  ('ACCIDENT_DAMAGE_CODES', 'ACCIDENT_DAMAGE_CODES', 'EMP'),
  ('ACCIDENT_TYPES', 'ACCIDENT_TYPES', 'EMP'),
  ('DEPARTMENTS', 'DEPARTMENTS', 'EMP'),
  ('EMPLOYEE_STATUSES', 'EMPLOYEE_STATUSES', 'EMP'),
  ('ETHNICITIES', 'ETHNICITIES', 'EMP'),
  ('DIVISIONS', 'DIVISIONS', 'EMP'),
  ('EMPLOYEE_TYPES', 'EMPLOYEE_TYPES', 'EMP'),
  ('VEHICLE_TYPES', 'VEHICLE_TYPES', 'EMP'),
  ('ABSENCE_CODES', 'ABSENCE_CODES', 'EMP'),
  ('TRAINING_CODES', 'TRAINING_CODES', 'EMP');

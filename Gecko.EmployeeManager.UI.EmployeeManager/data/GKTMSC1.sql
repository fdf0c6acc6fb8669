CREATE TABLE TMSCU (
  TMSC1 TEXT(20),
  TMSC2 TEXT(20),
  TMSC3 TEXT(50),
  TMSC4 TEXT(20),
  PRIMARY KEY (TMSC1)
);
CREATE TABLE TMSCU_PP (
  TMSC1 TEXT(20),
  PERM TEXT(10),
  PRODUCT TEXT(10),
  AUTHORITY BIT DEFAULT 0,
  PRIMARY KEY (TMSC1, PRODUCT, PERM)
);
CREATE TABLE TMSCG (
  TMGSC1 TEXT(20),
  TMGSC3 TEXT(50),
  ACTIVE BIT DEFAULT 0,
  PRIMARY KEY (TMGSC1)
);
CREATE TABLE TMSCG_PP (
  TMGSC1 TEXT(20),
  PERM TEXT(10),
  PRODUCT TEXT(10),
  AUTHORITY BIT DEFAULT 0,
  PRIMARY KEY (TMGSC1, PRODUCT, PERM)
);
CREATE TABLE TMSCP (
  PRODUCT TEXT(10),
  DESCRIPTION TEXT(50),
  PRIMARY KEY (PRODUCT)
);
CREATE TABLE TMSCPP (
  PERM TEXT(10),
  PRODUCT TEXT(10),
  PERM_DESC TEXT(100),
  PERM_CATEGORY TEXT(50),
  PERM_DISPLAYSEQ SMALLINT,
  PRIMARY KEY (PRODUCT, PERM)
);

-- Seed rows: the product, its permission list and one user (ADMIN, password admin) holding every permission
INSERT INTO TMSCU (TMSC1, TMSC2, TMSC3, TMSC4) VALUES ('ADMIN', 'admin', 'Administrator', NULL);
INSERT INTO TMSCP (PRODUCT, DESCRIPTION) VALUES ('EMP', 'Employee Management');
INSERT INTO TMSCPP (PERM, PRODUCT, PERM_DESC, PERM_CATEGORY, PERM_DISPLAYSEQ) VALUES
  ('EMP100', 'EMP', 'Main search, Employee tab: Search button', 'Employee Search', 1),
  ('EMP110', 'EMP', 'New employee', 'Employee Search', 2),
  ('EMP120', 'EMP', 'Edit employee', 'Employee Search', 3),
  ('EMP130', 'EMP', 'Delete employee', 'Employee Search', 4),
  ('EMP140', 'EMP', 'Employee tab: Print', 'Employee Search', 5),
  ('EMP150', 'EMP', 'Reminders tab: Search', 'Employee Search', 6),
  ('EMP155', 'EMP', 'Reminders tab: Delete', 'Employee Search', 7),
  ('EMP160', 'EMP', 'Reminders tab: Print', 'Employee Search', 8),
  ('EMP170', 'EMP', 'Training tab: Search', 'Employee Search', 9),
  ('EMP175', 'EMP', 'Training tab: Delete', 'Employee Search', 10),
  ('EMP180', 'EMP', 'Training tab: Print', 'Employee Search', 11),
  ('EMP190', 'EMP', 'Absences tab: Search', 'Employee Search', 12),
  ('EMP195', 'EMP', 'Absences tab: Delete', 'Employee Search', 13),
  ('EMP200', 'EMP', 'Absences tab: Print', 'Employee Search', 14),
  ('EMP210', 'EMP', 'Accidents tab: Search', 'Employee Search', 15),
  ('EMP215', 'EMP', 'Accidents tab: Delete', 'Employee Search', 16),
  ('EMP220', 'EMP', 'Accidents tab: Print', 'Employee Search', 17),
  ('EMP230', 'EMP', 'Group Training button', 'Employee Search', 18),
  ('EMP240', 'EMP', 'Group Reminder button', 'Employee Search', 19),
  ('EMP242', 'EMP', 'Update Absence Hours button', 'Employee Search', 20),
  ('EMP245', 'EMP', 'Employee details: Notes tab (tab removed without it)', 'Employee Details', 21),
  ('EMP246', 'EMP', 'Employee details: Reminders tab (removed without it)', 'Employee Details', 22),
  ('EMP247', 'EMP', 'Employee details: Absences tab (removed without it)', 'Employee Details', 23),
  ('EMP248', 'EMP', 'Employee details: Training tab (removed without it)', 'Employee Details', 24),
  ('EMP249', 'EMP', 'Employee details: Accidents tab (removed without it)', 'Employee Details', 25),
  ('EMP250', 'EMP', 'Employee details: OK/save', 'Employee Details', 26),
  ('EMP260', 'EMP', 'Employee details: Routes button', 'Employee Details', 27),
  ('EMP270', 'EMP', 'Reminders panel enabled + double-click edit', 'Employee Details', 28),
  ('EMP280', 'EMP', 'Notes panel enabled', 'Employee Details', 29),
  ('EMP290', 'EMP', 'Accidents panel enabled + double-click edit', 'Employee Details', 30),
  ('EMP300', 'EMP', 'Absences panel enabled + double-click edit', 'Employee Details', 31),
  ('EMP310', 'EMP', 'Training panel enabled + double-click edit', 'Employee Details', 32),
  ('EMP320', 'EMP', 'Employee details: Print button', 'Employee Details', 33),
  ('EMP321', 'EMP', 'Employee details: Print on the Notes tab', 'Employee Details', 34),
  ('EMP330', 'EMP', 'File > Check-in (starts CheckinManager.exe)', 'Employee Search', 35),
  ('EMP340', 'EMP', 'File > Absence Codes', 'Employee Search', 36),
  ('EMP350', 'EMP', 'File > Accident submenu (code tables)', 'Employee Search', 37),
  ('EMP360', 'EMP', 'File > Reminders submenu (categories, types)', 'Employee Search', 38),
  ('EMP370', 'EMP', 'File > Training Codes', 'Employee Search', 39),
  ('EMP380', 'EMP', 'File > Vehicles', 'Employee Search', 40),
  ('EMP390', 'EMP', 'File > Other submenu (FileOther*: employee code tables, reports, district options)', 'Employee Search', 41),
  ('EMP400', 'EMP', 'File > Shifts', 'Employee Search', 42),
  ('EMP410', 'EMP', 'Security menu (users, groups)', 'Employee Search', 43),
  ('EMP420', 'EMP', 'Maintain > Repair/Compact', 'Employee Search', 44),
  ('EMP430', 'EMP', 'Maintain > Backup', 'Employee Search', 45),
  ('EMP440', 'EMP', 'Maintain > Restore', 'Employee Search', 46),
  ('EMP450', 'EMP', 'Maintain > Recalculate Hours', 'Employee Search', 47),
  ('EMP460', 'EMP', 'Maintain > Employee Purge', 'Employee Search', 48);
INSERT INTO TMSCU_PP (TMSC1, PERM, PRODUCT, AUTHORITY) SELECT 'ADMIN', PERM, PRODUCT, 1 FROM TMSCPP WHERE PRODUCT = 'EMP';

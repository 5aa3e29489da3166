-- Stand-in for the HRMS database (SQL Server in the original): the schema of the SQLite store that the
-- stand-in server (stubs/Server) makes on first start and the OLE DB stand-in (stubs/OleDb.vb) writes to.
--  * Text columns use the collation RTRIMNOCASE (registered by both through Mono.Data.Sqlite): it ignores
--    letter case and trailing blanks, as the original database did.
--  * Ids are text; the procedures give a new record the next number when its id comes blank, the web
--    services' saves give every new record the next number.
--  * Flags named isdisabled are integers (criteria compare isdisabled='0' and isdisabled=0); the other
--    flags are BOOLEAN (0/1, read back as Boolean).
--  * One view per procedure name the screens pass to DataFill/DataFillPage (names ignore case); table
--    fillkey names the column a bare criteria value is compared with.
--  * Table storedprocedure holds the SQL of the procedures run through OLE DB; ?1, ?2... are the
--    parameters in the order they were added.
--  * Reference rows only: general lists, payroll components, settings, channel. No business data.

-- Organisation
CREATE TABLE company (
    company_id          TEXT COLLATE RTRIMNOCASE PRIMARY KEY,
    company_name        TEXT COLLATE RTRIMNOCASE,
    company_description TEXT COLLATE RTRIMNOCASE,
    company_level       INT,
    company_number      TEXT COLLATE RTRIMNOCASE,
    company_city        TEXT COLLATE RTRIMNOCASE,
    company_telp1       TEXT COLLATE RTRIMNOCASE,
    company_telp2       TEXT COLLATE RTRIMNOCASE,
    company_telp3       TEXT COLLATE RTRIMNOCASE,
    company_fax         TEXT COLLATE RTRIMNOCASE,
    company_isdisabled  BOOLEAN NOT NULL DEFAULT 0,
    company_createby    TEXT COLLATE RTRIMNOCASE,
    company_createdate  DATETIME,
    company_modifyby    TEXT COLLATE RTRIMNOCASE,
    company_modifydate  DATETIME
);

CREATE TABLE office (
    office_id         TEXT COLLATE RTRIMNOCASE PRIMARY KEY,
    company_id        TEXT COLLATE RTRIMNOCASE,
    office_name       TEXT COLLATE RTRIMNOCASE,
    office_createby   TEXT COLLATE RTRIMNOCASE,
    office_createdate DATETIME,
    office_modifyby   TEXT COLLATE RTRIMNOCASE,
    office_modifydate DATETIME
);

-- A group of an office (the procedures call it "groupcompany").
CREATE TABLE groupcompany (
    group_id         TEXT COLLATE RTRIMNOCASE PRIMARY KEY,
    office_id        TEXT COLLATE RTRIMNOCASE,
    group_name       TEXT COLLATE RTRIMNOCASE,
    group_createby   TEXT COLLATE RTRIMNOCASE,
    group_createdate DATETIME,
    group_modifyby   TEXT COLLATE RTRIMNOCASE,
    group_modifydate DATETIME
);

-- A group company of a group (the procedures call it "groupcompanydetil").
CREATE TABLE groupcompanydetil (
    groupcompany_id         TEXT COLLATE RTRIMNOCASE PRIMARY KEY,
    group_id                TEXT COLLATE RTRIMNOCASE,
    groupcompany_name       TEXT COLLATE RTRIMNOCASE,
    groupcompany_createby   TEXT COLLATE RTRIMNOCASE,
    groupcompany_createdate DATETIME,
    groupcompany_modifyby   TEXT COLLATE RTRIMNOCASE,
    groupcompany_modifydate DATETIME
);

CREATE TABLE division (
    division_id          TEXT COLLATE RTRIMNOCASE PRIMARY KEY,
    company_id           TEXT COLLATE RTRIMNOCASE,
    office_id            TEXT COLLATE RTRIMNOCASE,
    group_id             TEXT COLLATE RTRIMNOCASE,
    groupcompany_id      TEXT COLLATE RTRIMNOCASE,
    division_name        TEXT COLLATE RTRIMNOCASE,
    division_description TEXT COLLATE RTRIMNOCASE,
    division_address     TEXT COLLATE RTRIMNOCASE,
    division_city        TEXT COLLATE RTRIMNOCASE,
    division_ext         TEXT COLLATE RTRIMNOCASE,
    division_isdisable   BOOLEAN NOT NULL DEFAULT 0,
    division_isgroup     BOOLEAN NOT NULL DEFAULT 0,
    isdisabled           INTEGER DEFAULT 0,
    division_createby    TEXT COLLATE RTRIMNOCASE,
    division_createdate  DATETIME,
    division_modifyby    TEXT COLLATE RTRIMNOCASE,
    division_modifydate  DATETIME
);

CREATE TABLE department (
    department_id         TEXT COLLATE RTRIMNOCASE PRIMARY KEY,
    division_id           TEXT COLLATE RTRIMNOCASE,
    department_name       TEXT COLLATE RTRIMNOCASE,
    isdisabled            INTEGER DEFAULT 0,
    department_createby   TEXT COLLATE RTRIMNOCASE,
    department_createdate DATETIME,
    department_modifyby   TEXT COLLATE RTRIMNOCASE,
    department_modifydate DATETIME
);

CREATE TABLE unit (
    unit_id         TEXT COLLATE RTRIMNOCASE PRIMARY KEY,
    department_id   TEXT COLLATE RTRIMNOCASE,
    unit_name       TEXT COLLATE RTRIMNOCASE,
    isdisabled      INTEGER DEFAULT 0,
    unit_createby   TEXT COLLATE RTRIMNOCASE,
    unit_createdate DATETIME,
    unit_modifyby   TEXT COLLATE RTRIMNOCASE,
    unit_modifydate DATETIME
);

CREATE TABLE grade (
    grade_id   TEXT COLLATE RTRIMNOCASE PRIMARY KEY,
    grade_name TEXT COLLATE RTRIMNOCASE
);

CREATE TABLE position (
    position_id   TEXT COLLATE RTRIMNOCASE PRIMARY KEY,
    grade_id      TEXT COLLATE RTRIMNOCASE,
    position_name TEXT COLLATE RTRIMNOCASE
);

-- Employee status and status detail
CREATE TABLE employeetype (
    employeetype_id   TEXT COLLATE RTRIMNOCASE PRIMARY KEY,
    employeetype_name TEXT COLLATE RTRIMNOCASE
);

CREATE TABLE employeetypedetail (
    employeetypedetail_id   TEXT COLLATE RTRIMNOCASE PRIMARY KEY,
    employeetype_id         TEXT COLLATE RTRIMNOCASE,
    employeetypedetail_name TEXT COLLATE RTRIMNOCASE
);

CREATE TABLE ptkp (
    ptkp_id   TEXT COLLATE RTRIMNOCASE PRIMARY KEY,
    ptkp_name TEXT COLLATE RTRIMNOCASE
);

-- General lists: months, education levels, family, gender, relation, movement types...
CREATE TABLE general (
    general_type TEXT COLLATE RTRIMNOCASE,
    general_code TEXT COLLATE RTRIMNOCASE,
    general_name TEXT COLLATE RTRIMNOCASE,
    PRIMARY KEY (general_type, general_code)
);

CREATE TABLE placeofbirth (
    placeofbirth_id   TEXT COLLATE RTRIMNOCASE PRIMARY KEY,
    placeofbirth_name TEXT COLLATE RTRIMNOCASE
);

CREATE TABLE race (
    race_id   TEXT COLLATE RTRIMNOCASE PRIMARY KEY,
    race_name TEXT COLLATE RTRIMNOCASE
);

CREATE TABLE bank (
    bank_id   TEXT COLLATE RTRIMNOCASE PRIMARY KEY,
    bank_name TEXT COLLATE RTRIMNOCASE
);

-- Employee and its details
CREATE TABLE employee (
    employee_id            TEXT COLLATE RTRIMNOCASE PRIMARY KEY,
    employee_name          TEXT COLLATE RTRIMNOCASE,
    employee_personalid    TEXT COLLATE RTRIMNOCASE,
    employee_entrydate     DATETIME,
    employee_outdate       DATETIME,
    employee_placeofbirthid TEXT COLLATE RTRIMNOCASE,
    employee_dateofbirth   DATETIME,
    employee_gender        TEXT COLLATE RTRIMNOCASE,
    employee_religion      TEXT COLLATE RTRIMNOCASE,
    employee_maritalstatus TEXT COLLATE RTRIMNOCASE,
    employee_bloodtype     TEXT COLLATE RTRIMNOCASE,
    employee_citizenship   TEXT COLLATE RTRIMNOCASE,
    employee_height        TEXT COLLATE RTRIMNOCASE,
    employee_weight        TEXT COLLATE RTRIMNOCASE,
    employee_jamsostek     TEXT COLLATE RTRIMNOCASE,
    employee_jamsostekflag BOOLEAN NOT NULL DEFAULT 0,
    employee_fingerid      TEXT COLLATE RTRIMNOCASE,
    employee_idno          TEXT COLLATE RTRIMNOCASE,
    employee_address1      TEXT COLLATE RTRIMNOCASE,
    employee_address2      TEXT COLLATE RTRIMNOCASE,
    employee_notelp1       TEXT COLLATE RTRIMNOCASE,
    employee_notelp2       TEXT COLLATE RTRIMNOCASE,
    employee_npwp          TEXT COLLATE RTRIMNOCASE,
    employee_photo         TEXT COLLATE RTRIMNOCASE,
    employee_deleted       BOOLEAN NOT NULL DEFAULT 0,
    employee_costcenter    TEXT COLLATE RTRIMNOCASE,
    employee_kkno          TEXT COLLATE RTRIMNOCASE,
    employee_mail          TEXT COLLATE RTRIMNOCASE,
    employee_cug           TEXT COLLATE RTRIMNOCASE,
    bpjs_kesehatan         BOOLEAN NOT NULL DEFAULT 0,
    bpjs_kesehatan_no      TEXT COLLATE RTRIMNOCASE,
    company_id             TEXT COLLATE RTRIMNOCASE,
    office_id              TEXT COLLATE RTRIMNOCASE,
    group_id               TEXT COLLATE RTRIMNOCASE,
    groupcompany_id        TEXT COLLATE RTRIMNOCASE,
    division_id            TEXT COLLATE RTRIMNOCASE,
    department_id          TEXT COLLATE RTRIMNOCASE,
    unit_id                TEXT COLLATE RTRIMNOCASE,
    grade_id               TEXT COLLATE RTRIMNOCASE,
    position_id            TEXT COLLATE RTRIMNOCASE,
    race_id                TEXT COLLATE RTRIMNOCASE,
    employeetype_id        TEXT COLLATE RTRIMNOCASE,
    employeetypedetail_id  TEXT COLLATE RTRIMNOCASE,
    ptkp_id                TEXT COLLATE RTRIMNOCASE,
    employee_createby      TEXT COLLATE RTRIMNOCASE,
    employee_createdate    DATETIME,
    employee_modifyby      TEXT COLLATE RTRIMNOCASE,
    employee_modifydate    DATETIME
);

CREATE TABLE employeeeducation (
    employee_id                 TEXT COLLATE RTRIMNOCASE,
    employeeeducation_id        TEXT COLLATE RTRIMNOCASE,
    employeeeducation_level     TEXT COLLATE RTRIMNOCASE,
    employeeeducation_name      TEXT COLLATE RTRIMNOCASE,
    employeeeducation_startyear TEXT COLLATE RTRIMNOCASE,
    employeeeducation_endyear   TEXT COLLATE RTRIMNOCASE,
    employeeeducation_city      TEXT COLLATE RTRIMNOCASE,
    PRIMARY KEY (employee_id, employeeeducation_id)
);

CREATE TABLE employeetrainingexp (
    employee_id                     TEXT COLLATE RTRIMNOCASE,
    employeetrainingexp_id          TEXT COLLATE RTRIMNOCASE,
    employeetrainingexp_name        TEXT COLLATE RTRIMNOCASE,
    employeetrainingexp_startperiod DATETIME,
    employeetrainingexp_endperiod   DATETIME,
    employeetrainingexp_vendor      TEXT COLLATE RTRIMNOCASE,
    employeetrainingexp_place       TEXT COLLATE RTRIMNOCASE,
    PRIMARY KEY (employee_id, employeetrainingexp_id)
);

CREATE TABLE employeefamily (
    employee_id           TEXT COLLATE RTRIMNOCASE,
    employeefamily_id     TEXT COLLATE RTRIMNOCASE,
    employeefamily_type   TEXT COLLATE RTRIMNOCASE,
    employeefamily_name   TEXT COLLATE RTRIMNOCASE,
    employeefamily_gender TEXT COLLATE RTRIMNOCASE,
    employeefamily_job    TEXT COLLATE RTRIMNOCASE,
    PRIMARY KEY (employee_id, employeefamily_id)
);

CREATE TABLE employeeworkexp (
    employee_id                  TEXT COLLATE RTRIMNOCASE,
    employeeworkexp_id           TEXT COLLATE RTRIMNOCASE,
    employeeworkexp_company      TEXT COLLATE RTRIMNOCASE,
    employeeworkexp_startperiod  DATETIME,
    employeeworkexp_endperiod    DATETIME,
    employeeworkexp_lastposition TEXT COLLATE RTRIMNOCASE,
    employeeworkexp_lastsalary   DECIMAL,
    PRIMARY KEY (employee_id, employeeworkexp_id)
);

CREATE TABLE employeerelation (
    employee_id                  TEXT COLLATE RTRIMNOCASE,
    employeerelation_id          TEXT COLLATE RTRIMNOCASE,
    employeerelation_name        TEXT COLLATE RTRIMNOCASE,
    employeerelation_relation    TEXT COLLATE RTRIMNOCASE,
    employeerelation_address     TEXT COLLATE RTRIMNOCASE,
    employeerelation_phone       TEXT COLLATE RTRIMNOCASE,
    employeerelation_phonenumber TEXT COLLATE RTRIMNOCASE,
    PRIMARY KEY (employee_id, employeerelation_id)
);

CREATE TABLE employeecontract (
    employeecontract_id          TEXT COLLATE RTRIMNOCASE PRIMARY KEY,
    employee_id                  TEXT COLLATE RTRIMNOCASE,
    employeetype_id              TEXT COLLATE RTRIMNOCASE,
    employeetypedetail_id        TEXT COLLATE RTRIMNOCASE,
    employeecontract_startdate   DATETIME,
    employeecontract_enddate     DATETIME,
    employeecontract_no          TEXT COLLATE RTRIMNOCASE,
    employeecontract_description TEXT COLLATE RTRIMNOCASE
);

CREATE TABLE employeemutation (
    employeemutation_id            TEXT COLLATE RTRIMNOCASE PRIMARY KEY,
    employee_id                    TEXT COLLATE RTRIMNOCASE,
    employeemutation_type          TEXT COLLATE RTRIMNOCASE,
    employeemutation_sk            TEXT COLLATE RTRIMNOCASE,
    office_id                      TEXT COLLATE RTRIMNOCASE,
    group_id                       TEXT COLLATE RTRIMNOCASE,
    groupcompany_id                TEXT COLLATE RTRIMNOCASE,
    division_id                    TEXT COLLATE RTRIMNOCASE,
    department_id                  TEXT COLLATE RTRIMNOCASE,
    unit_id                        TEXT COLLATE RTRIMNOCASE,
    grade_id                       TEXT COLLATE RTRIMNOCASE,
    position_id                    TEXT COLLATE RTRIMNOCASE,
    employeemutation_date          DATETIME,
    employeemutation_effectivedate DATETIME,
    employeemutation_enddate       DATETIME,
    employeemutation_description   TEXT COLLATE RTRIMNOCASE
);

CREATE TABLE employeerekening (
    employee_id                TEXT COLLATE RTRIMNOCASE,
    employeerekening_id        TEXT COLLATE RTRIMNOCASE,
    bank_id                    TEXT COLLATE RTRIMNOCASE,
    employeerekening_no        TEXT COLLATE RTRIMNOCASE,
    employeerekening_cabangbank TEXT COLLATE RTRIMNOCASE,
    employeerekening_descr     TEXT COLLATE RTRIMNOCASE,
    employeerekening_email     TEXT COLLATE RTRIMNOCASE,
    isdisabled                 INTEGER DEFAULT 0,
    PRIMARY KEY (employee_id, employeerekening_id)
);

-- Payroll: one payroll per employee and month (with the days present), one line per component paid.
-- The reports of wsSalsummary pivot the lines by component_id.
CREATE TABLE component (
    component_id   TEXT COLLATE RTRIMNOCASE PRIMARY KEY,
    component_name TEXT COLLATE RTRIMNOCASE
);

CREATE TABLE payroll (
    payroll_id    TEXT COLLATE RTRIMNOCASE PRIMARY KEY,
    employee_id   TEXT COLLATE RTRIMNOCASE,
    payroll_month INTEGER,
    payroll_year  INTEGER,
    payroll_hdr   INTEGER DEFAULT 0
);

CREATE TABLE payrollhistory (
    payroll_id            TEXT COLLATE RTRIMNOCASE,
    component_id          TEXT COLLATE RTRIMNOCASE,
    payrollhistory_amount DECIMAL,
    PRIMARY KEY (payroll_id, component_id)
);

-- Incentives: one record per employee and month, the number of tasks and the amount.
CREATE TABLE incentive (
    incentive_id          TEXT COLLATE RTRIMNOCASE PRIMARY KEY,
    employee_id           TEXT COLLATE RTRIMNOCASE,
    incentive_month       INTEGER,
    incentive_year        INTEGER,
    incentive_tasks       DECIMAL,
    incentive_amount      DECIMAL,
    incentive_description TEXT COLLATE RTRIMNOCASE
);

-- Overtime: one record per employee and day, its hours, whether the day is a holiday and whether
-- the day earns the overtime meal (setting overtime_mealrate).
CREATE TABLE overtime (
    overtime_id          TEXT COLLATE RTRIMNOCASE PRIMARY KEY,
    employee_id          TEXT COLLATE RTRIMNOCASE,
    overtime_date        DATETIME,
    overtime_hours       DECIMAL,
    overtime_isholiday   BOOLEAN NOT NULL DEFAULT 0,
    overtime_meal        BOOLEAN NOT NULL DEFAULT 0,
    overtime_description TEXT COLLATE RTRIMNOCASE
);

-- Settings: the general ones, their values per program, the channels (report name and address)
CREATE TABLE setting (
    setting_id    TEXT COLLATE RTRIMNOCASE PRIMARY KEY,
    setting_value TEXT COLLATE RTRIMNOCASE
);

CREATE TABLE settingprogram (
    program_id    TEXT COLLATE RTRIMNOCASE,
    setting_id    TEXT COLLATE RTRIMNOCASE,
    setting_value TEXT COLLATE RTRIMNOCASE,
    PRIMARY KEY (program_id, setting_id)
);

CREATE TABLE channel (
    channel_id         TEXT COLLATE RTRIMNOCASE PRIMARY KEY,
    channel_namereport TEXT COLLATE RTRIMNOCASE,
    channel_address    TEXT COLLATE RTRIMNOCASE
);

-- The column a bare criteria value (an id with no operator) is compared with, per view.
CREATE TABLE fillkey (
    view_name  TEXT COLLATE NOCASE PRIMARY KEY,
    key_column TEXT
);

-- The stored procedures run through OLE DB.
CREATE TABLE storedprocedure (
    name TEXT COLLATE NOCASE PRIMARY KEY,
    sql  TEXT
);

-- Views: one per procedure name passed to the fills.
CREATE VIEW gc_Mstcompany_SelectComboDefault AS
    SELECT company_id, company_name, company_isdisabled FROM company;

CREATE VIEW gcMstCompany_Select AS
    SELECT * FROM company;

CREATE VIEW gcMstCompany_SelectWS AS
    SELECT * FROM company;

CREATE VIEW gc_MstOffice_SelectComboDefault AS
    SELECT office_id, office_name, company_id FROM office;

CREATE VIEW gcMstoffice_Select AS
    SELECT office_id, office_name, company_id FROM office;

CREATE VIEW gcMstOffice_SelectWS AS
    SELECT o.office_id, o.office_name, o.company_id, c.company_name,
           o.office_createby, o.office_createdate, o.office_modifyby, o.office_modifydate
    FROM office o LEFT JOIN company c ON c.company_id = o.company_id;

CREATE VIEW gc_Mstgroupcompany_SelectComboDefault AS
    SELECT group_id, group_name, office_id FROM groupcompany;

CREATE VIEW gcMstgroupcompany_Select AS
    SELECT group_id, group_name, office_id FROM groupcompany;

CREATE VIEW gc_Mstgroupcompanydetil_SelectComboDefault AS
    SELECT groupcompany_id, groupcompany_name, group_id FROM groupcompanydetil;

CREATE VIEW gcMstgroupcompanydetil_Select AS
    SELECT group_id, groupcompany_id, groupcompany_name,
           groupcompany_createby, groupcompany_createdate, groupcompany_modifyby, groupcompany_modifydate
    FROM groupcompanydetil;

CREATE VIEW gc_Mstdivision_SelectComboDefault AS
    SELECT division_id, division_name, company_id, office_id, group_id, groupcompany_id, isdisabled FROM division;

CREATE VIEW gcMstDivision_Select AS
    SELECT * FROM division;

CREATE VIEW gcMstDivision_Selectdlg AS
    SELECT * FROM division;

CREATE VIEW gc_Mstdepartment_SelectComboDefault AS
    SELECT department_id, department_name, division_id, isdisabled FROM department;

CREATE VIEW gcMstDepartment_Select AS
    SELECT * FROM department;

CREATE VIEW gc_Mstunit_SelectComboDefault AS
    SELECT u.unit_id, u.unit_name, u.department_id, d.division_id, u.isdisabled
    FROM unit u LEFT JOIN department d ON d.department_id = u.department_id;

CREATE VIEW gc_AdmMstUnit_SelectComboDefault AS
    SELECT u.unit_id, u.unit_name, u.department_id, d.division_id, u.isdisabled
    FROM unit u LEFT JOIN department d ON d.department_id = u.department_id;

CREATE VIEW gcMstUnit_Select AS
    SELECT u.*, d.division_id
    FROM unit u LEFT JOIN department d ON d.department_id = u.department_id;

CREATE VIEW gc_Mstgrade_SelectComboDefault AS
    SELECT grade_id, grade_name FROM grade;

CREATE VIEW gc_Mstposition_SelectComboDefault AS
    SELECT position_id, position_name, grade_id FROM position;

CREATE VIEW gc_MstPosition_SelectComboDefault_mutation AS
    SELECT position_id, position_name, grade_id FROM position;

CREATE VIEW gc_Mstemployeetype_SelectComboDefault AS
    SELECT employeetype_id, employeetype_name FROM employeetype;

CREATE VIEW gc_Mstemployeetypedetail_SelectComboDefault AS
    SELECT employeetypedetail_id, employeetypedetail_name, employeetype_id FROM employeetypedetail;

CREATE VIEW gc_Mstptkp_SelectComboDefault AS
    SELECT ptkp_id, ptkp_name FROM ptkp;

-- Each list in the order of its codes (months 1..12).
CREATE VIEW gcMstGeneral_Select AS
    SELECT general_type, general_code, general_name FROM general
    ORDER BY general_type, CAST(general_code AS INTEGER), general_code;

CREATE VIEW empMstPlaceofbirth_Name AS
    SELECT placeofbirth_id, placeofbirth_name FROM placeofbirth;

CREATE VIEW gcMstRace_Select AS
    SELECT race_id, race_name FROM race;

CREATE VIEW gcMstBank_Select AS
    SELECT bank_id, bank_name FROM bank;

CREATE VIEW empMstEmployee_Select AS
    SELECT * FROM employee;

-- The employee list of the employee screen, also its edit record: the place of birth and race come as ''
-- rather than NULL.
CREATE VIEW empMstEmployee_SelectWS AS
    SELECT employee_id, employee_name, employee_personalid, IFNULL(employee_placeofbirthid, '') AS employee_placeofbirthid,
           employee_gender, employee_religion, employee_maritalstatus, employee_bloodtype, employee_citizenship,
           employee_height, employee_weight, employee_jamsostek, employee_fingerid, employee_idno,
           employee_address1, employee_address2, employee_notelp1, employee_notelp2, employee_npwp, employee_photo,
           employee_costcenter, company_id, office_id, group_id, groupcompany_id, division_id, department_id, unit_id,
           grade_id, position_id, IFNULL(race_id, '') AS race_id, employeetype_id, employeetypedetail_id, ptkp_id,
           employee_createby, employee_modifyby, employee_kkno, employee_mail, employee_cug, bpjs_kesehatan_no,
           employee_entrydate, employee_outdate, employee_dateofbirth, employee_createdate, employee_modifydate,
           employee_jamsostekflag, employee_deleted, bpjs_kesehatan
    FROM employee;

-- The settings behind GetSetting and MergeProgramSetting, and the channels of the report screens.
CREATE VIEW gcMstSetting_Select AS
    SELECT setting_id, setting_value FROM setting;

CREATE VIEW gcMstSettingProgram_Select AS
    SELECT program_id, setting_id, setting_value FROM settingprogram;

CREATE VIEW gcMstChannel_Select AS
    SELECT channel_id, channel_namereport, channel_address FROM channel;

INSERT INTO fillkey (view_name, key_column) VALUES
    ('gcMstgroupcompanydetil_Select', 'group_id'),
    ('gcMstDivision_Selectdlg', 'groupcompany_id');

-- Stored procedures. An insert whose id comes blank takes the next number; insert and update return
-- the row as stored.
INSERT INTO storedprocedure (name, sql) VALUES
('gcMstCompany_Insert',
'INSERT INTO company (company_id, company_name, company_description, company_level,
    company_createdate, company_modifyby, company_modifydate, company_createby,
    company_number, company_city, company_telp1, company_telp2, company_telp3, company_fax, company_isdisabled)
VALUES (
    CASE WHEN LENGTH(TRIM(?1)) > 0 THEN ?1
         ELSE (SELECT CAST(IFNULL(MAX(CAST(company_id AS INTEGER)), 0) + 1 AS TEXT) FROM company) END,
    ?2, ?3, ?4,
    IFNULL(?5, datetime(''now'', ''localtime'')), ?6, IFNULL(?7, datetime(''now'', ''localtime'')), ?8,
    ?9, ?10, ?11, ?12, ?13, ?14, IFNULL(?15, 0))
RETURNING *'),
('gcMstCompany_Update',
'UPDATE company SET
    company_name = ?2, company_description = ?3, company_level = ?4,
    company_modifyby = ?6, company_modifydate = IFNULL(?7, datetime(''now'', ''localtime'')),
    company_number = ?9, company_city = ?10, company_telp1 = ?11, company_telp2 = ?12, company_telp3 = ?13,
    company_fax = ?14, company_isdisabled = IFNULL(?15, 0)
WHERE company_id = ?1
RETURNING *'),
('gcMstOffice_Insert',
'INSERT INTO office (office_id, company_id, office_name, office_createdate, office_modifydate)
VALUES (
    CASE WHEN LENGTH(TRIM(?1)) > 0 THEN ?1
         ELSE (SELECT CAST(IFNULL(MAX(CAST(office_id AS INTEGER)), 0) + 1 AS TEXT) FROM office) END,
    ?2, ?3, datetime(''now'', ''localtime''), datetime(''now'', ''localtime''))
RETURNING *'),
('gcMstOffice_Update',
'UPDATE office SET company_id = ?2, office_name = ?3, office_modifydate = datetime(''now'', ''localtime'')
WHERE office_id = ?1
RETURNING *'),
('empMstEmployeerelation_Insert',
'INSERT INTO employeerelation (employee_id, employeerelation_id, employeerelation_name, employeerelation_relation,
    employeerelation_address, employeerelation_phone, employeerelation_phonenumber)
VALUES (?1,
    CASE WHEN LENGTH(TRIM(?2)) > 0 THEN ?2
         ELSE (SELECT CAST(IFNULL(MAX(CAST(employeerelation_id AS INTEGER)), 0) + 1 AS TEXT) FROM employeerelation
               WHERE employee_id = ?1) END,
    ?3, ?4, ?5, ?6, ?7)
RETURNING *'),
('empMstEmployeerelation_Update',
'UPDATE employeerelation SET employeerelation_name = ?3, employeerelation_relation = ?4,
    employeerelation_address = ?5, employeerelation_phone = ?6, employeerelation_phonenumber = ?7
WHERE employee_id = ?1 AND employeerelation_id = ?2
RETURNING *'),
('empMstEmployeerelation_Delete',
'DELETE FROM employeerelation WHERE employee_id = ?1 AND employeerelation_id = ?2');

-- Reference rows
INSERT INTO general (general_type, general_code, general_name) VALUES
    ('Month_name', '1', 'January'), ('Month_name', '2', 'February'), ('Month_name', '3', 'March'),
    ('Month_name', '4', 'April'), ('Month_name', '5', 'May'), ('Month_name', '6', 'June'),
    ('Month_name', '7', 'July'), ('Month_name', '8', 'August'), ('Month_name', '9', 'September'),
    ('Month_name', '10', 'October'), ('Month_name', '11', 'November'), ('Month_name', '12', 'December'),
    ('Education_level', '1', 'SD'), ('Education_level', '2', 'SMP'), ('Education_level', '3', 'SMA'),
    ('Education_level', '4', 'D3'), ('Education_level', '5', 'S1'), ('Education_level', '6', 'S2'),
    ('Education_level', '7', 'S3'),
    ('Family', '1', 'Husband'), ('Family', '2', 'Wife'), ('Family', '3', 'Child'),
    ('Family', '4', 'Father'), ('Family', '5', 'Mother'),
    ('Gender', '1', 'Male'), ('Gender', '2', 'Female'),
    ('Relation', '1', 'Parent'), ('Relation', '2', 'Spouse'), ('Relation', '3', 'Sibling'),
    ('Relation', '4', 'Relative'), ('Relation', '5', 'Friend'),
    ('Mutasi', '1', 'Permanent'), ('Mutasi', '2', 'Promotion'), ('Mutasi', '3', 'Rotation'),
    ('Mutasi', '4', 'Demotion');

-- The payroll components, by the names the payroll summary report gives their columns.
INSERT INTO component (component_id, component_name) VALUES
    ('upah', 'Upah'), ('Uang_Lembur', 'Uang Lembur'), ('Uang_Transport', 'Uang Transport'),
    ('Tunj_Jabatan', 'Tunjangan Jabatan'), ('Tunjangan_Kemahalan', 'Tunjangan Kemahalan'),
    ('Fixed_Over_Time', 'Fixed Over Time'), ('Lain_lain_penambah', 'Lain-lain Penambah'),
    ('insentif', 'Insentif'), ('Kerajinan', 'Kerajinan'), ('iuran_koperasi', 'Iuran Koperasi'),
    ('koperasi_wajib', 'Koperasi Wajib'), ('pinjaman', 'Pinjaman'), ('potongan_lain', 'Potongan Lain'),
    ('Uang_makan', 'Uang Makan'), ('THR', 'THR'), ('Uang_Makan_Lembur', 'Uang Makan Lembur'),
    ('Upah_Tidak_Dibayar', 'Upah Tidak Dibayar'), ('Other_Allowance', 'Other Allowance'),
    ('rapel_upah', 'Rapel Upah');

-- page: rows per page of the lists; overtime_mealrate: the overtime meal per eligible day; mail_address,
-- smtp_client, password_mail: the sender, mail server and password of the payslip mails.
INSERT INTO setting (setting_id, setting_value) VALUES ('page', '20'), ('overtime_mealrate', '20000'),
    ('mail_address', 'payroll@localhost'), ('smtp_client', '127.0.0.1'), ('password_mail', '');

INSERT INTO channel (channel_id, channel_namereport, channel_address) VALUES ('BR', 'BR', '');

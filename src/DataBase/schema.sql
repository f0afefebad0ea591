-- Local database of the program (DataBase\HOSPITAL08.mdb), SQLite dialect.
-- Every table, column and saved query the source uses, typed from how the code writes and reads it:
-- autonumber ids INTEGER PRIMARY KEY AUTOINCREMENT, whole numbers INTEGER, money and measures DOUBLE,
-- dates and times DATETIME, yes/no rights BIT, text TEXT. Number columns default to 0 as Access number fields do.
-- Views the code itself creates at run time (Cl_Inv_View, Cl_Dispense_View, inv_treat_graph_view, inv_Doctors,
-- Doctor_Pat_Visit, PatDet, DEntalView, DEntalView2, Pet_LabTest_File_View, Pet_Vaccination_File_View,
-- reminder_follow) are not made here.

-- ---------------------------------------------------------------- settings, reminder, setup
CREATE TABLE settings (
  settingId INTEGER PRIMARY KEY,
  setting_value INTEGER DEFAULT 0
);

CREATE TABLE reminder (
  Intervals INTEGER DEFAULT 0,
  Popup INTEGER DEFAULT 0,
  Delay INTEGER DEFAULT 0,
  StartUp INTEGER DEFAULT 0,
  flash INTEGER DEFAULT 0
);

CREATE TABLE setup (
  setup_clinic TEXT,
  setup_address TEXT,
  setup_city TEXT,
  setup_state TEXT,
  setup_zip TEXT,
  Setup_FederalTax TEXT,
  setup_logo TEXT,
  setup_Dateformat INTEGER DEFAULT 0,
  setup_patient_file_no INTEGER DEFAULT 0,
  setup_patient_file_prefix TEXT,
  setup_invoice_file_no INTEGER DEFAULT 0,
  setup_invoice_file_prefix TEXT,
  setup_menu_file_no INTEGER DEFAULT 0,
  setup_menu_file_prefix TEXT,
  setup_Company_File_no INTEGER DEFAULT 0,
  setup_Company_file_prefix TEXT,
  Setup_Tax1 DOUBLE DEFAULT 0,
  Setup_Tax2 DOUBLE DEFAULT 0,
  Setup_Tax_Type INTEGER DEFAULT 0,
  Setup_StartUp_Doc_App INTEGER DEFAULT 0
);

-- ---------------------------------------------------------------- staff and rights
CREATE TABLE EMPLOYEES (
  empId INTEGER PRIMARY KEY AUTOINCREMENT,
  emp_firstname TEXT,
  emp_lastname TEXT,
  emp_mobileno TEXT,
  emp_designation INTEGER DEFAULT 0,
  emp_dept INTEGER DEFAULT 0,
  emp_starttime DATETIME,
  emp_closetime DATETIME,
  emp_Break_from DATETIME,
  emp_Break_to DATETIME,
  emp_appointment INTEGER DEFAULT 0,
  emp_dayoff TEXT,
  Emp_NPI TEXT,
  emp_title INTEGER DEFAULT 0,
  emp_email TEXT,
  emp_ssn TEXT,
  emp_degree TEXT,
  emp_joindate DATETIME,
  emp_wsday INTEGER DEFAULT 0
);

CREATE TABLE Rights (
  empId INTEGER PRIMARY KEY,
  password TEXT,
  emp_discount DOUBLE DEFAULT 0,
  Access_Providers BIT DEFAULT 0,
  Access_Insurance BIT DEFAULT 0,
  Access_XRay BIT DEFAULT 0,
  Access_Follow BIT DEFAULT 0,
  Access_Animal_Vaccination BIT DEFAULT 0,
  Access_Animal_LabTest BIT DEFAULT 0,
  Access_Vaccination BIT DEFAULT 0,
  Access_Treatments BIT DEFAULT 0,
  Access_PatMedical BIT DEFAULT 0,
  Access_LabTest BIT DEFAULT 0,
  Access_Invoices BIT DEFAULT 0,
  Access_Claim BIT DEFAULT 0
);

CREATE TABLE DESIGNATIONS (
  desigId INTEGER PRIMARY KEY AUTOINCREMENT,
  desig_name TEXT,
  desig_status INTEGER DEFAULT 0,
  desig_date_created DATETIME,
  desig_date_modified DATETIME
);

CREATE TABLE DoctorDepartments (
  ID INTEGER PRIMARY KEY AUTOINCREMENT,
  Department TEXT,
  SType INTEGER DEFAULT 0
);

CREATE TABLE DEPARTMENTS (
  deptId INTEGER PRIMARY KEY AUTOINCREMENT,
  dept_name TEXT,
  DocDept_ID INTEGER,
  SType INTEGER DEFAULT 0
);

-- Column order is read by position (frmDoctorStuff grid).
CREATE TABLE Holidays (
  Id INTEGER PRIMARY KEY AUTOINCREMENT,
  Holidays TEXT,
  DateFrom DATETIME,
  DateTO DATETIME,
  ApplyTo TEXT,
  Options INTEGER DEFAULT 0
);

CREATE TABLE Administration (
  Employe_Id INTEGER DEFAULT 0,
  Floor_Id INTEGER DEFAULT 0,
  Ward_Id INTEGER DEFAULT 0,
  Room_Id INTEGER DEFAULT 0,
  Bed_Id INTEGER DEFAULT 0
);

CREATE TABLE events (
  ev_name TEXT,
  ev_alarm_date DATETIME,
  ev_alarm_time DATETIME,
  ev_notes TEXT,
  empId INTEGER DEFAULT 0
);

-- ---------------------------------------------------------------- hospital structure and admissions
CREATE TABLE Floors (
  Floor_Id INTEGER PRIMARY KEY AUTOINCREMENT,
  Floor_Name TEXT
);

CREATE TABLE Wards (
  Ward_Id INTEGER PRIMARY KEY AUTOINCREMENT,
  Ward_Name TEXT,
  Floor_Id INTEGER DEFAULT 0,
  DepartmentId INTEGER DEFAULT 0
);

CREATE TABLE Rooms (
  Room_Id INTEGER PRIMARY KEY AUTOINCREMENT,
  Room_Name TEXT,
  Ward_Id INTEGER DEFAULT 0
);

CREATE TABLE Beds (
  Bed_Id INTEGER PRIMARY KEY AUTOINCREMENT,
  Bed_Name TEXT,
  Room_Id INTEGER DEFAULT 0
);

CREATE TABLE STATUS (
  StatusId INTEGER PRIMARY KEY AUTOINCREMENT,
  Status TEXT,
  Color INTEGER DEFAULT 0
);

CREATE TABLE Admission (
  Admission_Id INTEGER PRIMARY KEY AUTOINCREMENT,
  Ad_patientId INTEGER DEFAULT 0,
  Ad_doctor INTEGER DEFAULT 0,
  Ad_made_by INTEGER DEFAULT 0,
  Ad_status INTEGER DEFAULT 0,
  Ad_date_created DATETIME,
  Ad_date_Modified DATETIME,
  Ad_DateIn DATETIME,
  Ad_DateOut DATETIME,
  Notes TEXT,
  Bed_Id INTEGER DEFAULT 0,
  Room_Id INTEGER DEFAULT 0,
  TimeIn DATETIME,
  TimeOut DATETIME
);

-- ---------------------------------------------------------------- patients and their lookups
CREATE TABLE PATIENT_DETAILS (
  patientId INTEGER PRIMARY KEY AUTOINCREMENT,
  patient_regno TEXT,
  patient_title INTEGER DEFAULT 0,
  patient_firstname TEXT,
  patient_mi TEXT,
  patient_lastname TEXT,
  patient_phone TEXT,
  patient_fax TEXT,
  patient_mobile TEXT,
  patient_email TEXT,
  patient_sex INTEGER DEFAULT 0,
  patient_doctor INTEGER DEFAULT 0,
  patient_dob DATETIME,
  patient_entrydate DATETIME,
  patient_address1 TEXT,
  patient_address2 TEXT,
  patient_zip TEXT,
  patient_city TEXT,
  patient_state TEXT,
  patient_country INTEGER DEFAULT 0,
  patient_nationality INTEGER DEFAULT 0,
  patient_insurance INTEGER DEFAULT 0,
  patient_insurance_no TEXT,
  patient_reference INTEGER DEFAULT 0,
  patient_group INTEGER DEFAULT 0,
  patient_medication TEXT,
  patient_disease TEXT,
  patient_genitic INTEGER DEFAULT 0,
  patient_image TEXT,
  patinet_notes TEXT,
  patient_status INTEGER DEFAULT 0,
  Patient_Marital INTEGER DEFAULT 0,
  Patient_employeer TEXT,
  Patient_occupation TEXT,
  CompanyNo TEXT,
  SSN TEXT,
  RelationId INTEGER DEFAULT 0,
  Other_StatusId INTEGER DEFAULT 0,
  Patient_Schools TEXT,
  Patient_InsuPlan TEXT,
  Patient_Blood TEXT
);

CREATE TABLE patient_diseases (
  patientid INTEGER DEFAULT 0,
  diseaseid INTEGER DEFAULT 0
);

CREATE TABLE PatientRelation (
  RelID INTEGER DEFAULT 0,
  patientId INTEGER DEFAULT 0
);

CREATE TABLE DISEASES (
  diseaseId INTEGER PRIMARY KEY AUTOINCREMENT,
  disease_name TEXT
);

CREATE TABLE Genitic (
  Id INTEGER PRIMARY KEY AUTOINCREMENT,
  Genitic TEXT
);

CREATE TABLE sex (
  sexid INTEGER PRIMARY KEY AUTOINCREMENT,
  sex TEXT
);

CREATE TABLE TITLES (
  TitleId INTEGER PRIMARY KEY AUTOINCREMENT,
  Title TEXT
);

-- locationId is not an autonumber: the code inserts Max(locationId)+1 itself.
CREATE TABLE Country (
  locationId INTEGER PRIMARY KEY,
  location TEXT
);

CREATE TABLE PATIENT_NATIONALITY (
  locationId INTEGER PRIMARY KEY,
  location TEXT
);

CREATE TABLE Referral (
  refId INTEGER PRIMARY KEY AUTOINCREMENT,
  ref_name TEXT
);

CREATE TABLE Marital_status (
  Id INTEGER PRIMARY KEY AUTOINCREMENT,
  Marital TEXT
);

CREATE TABLE Relation_Ins (
  Id INTEGER PRIMARY KEY AUTOINCREMENT,
  Relation TEXT
);

CREATE TABLE Other_Status (
  Id INTEGER PRIMARY KEY AUTOINCREMENT,
  Status TEXT
);

CREATE TABLE PET_DETAILS (
  Pet_ID INTEGER PRIMARY KEY AUTOINCREMENT,
  Pet_Name TEXT,
  Pet_Doctor INTEGER DEFAULT 0,
  Pet_Owner_Id INTEGER DEFAULT 0
);

-- ---------------------------------------------------------------- appointments and follow-ups
CREATE TABLE App_Status (
  StatusId INTEGER PRIMARY KEY AUTOINCREMENT,
  Status TEXT,
  Color INTEGER
);

CREATE TABLE appointments (
  appId INTEGER PRIMARY KEY AUTOINCREMENT,
  app_patientId INTEGER DEFAULT 0,
  app_doctor INTEGER DEFAULT 0,
  app_status INTEGER DEFAULT 0,
  app_date_created DATETIME,
  app_date_modified DATETIME,
  app_time_from DATETIME,
  app_time_to DATETIME,
  Notes TEXT
);

-- Scratch table of the appointment board: dropped and created again by the code.
CREATE TABLE TIMINGS (
  Id INTEGER PRIMARY KEY AUTOINCREMENT,
  Time_From DATETIME,
  Time_To DATETIME
);

CREATE TABLE followup_call (
  follow_id INTEGER PRIMARY KEY AUTOINCREMENT,
  follow_patientid INTEGER DEFAULT 0,
  follow_doctorid INTEGER DEFAULT 0,
  follow_date DATETIME,
  follow_time DATETIME,
  follow_notes TEXT
);

-- ---------------------------------------------------------------- medical records
CREATE TABLE RX (
  rxId INTEGER PRIMARY KEY AUTOINCREMENT,
  rx_patient INTEGER DEFAULT 0,
  rx_doctor INTEGER DEFAULT 0,
  RX_Pet INTEGER DEFAULT 0,
  rx_visited_date DATETIME,
  rx_weight DOUBLE DEFAULT 0,
  rx_height DOUBLE DEFAULT 0,
  rx_pulse DOUBLE DEFAULT 0,
  rx_respiration DOUBLE DEFAULT 0,
  rx_systolic DOUBLE DEFAULT 0,
  rx_diastolic DOUBLE DEFAULT 0,
  rx_temperator DOUBLE DEFAULT 0,
  rx_tempchk INTEGER DEFAULT 0,
  rx_weightch INTEGER DEFAULT 0,
  rx_hieghtchk INTEGER DEFAULT 0,
  rx_complaints TEXT,
  rx_tests TEXT,
  rx_results TEXT,
  rx_diagnosis INTEGER DEFAULT 0,
  rx_diagnosistxt TEXT,
  rx_pres TEXT,
  Treate TEXT
);

-- The code also creates it when missing (frmPatMedical, inside Try).
CREATE TABLE Dental (
  Visite_Id INTEGER,
  Dental__Id INTEGER,
  Notes TEXT
);

CREATE TABLE ICD9 (
  id INTEGER PRIMARY KEY AUTOINCREMENT,
  code TEXT,
  description TEXT,
  valid TEXT
);

CREATE TABLE Rxphotos (
  rxid INTEGER PRIMARY KEY AUTOINCREMENT,
  patientId INTEGER DEFAULT 0,
  doctorid INTEGER DEFAULT 0,
  Photo_dt DATETIME,
  Notes TEXT,
  photopath TEXT,
  photonum INTEGER DEFAULT 0
);

-- ---------------------------------------------------------------- labs and vaccinations
CREATE TABLE LabTest_Type (
  Type_Id INTEGER PRIMARY KEY AUTOINCREMENT,
  LabTest_Type TEXT
);

CREATE TABLE LabTest (
  Id INTEGER PRIMARY KEY AUTOINCREMENT,
  LabTest TEXT,
  Type_Id INTEGER DEFAULT 0
);

-- The code also creates it when missing (frmLabTest, inside Try).
CREATE TABLE LabValues (
  Labid INTEGER,
  Normal TEXT
);

CREATE TABLE Pet_LabTest_File (
  Pet_File_Id INTEGER PRIMARY KEY AUTOINCREMENT,
  Pet_Id INTEGER DEFAULT 0,
  EmployeeId INTEGER DEFAULT 0,
  LabTesTypetId INTEGER DEFAULT 0,
  LabTestId INTEGER DEFAULT 0,
  Test_Date DATETIME,
  LabTest_Result TEXT,
  LabTest_Normal TEXT
);

CREATE TABLE Vaccination (
  VaccinationId INTEGER PRIMARY KEY AUTOINCREMENT,
  Vaccination_name TEXT
);

CREATE TABLE pet_Vaccination (
  VaccinationId INTEGER DEFAULT 0
);

CREATE TABLE Pet_Vaccination_File (
  Pet_File_Id INTEGER PRIMARY KEY AUTOINCREMENT,
  Pet_Id INTEGER DEFAULT 0,
  EmployeeId INTEGER DEFAULT 0,
  VaccinationId INTEGER DEFAULT 0,
  Vaccination_Date DATETIME
);

-- ---------------------------------------------------------------- insurers, companies, payments lookups
CREATE TABLE Patient_Insurances (
  InsId INTEGER PRIMARY KEY AUTOINCREMENT,
  Ins_name TEXT,
  Ins_contact_person TEXT,
  Ins_phoneno TEXT,
  Ins_mobileno TEXT,
  Ins_fax TEXT,
  Ins_email TEXT,
  Ins_contact_email TEXT,
  Ins_address TEXT,
  Ins_city TEXT,
  ins_state TEXT,
  Ins_zip TEXT,
  Ins_country INTEGER DEFAULT 0,
  Ins_notes TEXT
);

CREATE TABLE group_Type (
  cat_id INTEGER PRIMARY KEY AUTOINCREMENT,
  cat_name TEXT
);

CREATE TABLE groubs (
  groub_id INTEGER PRIMARY KEY AUTOINCREMENT,
  Code TEXT,
  groub_categ INTEGER DEFAULT 0,
  groub_name TEXT,
  groub_empname TEXT,
  groub_occupation TEXT,
  groub_address TEXT,
  groub_phone TEXT,
  groub_zip TEXT,
  groub_city TEXT,
  group_fax TEXT,
  groub_mail TEXT,
  group_state TEXT,
  group_country INTEGER,
  contact_mobile TEXT,
  groub_emp_email TEXT,
  notes TEXT
);

CREATE TABLE PAYMENT_MODES (
  modeId INTEGER PRIMARY KEY AUTOINCREMENT,
  mode TEXT
);

CREATE TABLE PAYMENT_STATUS (
  payment_statusId INTEGER PRIMARY KEY,
  payment_status TEXT
);

CREATE TABLE Companies_Deposit (
  Deposit_Id INTEGER PRIMARY KEY AUTOINCREMENT,
  Company_Id INTEGER DEFAULT 0,
  Deposit_Amount DOUBLE DEFAULT 0,
  Deposit_Date DATETIME,
  Deposit_PayMod INTEGER DEFAULT 0,
  Deposit_Status INTEGER DEFAULT 0,
  Deposite_Type INTEGER DEFAULT 0,
  Deposite_Inv_Id INTEGER DEFAULT 0,
  Deposite_Inv_Pay_Id INTEGER DEFAULT 0
);

-- ---------------------------------------------------------------- charges (treatments) and their links
CREATE TABLE Treatments (
  treatId INTEGER PRIMARY KEY AUTOINCREMENT,
  Code TEXT,
  treat_name TEXT,
  treat_price DOUBLE DEFAULT 0,
  inscompany INTEGER DEFAULT 0,
  insPrice DOUBLE DEFAULT 0,
  insPercent DOUBLE DEFAULT 0,
  insAll INTEGER DEFAULT 0,
  gropCo INTEGER DEFAULT 0,
  gropPrice DOUBLE DEFAULT 0,
  groupPercent DOUBLE DEFAULT 0,
  groupAll INTEGER DEFAULT 0,
  T_S_Id TEXT DEFAULT '',
  Ins DOUBLE DEFAULT 0,
  Grp DOUBLE DEFAULT 0,
  Charge_Id INTEGER DEFAULT 0,
  Lab_Id INTEGER DEFAULT 0,
  Vaccination_Id INTEGER DEFAULT 0,
  Product_Id INTEGER DEFAULT 0,
  Companies TEXT,
  Insurances TEXT
);

CREATE TABLE Treate_Spec (
  Treate_Id INTEGER DEFAULT 0,
  Spec_Id INTEGER DEFAULT 0
);

CREATE TABLE Treate_Insurance (
  Treate_Id INTEGER DEFAULT 0,
  Ins_Id INTEGER DEFAULT 0
);

CREATE TABLE Treate_Company (
  Treate_Id INTEGER DEFAULT 0,
  Company_Id INTEGER DEFAULT 0
);

CREATE TABLE Treate_Dept (
  Tredept_Id INTEGER DEFAULT 0
);

-- ---------------------------------------------------------------- products and stock
CREATE TABLE Form (
  Form_Id INTEGER PRIMARY KEY AUTOINCREMENT,
  Form_Name TEXT
);

CREATE TABLE Manufacturer (
  Manufacturer_Id INTEGER PRIMARY KEY AUTOINCREMENT,
  Manufacturer TEXT
);

CREATE TABLE Pharmacy_CATEGORY (
  CatId INTEGER PRIMARY KEY AUTOINCREMENT,
  Exp_Name TEXT,
  ParentID INTEGER DEFAULT 0
);

CREATE TABLE Suppliers (
  SupId INTEGER PRIMARY KEY AUTOINCREMENT,
  Sup_name TEXT,
  Sup_contact_person TEXT,
  Sup_phoneno TEXT,
  Sup_mobileno TEXT,
  Sup_email TEXT,
  Sup_fax TEXT
);

CREATE TABLE Products (
  Product_Id INTEGER PRIMARY KEY AUTOINCREMENT,
  Item_Name TEXT,
  Item_stregnth TEXT,
  Item_size TEXT,
  Generic TEXT,
  Form_Id INTEGER DEFAULT 0,
  Cat_Id INTEGER DEFAULT 0,
  Sup_Id INTEGER DEFAULT 0,
  Manufacturer_Id INTEGER DEFAULT 0,
  Quantity INTEGER DEFAULT 0,
  [Limit] INTEGER DEFAULT 0,
  Retail_Price DOUBLE DEFAULT 0,
  Price DOUBLE DEFAULT 0,
  Dosage TEXT,
  Item_Date DATETIME
);

CREATE TABLE Stock (
  Stock_Date DATETIME,
  Product_Id INTEGER DEFAULT 0,
  Opening_Stock INTEGER DEFAULT 0,
  Purchase_Qty INTEGER DEFAULT 0,
  Dispense_Qty INTEGER DEFAULT 0,
  Purchase_Return INTEGER DEFAULT 0,
  Dispense_Return INTEGER DEFAULT 0,
  Closing_Stock INTEGER DEFAULT 0,
  Purchase_Id INTEGER DEFAULT 0,
  Dispense_Id INTEGER DEFAULT 0,
  Status INTEGER DEFAULT 0
);

CREATE TABLE Dispense (
  Dispense_Id INTEGER PRIMARY KEY AUTOINCREMENT,
  Dispense_Number TEXT,
  Patient_Id INTEGER DEFAULT 0,
  Emp_Id INTEGER DEFAULT 0,
  Total DOUBLE DEFAULT 0,
  Discount DOUBLE DEFAULT 0,
  Tax DOUBLE DEFAULT 0,
  Date_Created DATETIME
);

CREATE TABLE Dispense_Payment (
  Dispense_Id INTEGER DEFAULT 0,
  Paid DOUBLE DEFAULT 0
);

-- ---------------------------------------------------------------- expenses
CREATE TABLE Cat_Test (
  CatId INTEGER PRIMARY KEY AUTOINCREMENT,
  Exp_Name TEXT
);

CREATE TABLE expenses (
  expId INTEGER PRIMARY KEY AUTOINCREMENT,
  exp_category INTEGER DEFAULT 0,
  exp_supplier INTEGER DEFAULT 0,
  exp_paid DOUBLE DEFAULT 0,
  exp_balance DOUBLE DEFAULT 0,
  exp_status INTEGER DEFAULT 0,
  exp_date_modified DATETIME
);

-- ---------------------------------------------------------------- invoices
CREATE TABLE invoices (
  inv_id INTEGER PRIMARY KEY AUTOINCREMENT,
  inv_number TEXT,
  inv_patientid INTEGER DEFAULT 0,
  inv_doctorid INTEGER DEFAULT 0,
  inv_gropid INTEGER DEFAULT 0,
  inv_insid INTEGER DEFAULT 0,
  inv_date DATETIME,
  inv_modeid INTEGER DEFAULT 0,
  inv_madeby INTEGER DEFAULT 0,
  inv_discount DOUBLE DEFAULT 0,
  inv_paid DOUBLE DEFAULT 0,
  inv_ins_paid INTEGER DEFAULT 0,
  inv_notes TEXT,
  inv_status INTEGER DEFAULT 0,
  inv_datecreated DATETIME,
  inv_datemodified DATETIME,
  Inv_Inv INTEGER DEFAULT 0,
  Inv_Paid_App INTEGER DEFAULT 0,
  Inv_Balance DOUBLE DEFAULT 0,
  Inv_NetTotal DOUBLE DEFAULT 0,
  Inv_Tax1Val DOUBLE DEFAULT 0,
  Inv_Tax2Val DOUBLE DEFAULT 0,
  Inv_DiscountVal DOUBLE DEFAULT 0,
  InvRefund INTEGER DEFAULT 0,
  Inv_Out INTEGER DEFAULT 0
);

-- Exactly these ten columns in this order: the payment grids read SELECT * by position.
CREATE TABLE inv_payments (
  inv_pay_id INTEGER PRIMARY KEY AUTOINCREMENT,
  inv_id INTEGER DEFAULT 0,
  inv_pay_date DATETIME,
  inv_pay_notes TEXT,
  inv_pay_pat DOUBLE DEFAULT 0,
  inv_pay_ins DOUBLE DEFAULT 0,
  inv_pay_modeid INTEGER DEFAULT 0,
  inv_pay_madebyid INTEGER DEFAULT 0,
  inv_pay_date_created DATETIME,
  inv_pay_date_modified DATETIME
);

CREATE TABLE inv_amounts (
  inv_id INTEGER DEFAULT 0,
  inv_amount DOUBLE DEFAULT 0
);

CREATE TABLE inv_treatments (
  inv_transid INTEGER PRIMARY KEY AUTOINCREMENT,
  inv_id INTEGER DEFAULT 0,
  inv_treatid INTEGER DEFAULT 0,
  inv_qty INTEGER DEFAULT 0,
  inv_price DOUBLE DEFAULT 0
);

-- Scratch lines of the invoice being edited.
CREATE TABLE Temp_Charges (
  ID INTEGER PRIMARY KEY AUTOINCREMENT,
  inv_id INTEGER DEFAULT 0,
  Temp_ChargesID INTEGER DEFAULT 0,
  Temp_qty INTEGER DEFAULT 0,
  Temp_price DOUBLE DEFAULT 0,
  Temp_Amount DOUBLE DEFAULT 0
);

-- Receipts list: dropped and created again by frmReciepts with these columns.
CREATE TABLE Reciept (
  Reciept_id INTEGER,
  Reciept_number TEXT,
  Reciept_doctorid INTEGER,
  Reciept_patientId INTEGER,
  Reciept_PatientName TEXT,
  Reciept_DoctorName TEXT,
  Reciept_date DATETIME,
  Reciept_modeid INTEGER,
  Reciept_madeby INTEGER,
  Reciept_discount DOUBLE,
  Reciept_paid DOUBLE,
  Reciept_ins_paid INTEGER,
  Reciept_notes TEXT,
  Reciept_status INTEGER,
  Reciept_datecreated DATETIME,
  Reciept_datemodified DATETIME,
  Reciept_Reciept INTEGER,
  Reciept_Paid_App INTEGER,
  Reciept_Balance DOUBLE,
  Reciept_NetTotal DOUBLE,
  Reciept_Tax1Val DOUBLE,
  Reciept_Tax2Val DOUBLE,
  DateSearch DATETIME,
  Reciept_Type INTEGER
);

-- ---------------------------------------------------------------- insurance claims (CMS-1500)
CREATE TABLE ClamInsurance (
  Clam_Id INTEGER PRIMARY KEY AUTOINCREMENT,
  Clam_Patient INTEGER DEFAULT 0,
  Clam_Insurance INTEGER DEFAULT 0,
  Clam_DocId INTEGER DEFAULT 0,
  Clam_Insurance_No TEXT,
  Clam_SSN TEXT,
  Clam_InsuredLD TEXT,
  Clam_Sex_Insurance INTEGER DEFAULT 0,
  Clam_OtherInsurance TEXT,
  Clam_OtherInsurance_No TEXT,
  Clam_Other_Insu_Date DATETIME,
  Clam_Employement INTEGER DEFAULT 0,
  Clam_Auto_Acciedent INTEGER DEFAULT 0,
  Clam_Other_Acciedent INTEGER DEFAULT 0,
  Clam_Other_AcciedentTxt TEXT,
  Clam_FECA TEXT,
  Clam_FECA_BirthDate DATETIME,
  Clam_FECA_Sex INTEGER DEFAULT 0,
  Clam_FECA_Employer TEXT,
  Clam_FECA_Plan TEXT,
  Clam_FECA_Healthly INTEGER DEFAULT 0,
  Clam_CurrentDate DATETIME,
  Clam_FirstDate DATETIME,
  Clam_DatesFrom DATETIME,
  Clam_DatesTo DATETIME,
  Clam_HospitalalizationFrom DATETIME,
  Clam_HospitalalizationTo DATETIME,
  Clam_OutsidesLab INTEGER DEFAULT 0,
  Clam_TxtOutsideLab1 TEXT,
  Clam_TxtOutsideLab2 TEXT,
  Clam_Code TEXT,
  Clam_OrignalRef TEXT,
  Clam_Prior TEXT,
  Clam_Illness1 TEXT,
  Clam_Illness2 TEXT,
  Clam_Npi TEXT,
  Clam_Reserve TEXT,
  Clam_Diagnosis1 TEXT,
  Clam_Diagnosis2 TEXT,
  Clam_Diagnosis3 TEXT,
  Clam_Diagnosis4 TEXT,
  Clam_FederalTaxId TEXT,
  Clam_Service_SSN INTEGER DEFAULT 0,
  Clam_PatientAaccountNo TEXT,
  Clam_AcceptAssignment INTEGER DEFAULT 0,
  Clam_TotalCharge1 DOUBLE DEFAULT 0,
  Clam_TotalCharge2 DOUBLE DEFAULT 0,
  Clam_AmountPaid1 DOUBLE DEFAULT 0,
  Clam_AmountPaid2 DOUBLE DEFAULT 0,
  Clam_Balance1 DOUBLE DEFAULT 0,
  Clam_Balance2 DOUBLE DEFAULT 0,
  Clam_ServiceFaciuty1 TEXT,
  Clam_ServiceFaciuty2 TEXT,
  Clam_ServiceFaciuty3 TEXT,
  Clam_ServiceFaciuty4 TEXT,
  Clam_ServiceFaciuty5 TEXT,
  Clam_Bill TEXT,
  Clam_Bill1 TEXT,
  Clam_Bill2 TEXT,
  Clam_Bill3 TEXT,
  Clam_Bill4 TEXT,
  Clam_Bill5 TEXT,
  SignaturePhy1 INTEGER DEFAULT 0,
  SignaturePhy2 TEXT,
  SignaturePhyDate DATETIME,
  Check1 INTEGER DEFAULT 0,
  Check2 INTEGER DEFAULT 0,
  Check3 INTEGER DEFAULT 0,
  Check4 INTEGER DEFAULT 0,
  Check5 INTEGER DEFAULT 0,
  Check6 INTEGER DEFAULT 0,
  Check7 INTEGER DEFAULT 0
);

CREATE TABLE ChargeClaim (
  Id INTEGER PRIMARY KEY AUTOINCREMENT,
  Clam_Id INTEGER DEFAULT 0,
  Service TEXT,
  ServiceFrom DATETIME,
  ServiceTo DATETIME,
  PlaceOfService TEXT,
  PlaceOfService1 TEXT,
  EMG TEXT,
  EMG1 TEXT,
  HcpCs TEXT,
  HcpCs1 TEXT,
  MODIFIER TEXT,
  MODIFIER1 TEXT,
  MODIFIER2 TEXT,
  MODIFIER3 TEXT,
  MODIFIER4 TEXT,
  diagnosis TEXT,
  diagnosis1 TEXT,
  charges TEXT,
  charges1 DOUBLE DEFAULT 0,
  charges2 DOUBLE DEFAULT 0,
  DaysUnit TEXT,
  DaysUnit1 TEXT,
  Epsot TEXT,
  Epsot1 TEXT,
  EpsotId TEXT,
  rendering TEXT,
  rendering1 TEXT
);

-- ---------------------------------------------------------------- saved queries
-- Latest visit and visit count per patient and doctor (body as frmPatMedical.mygridview runs it).
CREATE VIEW MaxVisit AS
  SELECT RX.rx_patient, Max(RX.rx_visited_date) AS Max_date, Count(RX.rx_patient) AS Count_visit, RX.rx_doctor
  FROM RX GROUP BY RX.rx_patient, RX.rx_doctor;

-- Invoices still owing money (Main's pending-reminders list only tests for rows).
CREATE VIEW r_Inv_View AS
  SELECT inv_id, inv_number, inv_patientid, inv_doctorid, inv_date, Inv_NetTotal, Inv_Balance
  FROM invoices WHERE Inv_Balance > 0;

-- Views the code drops without a check and then creates again with its own body before reading them
-- (frmInvoice.5.vb, frmInvoice.13.vb, frmPatMedical.6.vb): they exist so that the first drop finds them.
CREATE VIEW Cl_Inv_View AS SELECT inv_id FROM invoices;
CREATE VIEW inv_treat_graph_view AS SELECT inv_id FROM invoices;
CREATE VIEW Doctor_Pat_Visit AS SELECT rxId FROM RX;

-- ---------------------------------------------------------------- rows the code reads without a check
-- 5: date order (0 month first, 1 day first); 6: first start done (1: Main_Load leaves setting 5, DateSetting's
-- choice, as it is); 8: date order chosen.
INSERT INTO settings (settingId, setting_value) VALUES (5, 0);
INSERT INTO settings (settingId, setting_value) VALUES (6, 1);
INSERT INTO settings (settingId, setting_value) VALUES (8, 0);

INSERT INTO reminder (Intervals, Popup, Delay, StartUp, flash) VALUES (5, 1, 5, 0, 3);

-- File numbering mode 0 (FileNoType.FileNoNone: the next number is generated), empty prefixes.
INSERT INTO setup (setup_clinic, setup_address, setup_city, setup_state, setup_zip, Setup_FederalTax, setup_logo,
  setup_Dateformat, setup_patient_file_no, setup_patient_file_prefix, setup_invoice_file_no, setup_invoice_file_prefix,
  setup_menu_file_no, setup_menu_file_prefix, setup_Company_File_no, setup_Company_file_prefix,
  Setup_Tax1, Setup_Tax2, Setup_Tax_Type, Setup_StartUp_Doc_App)
  VALUES ('', '', '', '', '', '', '0', 2, 0, '', 0, '', 0, '', 0, '', 0, 0, 0, 0);

-- Designation 2 is left out of every doctor list; 1, 2 and 3 cannot be deleted.
INSERT INTO DESIGNATIONS (desigId, desig_name, desig_status) VALUES (1, 'Doctor', 1);
INSERT INTO DESIGNATIONS (desigId, desig_name, desig_status) VALUES (2, 'Nurse', 1);
INSERT INTO DESIGNATIONS (desigId, desig_name, desig_status) VALUES (3, 'Admin', 1);

-- The protected "current" department (52) and specialty (9); the administrator's specialty.
INSERT INTO DoctorDepartments (ID, Department, SType) VALUES (52, 'General', 0);
INSERT INTO DEPARTMENTS (deptId, dept_name, DocDept_ID, SType) VALUES (9, 'General', 52, 0);

-- The administrator: employee 1 (also the default doctor of imported patients) with every right.
INSERT INTO EMPLOYEES (empId, emp_firstname, emp_lastname, emp_designation, emp_dept,
  emp_starttime, emp_closetime, emp_Break_from, emp_Break_to, emp_appointment, emp_dayoff)
  VALUES (1, 'Administrator', '', 1, 9,
  '1899-12-30 09:00:00', '1899-12-30 17:00:00', '1899-12-30 13:00:00', '1899-12-30 14:00:00', 1, '');
INSERT INTO Rights (empId, password, emp_discount, Access_Providers, Access_Insurance, Access_XRay, Access_Follow,
  Access_Animal_Vaccination, Access_Animal_LabTest, Access_Vaccination, Access_Treatments, Access_PatMedical,
  Access_LabTest, Access_Invoices, Access_Claim)
  VALUES (1, 'admin', 0, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1);

-- Appointment statuses in this order; the code tests the texts "Booked" and "Cancelled".
INSERT INTO App_Status (StatusId, Status, Color) VALUES (1, 'Booked', -16744448);
INSERT INTO App_Status (StatusId, Status, Color) VALUES (2, 'Waiting', -23296);
INSERT INTO App_Status (StatusId, Status, Color) VALUES (3, 'Cancelled', -65536);

-- Admission statuses 1-3 cannot be deleted; "Cancelled" is tested by its text. Colours are opaque ARGB.
INSERT INTO STATUS (StatusId, Status, Color) VALUES (1, 'Booked', -16744448);
INSERT INTO STATUS (StatusId, Status, Color) VALUES (2, 'Waiting', -23296);
INSERT INTO STATUS (StatusId, Status, Color) VALUES (3, 'Cancelled', -65536);

-- Stored codes of invoices and expenses: 1 paid, 2 partially paid, 3 unpaid, 4 advance.
INSERT INTO PAYMENT_STATUS (payment_statusId, payment_status) VALUES (1, 'Paid');
INSERT INTO PAYMENT_STATUS (payment_statusId, payment_status) VALUES (2, 'Partially Paid');
INSERT INTO PAYMENT_STATUS (payment_statusId, payment_status) VALUES (3, 'Unpaid');
INSERT INTO PAYMENT_STATUS (payment_statusId, payment_status) VALUES (4, 'Advance Paid');

INSERT INTO PAYMENT_MODES (modeId, mode) VALUES (1, 'Cash');

-- Listed "order by sex": the quick registration stores the list position, so position = sexid.
INSERT INTO sex (sexid, sex) VALUES (1, 'Female');
INSERT INTO sex (sexid, sex) VALUES (2, 'Male');

-- Listed "order by Title"; title 1 is the default of quick and imported registrations.
INSERT INTO TITLES (TitleId, Title) VALUES (1, 'Mr.');
INSERT INTO TITLES (TitleId, Title) VALUES (2, 'Mrs.');
INSERT INTO TITLES (TitleId, Title) VALUES (3, 'Ms.');

-- Disease 28: the default disease of quick and imported registrations; cannot be deleted.
INSERT INTO DISEASES (diseaseId, disease_name) VALUES (28, 'None');

-- Max(locationId)+1 needs a row in each.
INSERT INTO Country (locationId, location) VALUES (1, 'None');
INSERT INTO PATIENT_NATIONALITY (locationId, location) VALUES (1, 'None');

-- Patient 3: the walk-in "Public" patient of invoices without a file.
INSERT INTO PATIENT_DETAILS (patientId, patient_regno, patient_title, patient_firstname, patient_mi, patient_lastname,
  patient_doctor, patient_disease, patient_status)
  VALUES (3, '', 0, 'Public', '', '', 0, '', 1);

-- Database of both programs (002 main program, 001 side panel).
-- Load with: mysql -uroot < database/hms_lite.sql   (safe to run again)
--
-- The code stores dates as text and parses them back in SQL, so date columns are VARCHAR:
--   'MM/dd/yyyy'               patient_reg, visit_details, clinical notes, journalposting, fifo
--   'dddd, MMMM d, yyyy'       sales/payments/lab dates, read with STR_TO_DATE(x,'%W, %M %d, %Y')
--   'dd/MM/yyyy hh:mm tt'      userlogs.datetime, logintable.dateadded
--   'yyyy-MM-dd hh:mm:ss tt'   stocktrail.dateadded, stockupdates.dateupdated
--   'MM/yy' or 'n/a'           expiringdate
-- Text columns default to '' because INSERTs leave many of them out and the code reads them
-- into strings or compares them with '' (visit_details.endvisit, sales.invno, lab results).

CREATE DATABASE IF NOT EXISTS hms_lite;
USE hms_lite;

-- Users and logs -------------------------------------------------------------------------------

CREATE TABLE IF NOT EXISTS logintable (
  id INT AUTO_INCREMENT PRIMARY KEY,
  namee VARCHAR(150) DEFAULT '',
  username VARCHAR(100) DEFAULT '',
  password VARCHAR(64) DEFAULT '',          -- lower-case hex SHA-1 of the ASCII password
  role VARCHAR(50) DEFAULT '',              -- Administrator / Doctor / Nurse / Lab Technician / Accounts
  dateadded VARCHAR(50) DEFAULT '',
  modulesgranted TEXT DEFAULT '',           -- comma list without spaces
  hasadminaccess VARCHAR(20) DEFAULT ''
);

CREATE TABLE IF NOT EXISTS userlogs (
  id INT AUTO_INCREMENT PRIMARY KEY,
  namee VARCHAR(150) DEFAULT '',
  username VARCHAR(100) DEFAULT '',
  datetime VARCHAR(50) DEFAULT '',
  action TEXT DEFAULT ''
);

-- Patients and visits --------------------------------------------------------------------------

CREATE TABLE IF NOT EXISTS patient_reg (
  id INT AUTO_INCREMENT PRIMARY KEY,
  h_fac_no VARCHAR(100) DEFAULT '',
  reg_no VARCHAR(50) DEFAULT '',
  surname VARCHAR(100) DEFAULT '',
  othernames VARCHAR(150) DEFAULT '',
  gender VARCHAR(20) DEFAULT '',
  age INT DEFAULT 0,
  dob VARCHAR(50) DEFAULT '',               -- MM/dd/yyyy, birthdays use str_to_date(dob,'%m/%d/%Y')
  postaddress VARCHAR(255) DEFAULT '',
  homeaddress VARCHAR(255) DEFAULT '',
  tel VARCHAR(50) DEFAULT '',
  email VARCHAR(150) DEFAULT '',
  district VARCHAR(100) DEFAULT '',         -- regions_district.region
  subdistrict VARCHAR(100) DEFAULT '',      -- regions_district.name
  occupation VARCHAR(100) DEFAULT '',
  mstatus VARCHAR(50) DEFAULT '',
  religion VARCHAR(100) DEFAULT '',
  otherinfo TEXT DEFAULT '',
  nearname VARCHAR(150) DEFAULT '',
  nearaddress VARCHAR(255) DEFAULT '',
  payeeinfo1 VARCHAR(150) DEFAULT '',
  payeeinfo2 VARCHAR(150) DEFAULT '',
  payeeinfo3 VARCHAR(150) DEFAULT '',
  imageloc VARCHAR(255) DEFAULT '',
  dateadded VARCHAR(50) DEFAULT '',
  addedby VARCHAR(150) DEFAULT '',
  dateupdated VARCHAR(50) DEFAULT '',
  updatedby VARCHAR(150) DEFAULT '',
  pcname VARCHAR(100) DEFAULT '',
  payeetype VARCHAR(50) DEFAULT '',
  barcode VARCHAR(50) DEFAULT ''
);

CREATE TABLE IF NOT EXISTS visit_details (
  id INT AUTO_INCREMENT PRIMARY KEY,
  reg_no VARCHAR(50) DEFAULT '',
  visitid VARCHAR(50) DEFAULT '',
  startvisit VARCHAR(50) DEFAULT '',
  endvisit VARCHAR(50) DEFAULT '',          -- '' while the visit is open
  locationvisit VARCHAR(100) DEFAULT '',
  statuss VARCHAR(50) DEFAULT '',
  dateadded VARCHAR(50) DEFAULT '',
  timestamp TIMESTAMP NOT NULL DEFAULT CURRENT_TIMESTAMP
);

CREATE TABLE IF NOT EXISTS regions_district (
  id INT AUTO_INCREMENT PRIMARY KEY,
  region VARCHAR(100) DEFAULT '',
  name VARCHAR(100) DEFAULT '',             -- sub-district
  district VARCHAR(100) DEFAULT ''          -- registration lists it; holds the region
);

-- Clinical -------------------------------------------------------------------------------------

CREATE TABLE IF NOT EXISTS patient_vitals (
  id INT AUTO_INCREMENT PRIMARY KEY,
  visitid VARCHAR(50) DEFAULT '',
  pulse VARCHAR(20) DEFAULT '',
  temp VARCHAR(20) DEFAULT '',
  blood_sys VARCHAR(20) DEFAULT '',
  blood_dia VARCHAR(20) DEFAULT '',
  weight VARCHAR(20) DEFAULT '',
  height VARCHAR(20) DEFAULT '',
  bmi VARCHAR(20) DEFAULT '',
  dateadded VARCHAR(50) DEFAULT '',
  capturedby VARCHAR(150) DEFAULT '',
  pcname VARCHAR(100) DEFAULT ''
);

CREATE TABLE IF NOT EXISTS historyexam (
  id INT AUTO_INCREMENT PRIMARY KEY,
  visitid VARCHAR(50) DEFAULT '',
  reg_no VARCHAR(50) DEFAULT '',
  chiefcomplaint VARCHAR(255) DEFAULT '',
  chiefyears VARCHAR(20) DEFAULT '',
  chiefperiod VARCHAR(50) DEFAULT '',
  chiefnote TEXT DEFAULT '',
  historynote TEXT DEFAULT '',
  examnote TEXT DEFAULT '',
  smoking_history VARCHAR(255) DEFAULT '',
  otherphysicalcheck TEXT DEFAULT '',
  dateadded VARCHAR(50) DEFAULT '',
  addedby VARCHAR(150) DEFAULT '',
  dateupdated VARCHAR(50) DEFAULT '',
  updatedby VARCHAR(150) DEFAULT '',
  pcname VARCHAR(100) DEFAULT ''
);

CREATE TABLE IF NOT EXISTS diagcon (
  id INT AUTO_INCREMENT PRIMARY KEY,
  visitid VARCHAR(50) DEFAULT '',
  reg_no VARCHAR(50) DEFAULT '',
  namee VARCHAR(255) DEFAULT '',
  orderstatus VARCHAR(50) DEFAULT '',
  certainty VARCHAR(50) DEFAULT '',
  datee VARCHAR(50) DEFAULT '',
  typee VARCHAR(50) DEFAULT '',             -- Diagnosis / Condition
  dateadded VARCHAR(50) DEFAULT '',
  addedby VARCHAR(150) DEFAULT ''
);

CREATE TABLE IF NOT EXISTS treatment (
  id INT AUTO_INCREMENT PRIMARY KEY,
  reg_no VARCHAR(50) DEFAULT '',
  visitid VARCHAR(50) DEFAULT '',
  drugname VARCHAR(255) DEFAULT '',
  dose VARCHAR(50) DEFAULT '',
  unit VARCHAR(50) DEFAULT '',
  frequency VARCHAR(50) DEFAULT '',
  route VARCHAR(50) DEFAULT '',
  duration VARCHAR(50) DEFAULT '',
  unit2 VARCHAR(50) DEFAULT '',
  instructions TEXT DEFAULT '',
  additionalinstruct TEXT DEFAULT '',
  dateadded VARCHAR(50) DEFAULT '',
  addedby VARCHAR(150) DEFAULT ''
);

CREATE TABLE IF NOT EXISTS allergy (
  id INT AUTO_INCREMENT PRIMARY KEY,
  reg_no VARCHAR(50) DEFAULT '',
  visitid VARCHAR(50) DEFAULT '',
  allergy VARCHAR(255) DEFAULT '',
  reaction VARCHAR(255) DEFAULT '',
  severity VARCHAR(50) DEFAULT '',
  comment TEXT DEFAULT '',
  dateadded VARCHAR(50) DEFAULT '',
  addedby VARCHAR(150) DEFAULT ''
);

-- Laboratory -----------------------------------------------------------------------------------

CREATE TABLE IF NOT EXISTS testranges (
  id INT AUTO_INCREMENT PRIMARY KEY,
  testname VARCHAR(255) DEFAULT '',
  ranges VARCHAR(255) DEFAULT '',
  type VARCHAR(50) DEFAULT '',              -- department; note 'Clinical Pathology' here
  amount DECIMAL(14,2) DEFAULT 0
);

CREATE TABLE IF NOT EXISTS lab_request (
  id INT AUTO_INCREMENT PRIMARY KEY,
  reg_no VARCHAR(50) DEFAULT '',
  visitid VARCHAR(50) DEFAULT '',
  labtestname VARCHAR(255) DEFAULT '',      -- testranges.testname
  typee VARCHAR(50) DEFAULT '',             -- note 'Chemical Pathology' here
  results TEXT DEFAULT '',
  comment TEXT DEFAULT '',
  dateadded VARCHAR(50) DEFAULT '',
  addedby VARCHAR(150) DEFAULT ''
);

CREATE TABLE IF NOT EXISTS lab_client (
  id INT AUTO_INCREMENT PRIMARY KEY,
  clientid VARCHAR(255) DEFAULT '',
  recordid VARCHAR(50) DEFAULT '',
  namee VARCHAR(150) DEFAULT '',
  surname VARCHAR(150) DEFAULT '',
  age VARCHAR(20) DEFAULT '',
  sex VARCHAR(20) DEFAULT '',
  dob VARCHAR(50) DEFAULT '',
  datee VARCHAR(50) DEFAULT '',
  systemdate VARCHAR(50) DEFAULT '',
  testcat VARCHAR(255) DEFAULT '',
  insurance_status VARCHAR(50) DEFAULT '',
  insurance_no VARCHAR(100) DEFAULT '',
  sms VARCHAR(50) DEFAULT '',
  email VARCHAR(150) DEFAULT '',
  referralfac VARCHAR(255) DEFAULT '',
  folderno VARCHAR(100) DEFAULT '',
  check2 VARCHAR(50) DEFAULT '',
  ccc VARCHAR(100) DEFAULT '',
  amountpaid DECIMAL(14,2) DEFAULT 0
);

-- Results per department; the code only reads these.
CREATE TABLE IF NOT EXISTS haematology (
  id INT AUTO_INCREMENT PRIMARY KEY,
  clientid VARCHAR(255) DEFAULT '',
  recordid VARCHAR(50) DEFAULT '',
  testtaken VARCHAR(255) DEFAULT '',
  results TEXT DEFAULT '',
  amount DECIMAL(14,2) DEFAULT 0,
  datee VARCHAR(50) DEFAULT ''
);
CREATE TABLE IF NOT EXISTS clinical_pathology LIKE haematology;
CREATE TABLE IF NOT EXISTS endocrinology LIKE haematology;
CREATE TABLE IF NOT EXISTS histology LIKE haematology;
CREATE TABLE IF NOT EXISTS immunology LIKE haematology;
CREATE TABLE IF NOT EXISTS microbiology LIKE haematology;
CREATE TABLE IF NOT EXISTS ultrasound LIKE haematology;

-- Accounts -------------------------------------------------------------------------------------

CREATE TABLE IF NOT EXISTS payments (
  id INT AUTO_INCREMENT PRIMARY KEY,
  paymentid VARCHAR(50) DEFAULT '',
  forservice VARCHAR(100) DEFAULT '',
  detail TEXT DEFAULT '',
  amount DECIMAL(14,2) DEFAULT 0,
  dateadded VARCHAR(50) DEFAULT '',
  postedby VARCHAR(150) DEFAULT '',
  visitid VARCHAR(50) DEFAULT '',
  reg_no VARCHAR(50) DEFAULT '',
  namee VARCHAR(255) DEFAULT '',
  dateupdated VARCHAR(50) DEFAULT '',
  updatedby VARCHAR(150) DEFAULT ''
);

CREATE TABLE IF NOT EXISTS accountlist (
  id INT AUTO_INCREMENT PRIMARY KEY,
  mainaccountcode VARCHAR(20) DEFAULT '',
  accountname VARCHAR(150) DEFAULT ''
);

CREATE TABLE IF NOT EXISTS journalposting (
  id INT AUTO_INCREMENT PRIMARY KEY,
  dateadded VARCHAR(50) DEFAULT '',
  entrytype VARCHAR(50) DEFAULT '',
  referenceid VARCHAR(50) DEFAULT '',
  accountname VARCHAR(200) DEFAULT '',      -- 'code-name', e.g. '000001-CASH ACCOUNT'
  debit DECIMAL(14,2) DEFAULT 0,
  credit DECIMAL(14,2) DEFAULT 0,
  description TEXT DEFAULT '',
  refidtype VARCHAR(50) DEFAULT '',
  postedby VARCHAR(150) DEFAULT ''
);

-- Pharmacy and stock ---------------------------------------------------------------------------

CREATE TABLE IF NOT EXISTS inventory (
  id INT AUTO_INCREMENT PRIMARY KEY,
  itemcode VARCHAR(50) DEFAULT '',
  productname VARCHAR(255) DEFAULT '',
  genericname VARCHAR(255) DEFAULT '',
  productcategory VARCHAR(100) DEFAULT '',
  uom VARCHAR(50) DEFAULT '',
  qty INT DEFAULT 0,
  costprice DECIMAL(14,2) DEFAULT 0,
  oldsp DECIMAL(14,2) DEFAULT 0,
  sellingprice DECIMAL(14,2) DEFAULT 0,
  critical VARCHAR(50) DEFAULT '',
  minilevel VARCHAR(20) DEFAULT '',
  maxlevel VARCHAR(20) DEFAULT '',
  reorderlevel VARCHAR(20) DEFAULT '',
  expiringdate VARCHAR(20) DEFAULT '',
  barcode VARCHAR(100) DEFAULT '',
  pinned VARCHAR(10) DEFAULT '',            -- 'Yes' or ''
  dateadded VARCHAR(50) DEFAULT '',
  addedby VARCHAR(150) DEFAULT '',
  dateupdated VARCHAR(50) DEFAULT '',
  updatedby VARCHAR(150) DEFAULT ''
);
CREATE TABLE IF NOT EXISTS wholesale_inventory LIKE inventory;

CREATE TABLE IF NOT EXISTS stocktrail (
  id INT AUTO_INCREMENT PRIMARY KEY,
  batchno VARCHAR(50) DEFAULT '',
  itemcode VARCHAR(50) DEFAULT '',
  productname VARCHAR(255) DEFAULT '',
  genericname VARCHAR(255) DEFAULT '',
  qty INT DEFAULT 0,
  invoiceno VARCHAR(100) DEFAULT '',
  stockvalue DECIMAL(14,2) DEFAULT 0,
  stockvalueofprofit DECIMAL(14,2) DEFAULT 0,
  sellingprice DECIMAL(14,2) DEFAULT 0,
  costprice DECIMAL(14,2) DEFAULT 0,
  addedby VARCHAR(150) DEFAULT '',
  dateadded VARCHAR(50) DEFAULT '',
  expiringdate VARCHAR(20) DEFAULT '',
  supplier VARCHAR(150) DEFAULT '',
  productcategory VARCHAR(100) DEFAULT ''
);

CREATE TABLE IF NOT EXISTS stockupdates (
  id INT AUTO_INCREMENT PRIMARY KEY,
  productname VARCHAR(255) DEFAULT '',
  genericname VARCHAR(255) DEFAULT '',
  uom VARCHAR(50) DEFAULT '',
  qty INT DEFAULT 0,
  costprice DECIMAL(14,2) DEFAULT 0,
  sellingprice DECIMAL(14,2) DEFAULT 0,
  oldproductname VARCHAR(255) DEFAULT '',
  oldgenericname VARCHAR(255) DEFAULT '',
  olduom VARCHAR(50) DEFAULT '',
  oldqty INT DEFAULT 0,
  oldcostprice DECIMAL(14,2) DEFAULT 0,
  oldsellingprice DECIMAL(14,2) DEFAULT 0,
  dateupdated VARCHAR(50) DEFAULT '',
  updatedby VARCHAR(150) DEFAULT '',
  status VARCHAR(50) DEFAULT '',
  productcategory VARCHAR(100) DEFAULT ''
);

CREATE TABLE IF NOT EXISTS stockreceived (
  id INT AUTO_INCREMENT PRIMARY KEY,
  supplier VARCHAR(150) DEFAULT ''
);

CREATE TABLE IF NOT EXISTS fifo (
  id INT AUTO_INCREMENT PRIMARY KEY,
  itemcode VARCHAR(50) DEFAULT '',
  itemdesc VARCHAR(255) DEFAULT '',
  qty INT DEFAULT 0,
  cost DECIMAL(14,2) DEFAULT 0,
  dateadded VARCHAR(50) DEFAULT ''
);

-- The customers a sale can carry: the registered patients, named as the customer search shows
-- them ("surname othernames"). Nothing writes customerlist, so it is a view (DISTINCT keeps it
-- read-only: a DELETE on it cannot reach patient_reg); an older load made it a table, dropped first.
DROP TABLE IF EXISTS customerlist;
CREATE OR REPLACE VIEW customerlist AS
  SELECT DISTINCT concat(surname,' ',othernames) AS cusname FROM patient_reg;

-- discount, totalamount and amountpaid hold the bill's text-box text, repeated on every line.
CREATE TABLE IF NOT EXISTS sales (
  id INT AUTO_INCREMENT PRIMARY KEY,
  billno VARCHAR(50) DEFAULT '',
  invno VARCHAR(50) DEFAULT '',             -- never written; the code looks for invno=''
  customername VARCHAR(255) DEFAULT '',
  employeename VARCHAR(150) DEFAULT '',
  datetimeprocessed VARCHAR(60) DEFAULT '',
  productname VARCHAR(255) DEFAULT '',
  qty INT DEFAULT 0,
  uom VARCHAR(50) DEFAULT '',
  expiringdate VARCHAR(20) DEFAULT '',      -- read, never written
  price DECIMAL(14,2) DEFAULT 0,
  discount VARCHAR(50) DEFAULT '',
  totalamount VARCHAR(50) DEFAULT '',
  amountpaid VARCHAR(50) DEFAULT '',
  status VARCHAR(20) DEFAULT '',            -- Processed / returned
  costprice DECIMAL(14,2) DEFAULT 0,
  datereturned VARCHAR(50) DEFAULT '',
  markedby VARCHAR(150) DEFAULT ''
);
CREATE TABLE IF NOT EXISTS wholesale_sales LIKE sales;

CREATE TABLE IF NOT EXISTS sales_autosaved (
  id INT AUTO_INCREMENT PRIMARY KEY,
  billno VARCHAR(50) DEFAULT '',
  customername VARCHAR(255) DEFAULT '',
  employeename VARCHAR(150) DEFAULT '',
  datetimeprocessed VARCHAR(60) DEFAULT '',
  productname VARCHAR(255) DEFAULT '',
  qty INT DEFAULT 0,
  uom VARCHAR(50) DEFAULT '',
  expiringdate VARCHAR(20) DEFAULT '',
  price DECIMAL(14,2) DEFAULT 0,
  discount VARCHAR(50) DEFAULT '',
  totalamount VARCHAR(50) DEFAULT '',
  amountpaid VARCHAR(50) DEFAULT '',
  status VARCHAR(20) DEFAULT '',
  costprice DECIMAL(14,2) DEFAULT 0,
  fromwhere VARCHAR(50) DEFAULT ''
);

-- Seed rows (keyed by id, so loading again adds nothing) ---------------------------------------

-- Sign in as admin / admin. The password is SHA1('admin') in lower-case hex, as getSHA1Hash
-- stores it. modulesgranted holds every module name the code checks, spelled as it does.
INSERT IGNORE INTO logintable (id, namee, username, password, role, dateadded, modulesgranted, hasadminaccess) VALUES
  (1, 'Administrator', 'admin', 'd033e22ae348aeb5660fc2140aec35850c4da997', 'Administrator', '01/01/2026 12:00 AM',
   'Registration,Nurses Station,Consultation,Visit History,Laboratary,Reports,Accounting,Pharmacy,Drug Dispencing', 'Yes');

-- Accounts named by the journal postings.
INSERT IGNORE INTO accountlist (id, mainaccountcode, accountname) VALUES
  (1, '000001', 'CASH ACCOUNT'),
  (2, '000002', 'INVENTORY ACCOUNT'),
  (3, '000003', 'SALES ACCOUNT'),
  (4, '000004', 'COST OF GOODS'),
  (5, '000008', 'STOCK UPDATE DEDUCTIONS'),
  (6, '000010', 'SALES RETURNS AND ALLOWANCES'),
  (7, '000011', 'DAILY EXPENSES');

-- Regions and their sub-districts (district repeats the region).
INSERT IGNORE INTO regions_district (id, region, name, district) VALUES
  (1, 'Northern', 'Hillside', 'Northern'),
  (2, 'Northern', 'Lakeview', 'Northern'),
  (3, 'Central', 'Market Town', 'Central'),
  (4, 'Central', 'Riverside', 'Central'),
  (5, 'Southern', 'Bayside', 'Southern'),
  (6, 'Southern', 'Harbour', 'Southern');

-- Test catalogue: every department the consultation screen lists must have tests.
INSERT IGNORE INTO testranges (id, testname, ranges, type, amount) VALUES
  (1,  'Haemoglobin', '12.0 - 17.5 g/dL', 'Haematology', 20.00),
  (2,  'White Blood Cell Count', '4.0 - 11.0 x10^9/L', 'Haematology', 20.00),
  (3,  'Platelet Count', '150 - 400 x10^9/L', 'Haematology', 20.00),
  (4,  'Hepatitis B Surface Antigen', 'Negative', 'Immunology', 30.00),
  (5,  'HIV 1 & 2 Screening', 'Negative', 'Immunology', 30.00),
  (6,  'Widal Test', 'Titre < 1:80', 'Immunology', 25.00),
  (7,  'Fasting Blood Sugar', '3.9 - 5.5 mmol/L', 'Clinical Pathology', 15.00),
  (8,  'Serum Creatinine', '53 - 115 umol/L', 'Clinical Pathology', 30.00),
  (9,  'Total Cholesterol', '< 5.2 mmol/L', 'Clinical Pathology', 35.00),
  (10, 'TSH', '0.4 - 4.0 mIU/L', 'Endocrinology', 60.00),
  (11, 'Free T4', '9 - 25 pmol/L', 'Endocrinology', 60.00),
  (12, 'Prolactin', '4 - 23 ng/mL', 'Endocrinology', 70.00),
  (13, 'Tissue Biopsy', 'See report', 'Histology', 150.00),
  (14, 'Pap Smear', 'Negative for malignancy', 'Histology', 80.00),
  (15, 'Urine Culture', 'No growth', 'Microbiology', 50.00),
  (16, 'Stool Routine Examination', 'No ova or cysts seen', 'Microbiology', 20.00),
  (17, 'Blood Film for Malaria Parasites', 'No parasites seen', 'Microbiology', 15.00),
  (18, 'Abdominal Ultrasound', 'Normal study', 'Ultrasound', 120.00),
  (19, 'Pelvic Ultrasound', 'Normal study', 'Ultrasound', 120.00),
  (20, 'Obstetric Ultrasound', 'Normal study', 'Ultrasound', 120.00);

-- The program's database (SQLite, through the System.Data.OleDb stand-in in stubs/OleDb). Every table and column
-- that the program's own code names in plain text. Text compares without case (COLLATE NOCASE), as Jet does; dates
-- are text 'yyyy-MM-dd HH:mm:ss'; BOOLEAN holds -1/0. The one SysVals row is at DBVersionNumber 197
-- (AppState.BuildNumber), so MainForm's upgrade loop runs no step; MainForm's start also reads the first EmailRules
-- and PrinterPrefs rows.
CREATE TABLE _Employees (
  Hidden BOOLEAN
);
CREATE TABLE Account (
  CompName TEXT COLLATE NOCASE,
  Phone TEXT COLLATE NOCASE
);
CREATE TABLE account_Client (
  Client_ID INTEGER PRIMARY KEY AUTOINCREMENT,
  Reference_Id INT,
  ParentID INT
);
CREATE TABLE account_ClientLogon (
  ClientLogon_ID INTEGER PRIMARY KEY AUTOINCREMENT
);
CREATE TABLE acct_Reference (
  Reference_ID INTEGER PRIMARY KEY AUTOINCREMENT
);
CREATE TABLE Appointment (
  Appointment_ID INTEGER PRIMARY KEY AUTOINCREMENT,
  Client_ID INT,
  Emp_ID INT,
  Service_ID INT,
  ApptDate DATETIME,
  ApptTime DATETIME,
  ApptDuration INT,
  CreateDate DATETIME,
  Appointment_ClientID INT,
  Appointment_Notes TEXT COLLATE NOCASE,
  appointment_note TEXT COLLATE NOCASE,
  appointment_datein INT
);
CREATE TABLE Appt (
  uid INTEGER PRIMARY KEY AUTOINCREMENT,
  Client_ID INT,
  Emp_ID INT,
  Service_ID INT,
  Day_Date DATETIME,
  ApptID INT,
  AppDateTime DATETIME,
  ApptDate DATETIME,
  IsPackagePart BOOLEAN,
  PackagePart_ID INT,
  ApptType TEXT COLLATE NOCASE,
  EdittedBy TEXT COLLATE NOCASE,
  Facility_Name TEXT COLLATE NOCASE,
  IsStandingApp BOOLEAN,
  ParentAppt INT,
  CreateDate DATETIME,
  EditDate DATETIME,
  Facility_ID INT,
  Notes TEXT COLLATE NOCASE,
  OrigEntryBy TEXT COLLATE NOCASE,
  Status INT,
  duration INT
);
CREATE TABLE ApptEmail (
  ApptID INTEGER PRIMARY KEY AUTOINCREMENT,
  Id INT,
  Client_ID INT,
  ClientName TEXT COLLATE NOCASE,
  Day_Date DATETIME,
  Name TEXT COLLATE NOCASE,
  Employee TEXT COLLATE NOCASE,
  Status TEXT COLLATE NOCASE,
  ApptDate DATETIME,
  Comments TEXT COLLATE NOCASE,
  Area3 TEXT COLLATE NOCASE,
  CreateDate DATETIME,
  DelDate DATETIME,
  Description TEXT COLLATE NOCASE,
  ESymbol TEXT COLLATE NOCASE,
  Email TEXT COLLATE NOCASE,
  Fname TEXT COLLATE NOCASE,
  LastIn DATETIME,
  Lname TEXT COLLATE NOCASE,
  OrigEntryBy TEXT COLLATE NOCASE,
  OrigEntryByEmp TEXT COLLATE NOCASE,
  Phone3 TEXT COLLATE NOCASE,
  UseSMS BOOLEAN,
  duration INT,
  pdesc TEXT COLLATE NOCASE,
  sequence TEXT COLLATE NOCASE,
  uid INT
);
CREATE TABLE ApptForm (
  TicketNbr TEXT COLLATE NOCASE,
  ApptDate DATETIME
);
CREATE TABLE ApptLog (
  LogID INTEGER PRIMARY KEY AUTOINCREMENT,
  [Action] TEXT COLLATE NOCASE
);
CREATE TABLE appttickets (
  appt_id INTEGER PRIMARY KEY AUTOINCREMENT
);
CREATE TABLE AppTXN (
  appname TEXT COLLATE NOCASE,
  TXNDate DATETIME
);
CREATE TABLE BackBarTxnLine (
  TxnLineID INTEGER PRIMARY KEY AUTOINCREMENT,
  TranType TEXT COLLATE NOCASE,
  TranDate DATETIME,
  CreateDate DATETIME,
  CreateEmpID TEXT COLLATE NOCASE,
  Customer TEXT COLLATE NOCASE,
  Amount CURRENCY,
  SoldByEmp TEXT COLLATE NOCASE,
  TxnID INT,
  BackBarID INT,
  RetailID INT,
  Emp_ID INT,
  Retail_ID INT,
  Cost CURRENCY,
  WholesaleCost CURRENCY,
  Qty INT,
  TxnDate DATETIME
);
CREATE TABLE CancelLog (
  ID INTEGER PRIMARY KEY AUTOINCREMENT
);
CREATE TABLE cash_Drawer (
  CashDrawer_ID INT
);
CREATE TABLE CashDrawer (
  ID INTEGER PRIMARY KEY AUTOINCREMENT,
  Code INT,
  cid INT,
  Date DATETIME,
  Emp_ID INT,
  UID INT,
  Reason TEXT COLLATE NOCASE,
  AmountIn DOUBLE,
  AmountOut DOUBLE,
  AmountPOA CURRENCY,
  ReceiptNo TEXT COLLATE NOCASE,
  InternalUseOnly TEXT COLLATE NOCASE,
  Cash NUMERIC,
  CC NUMERIC,
  [Check] NUMERIC,
  ReferenceID TEXT COLLATE NOCASE,
  AuthCode TEXT COLLATE NOCASE,
  chkn TEXT COLLATE NOCASE,
  closedate DATETIME,
  cashref TEXT COLLATE NOCASE,
  Amount CURRENCY,
  ClientName TEXT COLLATE NOCASE,
  Client_ID INT,
  CodeName TEXT COLLATE NOCASE,
  Operation TEXT COLLATE NOCASE
);
CREATE TABLE CashDrawerMgt (
  EodDate TEXT COLLATE NOCASE,
  CashDrawerMgtID INT,
  Code INT,
  Value INT,
  Payment BOOLEAN,
  Tips DOUBLE,
  OpBy TEXT COLLATE NOCASE,
  Client_ID INT,
  DrawerCount DOUBLE,
  ExpectedTx TEXT COLLATE NOCASE,
  ExpectedTips CURRENCY,
  EnvelopeAmt CURRENCY,
  DirtyCount DOUBLE,
  SalesImported TEXT COLLATE NOCASE,
  ID INTEGER PRIMARY KEY AUTOINCREMENT,
  IsComplete BOOLEAN,
  OpenAmount DOUBLE,
  CashIn DOUBLE,
  CcIn DOUBLE,
  CheckIn DOUBLE,
  CreditCardIn DOUBLE,
  TipsIn DOUBLE,
  CcChk DOUBLE,
  CcTotal DOUBLE,
  CashDrawerClose DOUBLE,
  EndAmount DOUBLE,
  PettyCashOut DOUBLE,
  ChecksTotal DOUBLE,
  PettyCashIn DOUBLE,
  VendorSales DOUBLE,
  ServiceTax DOUBLE,
  GiftCardsSold DOUBLE,
  LoyCardsSold DOUBLE,
  CertSales DOUBLE,
  PointsIn DOUBLE,
  ServicesTotal DOUBLE,
  RetailsTotal DOUBLE,
  RetailTax DOUBLE,
  CashOut DOUBLE,
  CheckOut DOUBLE,
  CashTotal DOUBLE,
  BoothIn DOUBLE,
  TotalIn CURRENCY,
  CcFee CURRENCY,
  ActualCheckin CURRENCY,
  Addinfo TEXT COLLATE NOCASE,
  C1000000_IN CURRENCY,
  C1000000_OUT CURRENCY,
  C100000_IN CURRENCY,
  C10000_IN CURRENCY,
  C1000_IN CURRENCY,
  C1000_OUT CURRENCY,
  C100_IN CURRENCY,
  C100_OUT CURRENCY,
  C10_OUT CURRENCY,
  CCSurcharge DOUBLE,
  CashSheetClosing TEXT COLLATE NOCASE,
  CashSheetOpening TEXT COLLATE NOCASE,
  CloseDate DATETIME,
  ECash_IN CURRENCY,
  NewCashIn CURRENCY,
  OnAccountIn CURRENCY,
  OpeningBalance CURRENCY,
  OtherAdvance CURRENCY,
  Reconciled BOOLEAN DEFAULT 0,
  SalaryPayout CURRENCY,
  Closed BOOLEAN,
  OpenDate DATETIME
);
CREATE TABLE CCData (
  Account TEXT COLLATE NOCASE,
  Amount CURRENCY,
  AuthCode TEXT COLLATE NOCASE,
  CopyName TEXT COLLATE NOCASE,
  ExpDate TEXT COLLATE NOCASE,
  Invoice TEXT COLLATE NOCASE,
  Name TEXT COLLATE NOCASE,
  TxnID INT
);
CREATE TABLE Certificate (
  Client_ID INT,
  CreationDate DATETIME,
  ConsumedDate DATETIME,
  CertificateNum TEXT COLLATE NOCASE,
  Amount CURRENCY,
  Price CURRENCY,
  Description TEXT COLLATE NOCASE,
  DeptID INT
);
CREATE TABLE CertPrepaidBuys (
  certprepaidbuy_id INTEGER PRIMARY KEY AUTOINCREMENT
);
CREATE VIEW CertQuery AS SELECT g.Cert_ID AS CertID, g.Cert_ID AS TransNum, g.Client_ID, c.Fname, c.Lname,
  c.Lname || ', ' || c.Fname AS ClientName, g.CardNumber, g.Notes, g.CreateDate, g.ExpirationDate, g.OrigAmount,
  g.OrigAmount AS Amount, g.Service_ID, g.Qty AS OrigQty, g.Qty AS PrePaidQty, IFNULL(SUM(t.Purchase), 0) AS Purchase,
  IFNULL(SUM(t.Redeemed), 0) AS Redeemed, IFNULL(SUM(t.Purchase - t.Redeemed), 0) AS Balance
  FROM (GiftCerts g LEFT JOIN Client c ON g.Client_ID = c.Client_ID) LEFT JOIN Transactions t ON g.Cert_ID = t.IDAddress
  GROUP BY g.Cert_ID;
CREATE TABLE CertTran (
  CertTranID INTEGER PRIMARY KEY AUTOINCREMENT,
  TypeID INT,
  TxnID INT,
  TxnDate DATETIME,
  Amount CURRENCY,
  EmpID TEXT COLLATE NOCASE,
  Total INT,
  Remarks INT,
  Branch_ID INT,
  ClientCode TEXT COLLATE NOCASE
);
CREATE TABLE ChartData (
  Total0 CURRENCY,
  Total1 CURRENCY,
  Total2 CURRENCY,
  Total3 CURRENCY,
  Total4 CURRENCY
);
CREATE TABLE CheckedServiceList (
  Service_ID INTEGER PRIMARY KEY AUTOINCREMENT,
  Checked BOOLEAN,
  Description TEXT COLLATE NOCASE,
  Service_Number TEXT COLLATE NOCASE
);
CREATE TABLE Client (
  Client_ID INTEGER PRIMARY KEY AUTOINCREMENT,
  Emp_ID INT,
  Lname TEXT COLLATE NOCASE,
  Fname TEXT COLLATE NOCASE,
  Address1 TEXT COLLATE NOCASE,
  Address2 TEXT COLLATE NOCASE,
  City TEXT COLLATE NOCASE,
  State TEXT COLLATE NOCASE,
  Zip TEXT COLLATE NOCASE,
  Email TEXT COLLATE NOCASE,
  Phone1 TEXT COLLATE NOCASE,
  Phone2 TEXT COLLATE NOCASE,
  HasPortal BOOLEAN,
  FacebookID INT,
  Suffix TEXT COLLATE NOCASE,
  Initials TEXT COLLATE NOCASE,
  Bphone TEXT COLLATE NOCASE,
  Mobile TEXT COLLATE NOCASE,
  Refer_ID TEXT COLLATE NOCASE,
  ApptDate DATETIME,
  ApptTime DATETIME,
  DateCreated DATETIME,
  EditDate DATETIME,
  Address TEXT COLLATE NOCASE,
  HomePhone TEXT COLLATE NOCASE,
  WorkPhone TEXT COLLATE NOCASE,
  CellPhone TEXT COLLATE NOCASE,
  Fax TEXT COLLATE NOCASE,
  BirthDate DATETIME,
  FirstInDate DATETIME,
  LastInDate DATETIME,
  Client_Type INT,
  Comments TEXT COLLATE NOCASE,
  SendMail INT,
  Created_By INT,
  EmpID TEXT COLLATE NOCASE,
  LastName TEXT COLLATE NOCASE,
  FirstNAme TEXT COLLATE NOCASE,
  hide BOOLEAN DEFAULT 0,
  HPhoneCountryCode TEXT COLLATE NOCASE,
  HPhone TEXT COLLATE NOCASE,
  Phone TEXT COLLATE NOCASE,
  PReference TEXT COLLATE NOCASE,
  Client_Active BOOLEAN,
  AllowText BOOLEAN,
  InvClient BOOLEAN,
  ParentID INT,
  FullName TEXT COLLATE NOCASE,
  [Client Sl#] INT,
  PastPhoneAc TEXT COLLATE NOCASE,
  PastPhone TEXT COLLATE NOCASE,
  FuturePhoneAc TEXT COLLATE NOCASE,
  FuturePhone TEXT COLLATE NOCASE,
  WorkphonePreAc TEXT COLLATE NOCASE,
  WorkphonePre TEXT COLLATE NOCASE,
  WorkPhoneAc DATETIME,
  dpDOB DATETIME,
  SpecialRemarks TEXT COLLATE NOCASE,
  Loyalty TEXT COLLATE NOCASE,
  Loyalty_Master TEXT COLLATE NOCASE,
  Reg_Discount INT,
  Promo_Disc TEXT COLLATE NOCASE,
  Min_Disc INT,
  Active BOOLEAN,
  clientid INT,
  Inactive BOOLEAN,
  Id INT,
  Name TEXT COLLATE NOCASE,
  Notes TEXT COLLATE NOCASE,
  Lastin DATETIME,
  PointBalance DOUBLE,
  Appt_ID INT,
  Area1 TEXT COLLATE NOCASE,
  Area2 TEXT COLLATE NOCASE,
  Area3 TEXT COLLATE NOCASE,
  Checked BOOLEAN,
  ClientType TEXT COLLATE NOCASE,
  DOB DATETIME,
  EmpName TEXT COLLATE NOCASE,
  Firstin DATETIME,
  IsAccount INT,
  IsExcluded BOOLEAN,
  IsOptedOut BOOLEAN,
  Phone3 TEXT COLLATE NOCASE,
  ReferredName TEXT COLLATE NOCASE,
  SMS TEXT COLLATE NOCASE,
  Salon_Client_ID INT,
  TotalRetail CURRENCY,
  TotalService CURRENCY,
  TotalVisits CURRENCY,
  UseSMS BOOLEAN,
  AREACODE1 TEXT COLLATE NOCASE,
  AREACODE2 TEXT COLLATE NOCASE,
  AREACODE3 TEXT COLLATE NOCASE,
  Phone5 TEXT COLLATE NOCASE,
  Client_Name TEXT COLLATE NOCASE,
  Client_Status TEXT COLLATE NOCASE,
  Email1 TEXT COLLATE NOCASE
);
CREATE TABLE ClientJournal (
  Client_ID INTEGER PRIMARY KEY AUTOINCREMENT,
  Type INT,
  EnteredDate DATETIME,
  FollowupDate DATETIME
);
CREATE TABLE ClientLedger (
  CL_ID INTEGER PRIMARY KEY AUTOINCREMENT,
  CL_VisitID INT,
  CL_TxnID INT
);
CREATE TABLE ClientPix (
  Client_ID INTEGER PRIMARY KEY AUTOINCREMENT
);
CREATE TABLE ClientReferral (
  Client_ID INTEGER PRIMARY KEY AUTOINCREMENT,
  ClientName TEXT COLLATE NOCASE,
  LastVisit TEXT COLLATE NOCASE,
  ReferredBy TEXT COLLATE NOCASE,
  fname TEXT COLLATE NOCASE,
  lname TEXT COLLATE NOCASE,
  rfname TEXT COLLATE NOCASE,
  rlname TEXT COLLATE NOCASE
);
CREATE TABLE Clients (
  clientid INTEGER PRIMARY KEY AUTOINCREMENT
);
CREATE TABLE ClientType (
  RecId INTEGER PRIMARY KEY AUTOINCREMENT,
  Client_Type INT,
  LastVisit_Offset NUMERIC,
  FirstVisit_Offset NUMERIC,
  DateFrom TEXT COLLATE NOCASE,
  DateTo TEXT COLLATE NOCASE,
  Emp_ID TEXT COLLATE NOCASE,
  BirthDate_Offset TEXT COLLATE NOCASE,
  Set_BirthDate DATETIME,
  Type_ID INT,
  Type_Name TEXT COLLATE NOCASE,
  Active BOOLEAN,
  BeBack_Date DATETIME,
  ReEval_Period TEXT COLLATE NOCASE,
  Multi_Visit TEXT COLLATE NOCASE,
  StartDate DATETIME,
  Description TEXT COLLATE NOCASE
);
CREATE TABLE Cloud_Certificates (
  Trans TEXT COLLATE NOCASE
);
CREATE TABLE ConvDelGiftCert (
  TIMESTAMP DATETIME,
  Emp_ID INT,
  Client_ID INT,
  SerialNum TEXT COLLATE NOCASE,
  Amount CURRENCY
);
CREATE TABLE COID (
  COIDL_VisitID INT
);
CREATE TABLE Commision (
  CommPct CURRENCY,
  CommScale CURRENCY
);
CREATE TABLE CommisionPoints (
  PointsUsed DOUBLE,
  TxnID INT
);
CREATE TABLE Company (
  CompanyID INTEGER PRIMARY KEY AUTOINCREMENT,
  ImageData TEXT COLLATE NOCASE
);
CREATE TABLE customer (
  customerid INTEGER PRIMARY KEY AUTOINCREMENT,
  title TEXT COLLATE NOCASE,
  CreateDate DATETIME,
  AttrDate DATETIME,
  CreateDat TEXT COLLATE NOCASE
);
CREATE TABLE DailySales (
  CCFee CURRENCY,
  Retail CURRENCY,
  Service CURRENCY,
  Tips DOUBLE,
  TxnDate DATETIME
);
CREATE TABLE DeletedGiftCerts (
  Fname TEXT COLLATE NOCASE,
  Lname TEXT COLLATE NOCASE,
  Name TEXT COLLATE NOCASE
);
CREATE TABLE DelTxn (
  ID INTEGER PRIMARY KEY AUTOINCREMENT
);
CREATE TABLE Department_Table (
  Department_ID INTEGER PRIMARY KEY AUTOINCREMENT,
  Department_Name TEXT COLLATE NOCASE
);
CREATE TABLE Drug_Test (
  DrugTest_VisitID INT
);
CREATE TABLE email (
  Email_id INTEGER PRIMARY KEY AUTOINCREMENT,
  issent BOOLEAN,
  EmailType TEXT COLLATE NOCASE,
  sdate TEXT COLLATE NOCASE,
  Entity_Id INT,
  Entered_Date DATETIME,
  enteredTime DATETIME,
  client_email TEXT COLLATE NOCASE,
  CliPhoneNumber TEXT COLLATE NOCASE,
  id INT,
  recipient TEXT COLLATE NOCASE,
  FirstName TEXT COLLATE NOCASE,
  LastName TEXT COLLATE NOCASE,
  ApNo DATETIME,
  TimeCreated DATETIME,
  Appt_ID INT,
  Client_ID INT,
  RefDate DATETIME,
  RefServiceID INT,
  SMS TEXT COLLATE NOCASE,
  appt_date DATETIME,
  appt_time DATETIME,
  email TEXT COLLATE NOCASE,
  first TEXT COLLATE NOCASE,
  last TEXT COLLATE NOCASE,
  senddate DATETIME,
  uid INT
);
CREATE TABLE EmailRules (
  ID INTEGER PRIMARY KEY AUTOINCREMENT,
  AutoDownload BOOLEAN DEFAULT 0,
  CheckForProd BOOLEAN DEFAULT 0,
  DownloadFolder TEXT COLLATE NOCASE,
  EmailConfigured BOOLEAN DEFAULT 0,
  LastEmailCheck DATETIME,
  LastUpdateCheck DATETIME,
  SkipUpdateCheck BOOLEAN DEFAULT 0,
  TimerInterval INT,
  AutoEmpSend1 BOOLEAN DEFAULT 0,
  AutoEmpSend2 BOOLEAN DEFAULT 0,
  AutoEmpSend3 BOOLEAN DEFAULT 0,
  DaysToSend TEXT COLLATE NOCASE,
  DaysToSend2 TEXT COLLATE NOCASE,
  EmpSendTime DATETIME,
  EmpSendTime1 DATETIME,
  EmpSendTime2 DATETIME,
  EmpSendTime3 DATETIME,
  SenReminder BOOLEAN DEFAULT 0,
  SendAfterBDay BOOLEAN DEFAULT 0,
  SendBeforeBDay BOOLEAN DEFAULT 0,
  SendConfirmation BOOLEAN DEFAULT 0,
  SendLongTime BOOLEAN DEFAULT 0,
  SendThankYou BOOLEAN DEFAULT 0,
  SendWelcome BOOLEAN DEFAULT 0,
  auid INT,
  buid INT,
  cuid INT,
  ltDays INT,
  luid INT,
  ruid INT,
  sbDays INT,
  scDays INT,
  scNow BOOLEAN DEFAULT 0,
  skDays INT,
  srDays INT,
  swDays INT,
  tuid INT,
  wuid INT,
  d4appt BOOLEAN DEFAULT 0,
  bdayafterdays INT
);
CREATE TABLE EmailSettings (
  ID INTEGER PRIMARY KEY AUTOINCREMENT,
  Email TEXT COLLATE NOCASE DEFAULT '',
  Partner TEXT COLLATE NOCASE,
  Phone TEXT COLLATE NOCASE,
  PortNumber TEXT COLLATE NOCASE,
  SMTPAddress TEXT COLLATE NOCASE,
  SMTPPort TEXT COLLATE NOCASE,
  Netzip TEXT COLLATE NOCASE DEFAULT '',
  UsesSSL BOOLEAN DEFAULT 0,
  MailSignature BOOLEAN DEFAULT 0,
  Password TEXT COLLATE NOCASE,
  ProcessingSMS TEXT COLLATE NOCASE,
  NetPhone TEXT COLLATE NOCASE DEFAULT '',
  Allowps BOOLEAN DEFAULT 0,
  UserName BOOLEAN DEFAULT 0,
  OwnerID TEXT COLLATE NOCASE,
  SmtpUser TEXT COLLATE NOCASE,
  SmtpPass TEXT COLLATE NOCASE,
  AuthHost TEXT COLLATE NOCASE,
  Fax TEXT COLLATE NOCASE,
  FaxSvr TEXT COLLATE NOCASE,
  FaxPass BOOLEAN DEFAULT 0,
  LastMail BOOLEAN DEFAULT 0,
  FaxSub TEXT COLLATE NOCASE,
  FaxMsg TEXT COLLATE NOCASE,
  DefaultFax BOOLEAN DEFAULT 0,
  AuthLogin BOOLEAN DEFAULT 0,
  UsePlain BOOLEAN DEFAULT 0,
  UseEmail BOOLEAN DEFAULT 0,
  LastDateReceived DATETIME,
  EmailPass TEXT COLLATE NOCASE,
  EmailServerAddress TEXT COLLATE NOCASE,
  EmailUserName TEXT COLLATE NOCASE,
  UseSecureEmail BOOLEAN DEFAULT 0,
  EmailPort INT,
  port TEXT COLLATE NOCASE DEFAULT '',
  pwd TEXT COLLATE NOCASE DEFAULT '',
  smtp TEXT COLLATE NOCASE DEFAULT '',
  user TEXT COLLATE NOCASE DEFAULT '',
  smtp_email_subject TEXT COLLATE NOCASE,
  automatic_login BOOLEAN DEFAULT 0
);
CREATE TABLE EmailText (
  HtmlFile TEXT COLLATE NOCASE,
  SubLine TEXT COLLATE NOCASE,
  message TEXT COLLATE NOCASE
);
CREATE TABLE emp (
  Id INTEGER PRIMARY KEY AUTOINCREMENT,
  Name TEXT COLLATE NOCASE
);
CREATE TABLE Emp_Service_PriceLevel (
  ID INTEGER PRIMARY KEY AUTOINCREMENT,
  Employee_ID INT,
  PriceLevelName INT,
  PriceLevef INT,
  price CURRENCY,
  tier INT
);
CREATE TABLE EmpAptListing (
  Client TEXT COLLATE NOCASE,
  Emp TEXT COLLATE NOCASE,
  Notes TEXT COLLATE NOCASE,
  Service CURRENCY,
  Tme TEXT COLLATE NOCASE
);
CREATE TABLE EmpCommision (
  BoothRental CURRENCY,
  Emp_ID INT,
  ItemType INT,
  MiscDeduct CURRENCY,
  Name TEXT COLLATE NOCASE,
  PreDiscountTotal CURRENCY,
  RetailCommision CURRENCY,
  RetailTotal CURRENCY,
  ServiceCommision CURRENCY,
  ServiceTotal CURRENCY,
  Surcharge CURRENCY,
  SurchargePct DOUBLE,
  Tips DOUBLE,
  TotalAmount CURRENCY,
  TotalSurcharge CURRENCY,
  TotalTips CURRENCY
);
CREATE TABLE Employee (
  Emp_ID INTEGER PRIMARY KEY AUTOINCREMENT,
  Name TEXT COLLATE NOCASE,
  LastName TEXT COLLATE NOCASE,
  FirstNAme TEXT COLLATE NOCASE,
  emp_active BOOLEAN DEFAULT -1,
  EmpCode TEXT COLLATE NOCASE,
  Voidtxn BOOLEAN,
  show BOOLEAN,
  Account DOUBLE,
  Active BOOLEAN DEFAULT -1,
  EmpFullName TEXT COLLATE NOCASE,
  Software BOOLEAN,
  Attendance TEXT COLLATE NOCASE,
  TimeEntry DATETIME,
  Class TEXT COLLATE NOCASE,
  RecId INT,
  Password TEXT COLLATE NOCASE,
  GroupMem TEXT COLLATE NOCASE,
  REAPET TEXT COLLATE NOCASE,
  NickName TEXT COLLATE NOCASE,
  DispOrder TEXT COLLATE NOCASE,
  Frequent INT,
  ID INT,
  Employee TEXT COLLATE NOCASE,
  EmpId INT,
  EmpName TEXT COLLATE NOCASE,
  DeviceName TEXT COLLATE NOCASE,
  DeviceLibrary TEXT COLLATE NOCASE,
  HideFromApptScreen TEXT COLLATE NOCASE,
  InactiveDate DATETIME,
  Inactive BOOLEAN,
  Deleted BOOLEAN,
  Phone TEXT COLLATE NOCASE,
  Cell NUMERIC,
  Lic_Num TEXT COLLATE NOCASE,
  StartDate DATETIME,
  Type INT,
  Enddate TEXT COLLATE NOCASE,
  Addr_1 TEXT COLLATE NOCASE,
  date_hired BOOLEAN,
  text TEXT COLLATE NOCASE,
  Tip BOOLEAN,
  Hrly_Wage INT,
  srvCommType INT,
  retCommType INT,
  srvCommScale1 DOUBLE,
  srvCommScale2 DOUBLE,
  srvCommScale3 DOUBLE,
  srvCommScale4 DOUBLE,
  srvCommScale5 DOUBLE,
  srvCommPct1 DOUBLE,
  srvCommPct2 DOUBLE,
  srvCommPct3 DOUBLE,
  srvCommPct4 DOUBLE,
  srvCommPct5 DOUBLE,
  rtlCommScale1 DOUBLE,
  rtlCommScale2 DOUBLE,
  rtlCommScale3 DOUBLE,
  rtlCommScale4 DOUBLE,
  rtlCommScale5 DOUBLE,
  rtlCommPct1 DOUBLE,
  rtlCommPct2 DOUBLE,
  rtlCommPct3 DOUBLE,
  rtlCommPct4 DOUBLE,
  rtlCommPct5 DOUBLE,
  MiscDeduct CURRENCY,
  BoothRental CURRENCY,
  BoothRenter BOOLEAN DEFAULT 0,
  Email TEXT COLLATE NOCASE,
  HomePhone TEXT COLLATE NOCASE,
  PricingLevel INT,
  RefIndex INT,
  SendSch BOOLEAN,
  CellPhone TEXT COLLATE NOCASE,
  AllowSch BOOLEAN,
  Notes TEXT COLLATE NOCASE,
  ApptColor INT,
  SchEmail TEXT COLLATE NOCASE,
  EmpNumber DOUBLE,
  Hidden BOOLEAN DEFAULT 0
);
CREATE VIEW EmployeeAppointment AS SELECT a.uid, a.ApptDate, a.duration, a.Emp_ID, a.Emp_ID AS Resource_ID,
  a.Facility_ID, a.Service_ID, a.Client_ID, c.Fname, c.Lname, s.Description, e.Name, a.Notes AS notes, '' AS pdesc
  FROM ((Appt a LEFT JOIN Client c ON a.Client_ID = c.Client_ID) LEFT JOIN Service s ON a.Service_ID = s.Service_ID)
  LEFT JOIN Employee e ON a.Emp_ID = e.Emp_ID;
CREATE TABLE Employees (
  empid INTEGER PRIMARY KEY AUTOINCREMENT,
  Firstname TEXT COLLATE NOCASE,
  Lastname TEXT COLLATE NOCASE,
  ID INT,
  Name TEXT COLLATE NOCASE,
  EmpNumber DOUBLE,
  EmpCode TEXT COLLATE NOCASE,
  start DATETIME,
  HomePhone TEXT COLLATE NOCASE,
  CellPhone TEXT COLLATE NOCASE,
  Email TEXT COLLATE NOCASE,
  AllowSch BOOLEAN,
  Notes TEXT COLLATE NOCASE,
  PriceLevel INT,
  InactiveBit BOOLEAN,
  srvCommType INT,
  retCommType INT,
  srvCommScale1 DOUBLE,
  srvCommPct1 DOUBLE,
  rtlCommScale1 DOUBLE,
  rtlCommPct1 DOUBLE,
  srvCommScale2 DOUBLE,
  srvCommPct2 DOUBLE,
  rtlCommScale2 DOUBLE,
  rtlCommPct2 DOUBLE,
  srvCommScale3 DOUBLE,
  srvCommPct3 DOUBLE,
  rtlCommScale3 DOUBLE,
  rtlCommPct3 DOUBLE,
  srvCommScale4 DOUBLE,
  srvCommPct4 DOUBLE,
  rtlCommScale4 DOUBLE,
  rtlCommPct4 DOUBLE,
  srvCommScale5 DOUBLE,
  srvCommPct5 DOUBLE,
  rtlCommScale5 DOUBLE,
  rtlCommPct5 DOUBLE,
  ApptColor INT,
  BoothRental CURRENCY,
  sendSch BOOLEAN,
  SchEmail TEXT COLLATE NOCASE,
  BoothRenter BOOLEAN,
  MiscDeduct CURRENCY
);
CREATE TABLE EmpSchedule (
  uid INTEGER PRIMARY KEY AUTOINCREMENT,
  Emp_ID INT,
  ApptDate DATETIME,
  duration INT,
  Notes TEXT COLLATE NOCASE,
  SchType INT,
  StartDate DATETIME,
  Addition_ID INT,
  Appt_Type TEXT COLLATE NOCASE,
  Status TEXT COLLATE NOCASE
);
-- Saved queries that the code runs by name ("Name v1,v2,..."): the values stand for the ? parameters in order.
CREATE TABLE SavedQuery (Name TEXT PRIMARY KEY COLLATE NOCASE, SQL TEXT);
INSERT INTO SavedQuery VALUES ('CreateEmpTimeOff', 'INSERT INTO EmpSchedule (Emp_ID, ApptDate, duration, Notes, SchType) VALUES (?, ?, ?, ?, ?)');
INSERT INTO SavedQuery VALUES ('OverrideEmpTimeOff', 'INSERT INTO EmpSchedule (Emp_ID, ApptDate, SchType) VALUES (?, ?, 1)');
INSERT INTO SavedQuery VALUES ('DeleteAppt', 'DELETE FROM EmpSchedule WHERE uid = ?');
CREATE TABLE EmpServicePriceLevel (
  UID INTEGER PRIMARY KEY AUTOINCREMENT, Emp_ID INT, Service_ID INT, PriceLevel INT, Amount CURRENCY, Duration INT
);
CREATE TABLE EmpTimeClock (
  uid INTEGER PRIMARY KEY AUTOINCREMENT, Emp_ID INT, ClockTime DATETIME, INorOut TEXT COLLATE NOCASE
);
CREATE TABLE EmpWorkSchedule (
  Emp_ID INT,
  DOW INT,
  DayOff BOOLEAN,
  StartMin TEXT COLLATE NOCASE,
  EndMin TEXT COLLATE NOCASE
);
CREATE TABLE ent_calendar (
  class_id INT,
  product_id INT,
  cal_date DATETIME
);
CREATE TABLE EOD (
  CCIn DOUBLE,
  CCSurcharge DOUBLE,
  CashIn DOUBLE,
  CashOut DOUBLE,
  Checkin DOUBLE,
  EODDate DATETIME,
  OnAccountIn CURRENCY,
  OpeningBalance CURRENCY,
  SalaryPayout CURRENCY,
  CouponIn TEXT COLLATE NOCASE,
  GiftIn TEXT COLLATE NOCASE
);
CREATE TABLE Expenses (
  Expense CURRENCY,
  ItemType INT
);
CREATE TABLE Facility (
  Facility_ID INTEGER PRIMARY KEY AUTOINCREMENT,
  Name TEXT COLLATE NOCASE,
  Salon_ID INT,
  Fac_ID INT,
  DispOrder INT
);
CREATE TABLE GetPrePay (
  PrePaySales_ID INT,
  LastDate DATETIME,
  ServiceCount DOUBLE,
  LNameTextBox TEXT COLLATE NOCASE,
  Facility_ID INT,
  UnitPrice CURRENCY,
  Service_ID INT,
  Service_Number TEXT COLLATE NOCASE,
  Description TEXT COLLATE NOCASE,
  WaitHours DOUBLE,
  Balance CURRENCY,
  ExpDate DATETIME
);
CREATE TABLE GiftCardAdj (
  clientid INT
);
CREATE TABLE GiftCert (
  GiftCert_CrPayment INT
);
CREATE TABLE GiftCerts (
  Cert_ID INTEGER PRIMARY KEY AUTOINCREMENT,
  GiftCert_ID INT,
  Emp_ID INT,
  CardNumber TEXT COLLATE NOCASE,
  Notes TEXT COLLATE NOCASE,
  CreateDate DATETIME,
  ExpirationDate DATETIME,
  OrigAmount CURRENCY,
  Client_ID INT,
  ID INT,
  Modifier TEXT COLLATE NOCASE,
  CreateCustomerID INT,
  SoldTxnID INT,
  Code INT,
  CanOtherStoresRedeem TEXT COLLATE NOCASE,
  OldSysID INT,
  CreateDate1 DATETIME,
  CertID TEXT COLLATE NOCASE,
  ExpireDate DATETIME,
  PrePaid INT,
  Qty INT,
  Rate CURRENCY,
  Service_ID INT
);
CREATE TABLE ijempoff (
  Emp_ID INTEGER PRIMARY KEY AUTOINCREMENT
);
CREATE TABLE ImportAppt (
  ApptDate DATETIME,
  ApptStat INT,
  ClientName TEXT COLLATE NOCASE,
  Client_ID INT,
  Email TEXT COLLATE NOCASE,
  EmpName TEXT COLLATE NOCASE,
  Emp_ID INT,
  EventText TEXT COLLATE NOCASE,
  Phone TEXT COLLATE NOCASE,
  Price CURRENCY,
  RDate DATETIME,
  Service_ID INT,
  WebStat TEXT COLLATE NOCASE,
  duration INT,
  notes TEXT COLLATE NOCASE
);
CREATE TABLE inetappt (
  ID INTEGER PRIMARY KEY AUTOINCREMENT,
  deleted BOOLEAN,
  Client_ID INT,
  load BOOLEAN,
  RTS BOOLEAN,
  APPT_EMP TEXT COLLATE NOCASE,
  APPT_FNAME TEXT COLLATE NOCASE,
  APPT_LNAME TEXT COLLATE NOCASE,
  APPT_NAME TEXT COLLATE NOCASE,
  AREA_CODE1 TEXT COLLATE NOCASE,
  AREA_CODE2 TEXT COLLATE NOCASE,
  ApptReqDate DATETIME,
  EMAIL_ADDR TEXT COLLATE NOCASE,
  FullAddress TEXT COLLATE NOCASE,
  HM_PHONE1 TEXT COLLATE NOCASE,
  OTH_PHONE TEXT COLLATE NOCASE,
  Service_Desc TEXT COLLATE NOCASE,
  StatImage BLOB,
  StatMsg TEXT COLLATE NOCASE,
  StatValue INT,
  rtm TEXT COLLATE NOCASE,
  ADDRESS TEXT COLLATE NOCASE,
  APPT_DATE DATETIME,
  APPT_ID INT,
  APPT_TIME TEXT COLLATE NOCASE,
  City TEXT COLLATE NOCASE,
  EMP_ID INT,
  STATE TEXT COLLATE NOCASE,
  Service_ID INT,
  zip TEXT COLLATE NOCASE,
  APPT_NOTE1 TEXT COLLATE NOCASE,
  connected BOOLEAN
);
CREATE TABLE Ingenico (
  IngenicoResponse_VisitID INT
);
CREATE TABLE Inventory (
  Retail_ID INT,
  MFG_ID INT,
  Vendor TEXT COLLATE NOCASE,
  Description TEXT COLLATE NOCASE,
  Department TEXT COLLATE NOCASE,
  Qty_On_Hand DOUBLE,
  Inactive BOOLEAN,
  REMARKS INT
);
CREATE TABLE Invoice (
  CurrentInvNo TEXT COLLATE NOCASE
);
CREATE TABLE Item (
  MFG TEXT COLLATE NOCASE,
  UniqueID INT,
  retail TEXT COLLATE NOCASE,
  RootMFG TEXT COLLATE NOCASE,
  Style TEXT COLLATE NOCASE,
  Price CURRENCY,
  Item INT,
  Manufacturer TEXT COLLATE NOCASE,
  CreateDate DATETIME,
  VendorItemNumber TEXT COLLATE NOCASE,
  qty INT
);
CREATE TABLE lu_Alert (
  TxnDate DATETIME,
  Client_ID INT,
  Type_ID INT,
  Txn_ID INT
);
CREATE TABLE lu_SalesItemType (
  SIType_Code TEXT COLLATE NOCASE
);
CREATE TABLE lu_ServiceComponent (
  ServiceComponent_ID INTEGER PRIMARY KEY AUTOINCREMENT
);
CREATE TABLE MerchantWare (
  MerchantResponse_VisitID INT
);
CREATE TABLE MFG_Table (
  MFG_ID INT,
  MFG_Name TEXT COLLATE NOCASE
);
CREATE TABLE OnAccount (
  client_id INT,
  TxnID INT,
  InvBalance CURRENCY,
  TxStr TEXT COLLATE NOCASE,
  Voided BOOLEAN
);
CREATE TABLE PackagePart (
  PackagePart_ID INTEGER PRIMARY KEY AUTOINCREMENT, Service_ID INT, Description TEXT COLLATE NOCASE, Sequence INT, Duration INT, isbreak BOOLEAN, Tag INT
);
CREATE TABLE PayMeta (
  WebStat TEXT COLLATE NOCASE,
  DayStamp TEXT COLLATE NOCASE
);
CREATE TABLE PayPro (
  PayProResponse_VisitID INT
);
CREATE TABLE PIPayments (
  Id INTEGER PRIMARY KEY AUTOINCREMENT
);
CREATE TABLE PO (
  PO_ID INTEGER PRIMARY KEY AUTOINCREMENT,
  Vendor_ID INT,
  Vendor TEXT COLLATE NOCASE,
  PONumber TEXT COLLATE NOCASE,
  PODate DATETIME,
  DueDate DATETIME,
  Address TEXT COLLATE NOCASE,
  Amount CURRENCY,
  Shipping CURRENCY,
  PO_Close BOOLEAN DEFAULT 0,
  CloseDate DATETIME,
  IsActive BOOLEAN DEFAULT -1,
  org_id INT
);
CREATE TABLE PointTxn (
  PointTxnID INTEGER PRIMARY KEY AUTOINCREMENT
);
CREATE TABLE PointTxnLine (
  PointTxnID INTEGER PRIMARY KEY AUTOINCREMENT
);
CREATE TABLE POItem (
  POItem_ID INTEGER PRIMARY KEY AUTOINCREMENT,
  PO_ID INT,
  IsActive BOOLEAN DEFAULT -1,
  Description TEXT COLLATE NOCASE,
  ExtendedPrice CURRENCY,
  IsRowDeleted BOOLEAN,
  Part_Number TEXT COLLATE NOCASE,
  Price CURRENCY,
  QtyOrdered DOUBLE,
  QtyReceived DOUBLE,
  Retail_ID INT
);
CREATE TABLE PrePayredeem (
  PrePayRedeem_WID INTEGER PRIMARY KEY AUTOINCREMENT,
  Redeem_ID INT,
  Wk_ID INT,
  Emp_ID INT,
  Daily_Code INT,
  ServiceQty INT,
  Emp_Code TEXT COLLATE NOCASE,
  Daily_TranDate DATETIME,
  UserID INT,
  LastUpdate INT
);
CREATE TABLE PrePays (
  PrePaysID INTEGER PRIMARY KEY AUTOINCREMENT,
  ServiceID INT,
  Count INT,
  Amount CURRENCY,
  Description TEXT COLLATE NOCASE,
  Commision BOOLEAN,
  IsTimedService BOOLEAN,
  WaitPeriod INT,
  ExpirationMonths INT,
  Taxable BOOLEAN,
  TaxRate NUMERIC,
  id INT
);
CREATE TABLE PrePaySales (
  PrePaySales_ID INTEGER PRIMARY KEY AUTOINCREMENT,
  TxnID INT,
  CustomerID INT,
  PrePaySalesID INT,
  LastDate DATETIME,
  Expire TEXT COLLATE NOCASE,
  Balance CURRENCY,
  Comments TEXT COLLATE NOCASE,
  PrePaysID INT,
  PrePayNumber TEXT COLLATE NOCASE,
  sbPrePaysID INT,
  Sextype TEXT COLLATE NOCASE,
  Client_ID INT,
  Service_ID INT,
  Description TEXT COLLATE NOCASE,
  Taxable BOOLEAN,
  PrePay_Number TEXT COLLATE NOCASE,
  TxnLineID INT,
  TxnDate DATETIME,
  Tax CURRENCY,
  ExpDate DATETIME,
  Price CURRENCY,
  Renewal TEXT COLLATE NOCASE,
  ServiceQty INT,
  UnitPrice CURRENCY,
  WaitHours DOUBLE,
  ServiceCount INT,
  Service_Number TEXT COLLATE NOCASE,
  Exchange_Rate DOUBLE
);
CREATE TABLE PrePayTransactions (
  PrePayRedeem_WID INT,
  Wk_ID INT,
  Emp_ID INT,
  Daily_Code INT,
  ServiceQty INT,
  Emp_Code TEXT COLLATE NOCASE,
  Daily_TranDate DATETIME,
  UserID INT,
  LastUpdate INT,
  Redeem_ID INT,
  Facility TEXT COLLATE NOCASE,
  UsageMinutes INT
);
CREATE TABLE PrePayxn (
  client_id INT
);
CREATE TABLE PrinterPrefs (
  ConnectionID INTEGER PRIMARY KEY AUTOINCREMENT,
  ComputerName TEXT COLLATE NOCASE,
  HasDrawer BOOLEAN,
  HasPrinter BOOLEAN,
  Sequence TEXT COLLATE NOCASE,
  AutoPrint BOOLEAN,
  ShowNextAppt BOOLEAN,
  NextApptHeader TEXT COLLATE NOCASE,
  NextApptFooter TEXT COLLATE NOCASE,
  ReceiptHeader TEXT COLLATE NOCASE,
  ReceiptFooter TEXT COLLATE NOCASE,
  ReceiptFooterMessage TEXT COLLATE NOCASE,
  HasSerialCash BOOLEAN,
  ComPort TEXT COLLATE NOCASE,
  PrintLogo BOOLEAN,
  LogoWidth TEXT COLLATE NOCASE,
  LogoAlign INT,
  LogoHeight DOUBLE,
  CopyCount INT,
  ForcePage BOOLEAN,
  IsPos58 BOOLEAN,
  ReceiptWidth BOOLEAN,
  CreditReceiptFooter BLOB,
  ShowCompanyName BOOLEAN,
  LogoFile TEXT COLLATE NOCASE,
  PrinterName TEXT COLLATE NOCASE
);
CREATE TABLE Retail (
  Retail_ID INTEGER PRIMARY KEY AUTOINCREMENT,
  Item_Num TEXT COLLATE NOCASE,
  Description TEXT COLLATE NOCASE,
  Size CURRENCY,
  Cost CURRENCY,
  Price CURRENCY,
  Backbar_Amount DOUBLE,
  Retail_Amt_Per_Unit DOUBLE,
  Retail_Units_Per_Backbar INT,
  Retail_Vendor_Num TEXT COLLATE NOCASE,
  Retail_Manf_Code TEXT COLLATE NOCASE,
  Retail_Notes TEXT COLLATE NOCASE,
  QtyonHand INT,
  Backbar BOOLEAN,
  ManageStock BOOLEAN,
  WholesaleCost CURRENCY,
  Departments TEXT COLLATE NOCASE,
  Vendor_ID INT,
  Id INT,
  Abr TEXT COLLATE NOCASE,
  Retail TEXT COLLATE NOCASE,
  RetailID INT,
  CreateDate DATETIME,
  CreateEmpID TEXT COLLATE NOCASE,
  Vendor TEXT COLLATE NOCASE,
  Item TEXT COLLATE NOCASE,
  Expr1 TEXT COLLATE NOCASE,
  Expr2 TEXT COLLATE NOCASE,
  Expr3 TEXT COLLATE NOCASE,
  MFG TEXT COLLATE NOCASE,
  Part_Number TEXT COLLATE NOCASE,
  Employees_ID TEXT COLLATE NOCASE,
  Stock TEXT COLLATE NOCASE,
  CurrentStock TEXT COLLATE NOCASE,
  Price2 DOUBLE,
  mCost DOUBLE,
  QtySold INT,
  Max DOUBLE,
  Min DOUBLE,
  ReOrder INT,
  Notes TEXT COLLATE NOCASE,
  Taxable BOOLEAN,
  Inactive BOOLEAN,
  Markup DOUBLE,
  RetailCategory_UID INT,
  ToPrint INT,
  Visible BOOLEAN,
  donotsell BOOLEAN
);
CREATE TABLE Retail1 (
  RetailID INTEGER PRIMARY KEY AUTOINCREMENT,
  CreateDate TEXT COLLATE NOCASE,
  CreateEmpID TEXT COLLATE NOCASE,
  Vendor CURRENCY,
  Item INT
);
CREATE TABLE RetailCategory (
  RetailCategory_UID INTEGER PRIMARY KEY AUTOINCREMENT,
  RetailCategory TEXT COLLATE NOCASE
);
CREATE VIEW sale_GiftCertificate AS SELECT g.Cert_ID AS GiftCert_ID, CAST(g.Cert_ID AS TEXT) AS CertID,
  CAST(g.Cert_ID AS TEXT) AS TransNum, 0 AS Status, g.CardNumber AS Certificate_Number, g.CardNumber, g.Client_ID, c.Fname,
  c.Lname, IFNULL(g.Notes, '') AS Notes, g.CreateDate, g.ExpirationDate AS ExpireDate, g.ExpirationDate, g.OrigAmount, g.OrigAmount AS Amount,
  (SELECT IFNULL(SUM(t.Purchase - t.Redeemed), 0) FROM Transactions t WHERE t.IDAddress = g.Cert_ID) AS TotalAmount,
  IFNULL(g.Service_ID, 0) AS SaleItemComp_ID, g.Service_ID FROM GiftCerts g LEFT JOIN Client c ON g.Client_ID = c.Client_ID;
CREATE VIEW UnifiedTransV201 AS SELECT t.IDX AS TransID, t.IDAddress AS TransNum, t.TxnDate, t.Purchase, t.Redeemed,
  t.Purchase - t.Redeemed AS Amount, IFNULL(c.Fname, '') AS Fname, IFNULL(c.Lname, '') AS Lname
  FROM (Transactions t LEFT JOIN GiftCerts g ON t.IDAddress = g.Cert_ID) LEFT JOIN Client c ON g.Client_ID = c.Client_ID;
CREATE TABLE sale_Transaction (
  Amount CURRENCY,
  SIType_ID INT,
  AddDate DATETIME,
  TotalAmount CURRENCY,
  txntype_id INT
);
CREATE TABLE SalonService (
  Service_ID INTEGER PRIMARY KEY AUTOINCREMENT,
  Service_Number TEXT COLLATE NOCASE,
  Description TEXT COLLATE NOCASE,
  Duration INT,
  Cost INT,
  Provider TEXT COLLATE NOCASE,
  Commission TEXT COLLATE NOCASE,
  Comments TEXT COLLATE NOCASE,
  IsPackagePart BOOLEAN,
  IsTaxable BOOLEAN,
  PriceLevel INT,
  active BOOLEAN
);
CREATE TABLE SavedImports (
  ApptStat INT,
  LastExcelDate TEXT COLLATE NOCASE
);
CREATE TABLE Screen (
  ID INTEGER PRIMARY KEY AUTOINCREMENT,
  Screen TEXT COLLATE NOCASE,
  Level INT
);
CREATE TABLE Service (
  Service_ID INTEGER PRIMARY KEY AUTOINCREMENT,
  price0 CURRENCY,
  Service_Name TEXT COLLATE NOCASE,
  Service_Nickname TEXT COLLATE NOCASE,
  Service_Number TEXT COLLATE NOCASE,
  Voidtxn BOOLEAN,
  Description TEXT COLLATE NOCASE,
  Cost CURRENCY,
  ServiceID INT,
  Name TEXT COLLATE NOCASE,
  Price CURRENCY,
  Example TEXT COLLATE NOCASE,
  ServiceName TEXT COLLATE NOCASE,
  SDescription TEXT COLLATE NOCASE,
  TaxRate DOUBLE,
  Taxable BOOLEAN,
  PCoption TEXT COLLATE NOCASE,
  Color INT,
  FIxedPriceFlag CURRENCY,
  IsPackage BOOLEAN,
  ReminderWeeks INT,
  Selected TEXT COLLATE NOCASE,
  Surcharge CURRENCY,
  SurchargePct DOUBLE,
  duration INT DEFAULT 0,
  IsTimed BOOLEAN,
  Inactive BOOLEAN,
  Backbar BOOLEAN,
  Commission BOOLEAN,
  WaitHours INT,
  PrepaidQty INT,
  PrepaidRate CURRENCY,
  RequirePrepay BOOLEAN,
  BookSoon BOOLEAN,
  Service TEXT COLLATE NOCASE
);
CREATE TABLE Service_List (
  ID INTEGER PRIMARY KEY AUTOINCREMENT,
  F_Name TEXT COLLATE NOCASE,
  L_Name TEXT COLLATE NOCASE,
  I_ChkPay CURRENCY,
  duration INT,
  I_LvlChrgFlat INT,
  Taxable BOOLEAN,
  IsPackage BOOLEAN,
  Inactive BOOLEAN,
  SurchargePct DOUBLE,
  Surcharge CURRENCY,
  Backbar BOOLEAN,
  N_ID NUMERIC,
  B_CheckoutApptsOnly BOOLEAN,
  UseWeb BOOLEAN,
  MobileApp_Access INT
);
CREATE TABLE Service_Package_Part (
  ID INTEGER PRIMARY KEY AUTOINCREMENT,
  F_Name TEXT COLLATE NOCASE,
  I_LvlChrgPct INT,
  B_Service TEXT COLLATE NOCASE,
  Isbreak BOOLEAN,
  Tag INT,
  L_Name TEXT COLLATE NOCASE,
  duration INT
);
CREATE TABLE Service_PriceLevel (
  ID INTEGER PRIMARY KEY AUTOINCREMENT,
  PriceLevelName INT,
  price DOUBLE,
  PriceLevef INT
);
CREATE TABLE ServiceGroup (
  Group_ID INTEGER PRIMARY KEY AUTOINCREMENT, alias TEXT COLLATE NOCASE, org_id INT
);
CREATE TABLE ServiceGroupItem (
  ID INTEGER PRIMARY KEY AUTOINCREMENT, Group_ID INT, Service_ID INT, duration INT, sequence INT
);
CREATE TABLE ServicePriceLevel (
  UID INTEGER PRIMARY KEY AUTOINCREMENT, Service_ID INT, PricingLevel INT, Amount CURRENCY, Name TEXT COLLATE NOCASE
);
CREATE TABLE Services (
  ServiceID INTEGER PRIMARY KEY AUTOINCREMENT,
  Name TEXT COLLATE NOCASE,
  Price CURRENCY,
  Description TEXT COLLATE NOCASE
);
CREATE TABLE SmsBlastMsgt (
  ID INTEGER PRIMARY KEY AUTOINCREMENT,
  SmsDescription TEXT COLLATE NOCASE,
  SmsMsg TEXT COLLATE NOCASE
);
CREATE TABLE smsReport (
  SmsRptDateTime DATETIME,
  SmsRptGoodSms TEXT COLLATE NOCASE,
  SmsRptbadSms TEXT COLLATE NOCASE,
  SmsRptMsg TEXT COLLATE NOCASE
);
CREATE TABLE SMSText (
  ID INTEGER PRIMARY KEY AUTOINCREMENT
);
CREATE TABLE staff_LaborContract (
  LaborContract_ID INTEGER PRIMARY KEY AUTOINCREMENT
);
CREATE TABLE staff_Staff (
  Staff_ID INTEGER PRIMARY KEY AUTOINCREMENT
);
CREATE TABLE Status (
  statusid INTEGER PRIMARY KEY AUTOINCREMENT,
  Quantity INT,
  OrigQty DOUBLE,
  Item INT,
  retail TEXT COLLATE NOCASE
);
CREATE TABLE system_users (
  user_id INTEGER PRIMARY KEY AUTOINCREMENT,
  brand TEXT COLLATE NOCASE,
  Report_Brand TEXT COLLATE NOCASE
);
CREATE TABLE SysVals (
  SysField INTEGER PRIMARY KEY AUTOINCREMENT,
  Keyword TEXT COLLATE NOCASE DEFAULT '',
  Reg TEXT COLLATE NOCASE DEFAULT '',
  PW TEXT COLLATE NOCASE DEFAULT '',
  Mgr TEXT COLLATE NOCASE DEFAULT '',
  Sup TEXT COLLATE NOCASE DEFAULT '',
  QickStart TEXT COLLATE NOCASE DEFAULT '',
  EnableNwStart INT DEFAULT 0,
  EnableDspcZero TEXT COLLATE NOCASE DEFAULT '',
  EnablNonDspchCmmsions BOOLEAN DEFAULT 0,
  EnableFixMerch TEXT COLLATE NOCASE DEFAULT '',
  EnaEmpCashAdvs TEXT COLLATE NOCASE DEFAULT '',
  EnaEmpHourChg TEXT COLLATE NOCASE DEFAULT '',
  ModRcptAmtDay NUMERIC DEFAULT 0,
  ModRectAmt NUMERIC DEFAULT 0,
  StartDate DATETIME,
  AllDataToBU INT DEFAULT 0,
  Time1 DATETIME,
  Time2 DATETIME,
  Time3 DATETIME,
  Time4 DATETIME,
  Time5 DATETIME,
  Time6 DATETIME,
  Time7 DATETIME,
  Time8 DATETIME,
  Time9 DATETIME,
  TrkTipsWthCCs BOOLEAN DEFAULT 0,
  STrRecDistrDate DATETIME,
  EndDate TEXT COLLATE NOCASE DEFAULT '',
  AllowZero BOOLEAN DEFAULT 0,
  Email TEXT COLLATE NOCASE DEFAULT '',
  CloserPW TEXT COLLATE NOCASE DEFAULT '',
  DefCC TEXT COLLATE NOCASE DEFAULT '',
  UID INT DEFAULT 0,
  EnableNonDspchCmmsions TEXT COLLATE NOCASE DEFAULT '',
  SysOption1 TEXT COLLATE NOCASE DEFAULT '',
  SysOption2 TEXT COLLATE NOCASE DEFAULT '',
  SysOption3 TEXT COLLATE NOCASE DEFAULT '',
  Value INT DEFAULT 0,
  ID_sysvals INT DEFAULT 0,
  date_format TEXT COLLATE NOCASE DEFAULT '',
  field_choices TEXT COLLATE NOCASE DEFAULT '',
  freq_choices TEXT COLLATE NOCASE DEFAULT '',
  gen_next_id1 TEXT COLLATE NOCASE DEFAULT '',
  gen_next_id2 NUMERIC DEFAULT 0,
  gen_next_id3 NUMERIC DEFAULT 0,
  impersonate_password INT DEFAULT 0,
  impersonate_page INT DEFAULT 0,
  sysvals_pages TEXT COLLATE NOCASE DEFAULT '',
  sysvals_questions TEXT COLLATE NOCASE DEFAULT '',
  sysvals_sections INT DEFAULT 0,
  popup_warnings BOOLEAN DEFAULT 0,
  type_choices TEXT COLLATE NOCASE DEFAULT '',
  src_choices TEXT COLLATE NOCASE DEFAULT '',
  state_choices TEXT COLLATE NOCASE DEFAULT '',
  DBVersionNumber INT,
  DOW TEXT COLLATE NOCASE DEFAULT 'xxxxxxx',
  EndTime TEXT COLLATE NOCASE DEFAULT '6:00 PM',
  StartTime TEXT COLLATE NOCASE DEFAULT '9:00 AM',
  UName TEXT COLLATE NOCASE,
  UsePoints BOOLEAN DEFAULT 0,
  SysFlags TEXT COLLATE NOCASE DEFAULT 'FFFFFFFFFFFF',
  SysFlags2 TEXT COLLATE NOCASE DEFAULT 'FFFFFFFFFFFF',
  CompanyName TEXT COLLATE NOCASE DEFAULT '',
  Address TEXT COLLATE NOCASE DEFAULT '',
  AreaCode TEXT COLLATE NOCASE DEFAULT '',
  Phone TEXT COLLATE NOCASE DEFAULT '',
  DefaultCity TEXT COLLATE NOCASE DEFAULT '',
  DefaultState TEXT COLLATE NOCASE DEFAULT '',
  Zip TEXT COLLATE NOCASE DEFAULT '',
  ServiceTax DOUBLE DEFAULT 0,
  RetailTax DOUBLE DEFAULT 0,
  PointsPercent DOUBLE DEFAULT 0,
  PointCalc DOUBLE DEFAULT 0,
  PointMax DOUBLE DEFAULT 0,
  UseApptType BOOLEAN DEFAULT 0,
  XChargeFile TEXT COLLATE NOCASE DEFAULT '',
  CCSurcharge DOUBLE DEFAULT 0,
  CCSurchargePct DOUBLE DEFAULT 0,
  CCSurchargeFlat CURRENCY DEFAULT 0,
  CCIsSurchargePct CURRENCY DEFAULT 0,
  POSRetailDefaultTab INT DEFAULT 0,
  UseIngenico BOOLEAN DEFAULT 0,
  IngenicoIP TEXT COLLATE NOCASE DEFAULT '',
  IngenicoAuthOnly BOOLEAN DEFAULT 0,
  DisableTip BOOLEAN DEFAULT 0,
  UsePayPro BOOLEAN DEFAULT 0,
  UseMerchantWare BOOLEAN DEFAULT 0,
  ServicePriceIncludesTax CURRENCY DEFAULT 0,
  DisplayNewAppointmentStatus BOOLEAN DEFAULT 0,
  PriceChangePassword TEXT COLLATE NOCASE DEFAULT '',
  SendImmediateThanks BOOLEAN DEFAULT 0,
  EmployeeTimeClockPassword BOOLEAN DEFAULT 0,
  PopUpDOB BOOLEAN DEFAULT 0,
  DisableTipValidation BOOLEAN DEFAULT 0,
  AskForPreBook BOOLEAN DEFAULT 0,
  UseDefaultWalkin BOOLEAN DEFAULT 0,
  UsePOSEmployeePass BOOLEAN DEFAULT 0,
  UseEmployeePass BOOLEAN DEFAULT 0,
  LogRepairedByEmployee BOOLEAN DEFAULT 0,
  HoldTicketMode BOOLEAN DEFAULT 0,
  DailyCashDefault CURRENCY DEFAULT 0,
  EnableTextMsg BOOLEAN DEFAULT 0,
  PromptForTextMsg BOOLEAN DEFAULT 0,
  ShowDailyConflict BOOLEAN DEFAULT 0,
  PrintGiftTxn BOOLEAN DEFAULT 0,
  Scanner BOOLEAN DEFAULT 0,
  IncTimeRepo BOOLEAN DEFAULT 0,
  AutoPrePay BOOLEAN DEFAULT 0,
  PreventVolumeDiscount BOOLEAN DEFAULT 0,
  ShowWaitList BOOLEAN DEFAULT 0,
  CancelLogging BOOLEAN DEFAULT 0,
  PayCommDiscount BOOLEAN DEFAULT 0,
  PayRetCommDiscount BOOLEAN DEFAULT 0,
  AutoServNumber BOOLEAN DEFAULT 0,
  UseTicketNumber BOOLEAN DEFAULT 0,
  UseEmailThanks BOOLEAN DEFAULT 0,
  TrackReferral BOOLEAN DEFAULT 0,
  CashMgt BOOLEAN DEFAULT 0,
  CloudApptTimer INT DEFAULT 0,
  EnableCloudAppt BOOLEAN DEFAULT 0,
  EnableAutoPoints BOOLEAN DEFAULT 0,
  body DOUBLE DEFAULT 0,
  AutoLoyalty BOOLEAN DEFAULT 0,
  EanbleCloudAppt BOOLEAN DEFAULT 0,
  EmailEnabled BOOLEAN DEFAULT 0,
  TipMgt BOOLEAN DEFAULT 0,
  UseMW BOOLEAN DEFAULT 0,
  UseServiceReminder BOOLEAN DEFAULT 0
);
CREATE TABLE tbl_Salon_Employee_Specifics (
  iEmployeeCode INTEGER PRIMARY KEY, sEmpName TEXT COLLATE NOCASE, sLoginCode TEXT COLLATE NOCASE, iSalonCode INT
);
CREATE TABLE tblClient (
  Client_ID INTEGER PRIMARY KEY AUTOINCREMENT,
  IsInActive BOOLEAN,
  Loyalty INT
);
CREATE TABLE tblClientAAASMS (
  Client_ID INTEGER PRIMARY KEY AUTOINCREMENT,
  SMS TEXT COLLATE NOCASE,
  DoNotSend TEXT COLLATE NOCASE
);
CREATE TABLE tblclientEmail (
  client_ID INTEGER PRIMARY KEY AUTOINCREMENT,
  CompanyID INT,
  EmpID TEXT COLLATE NOCASE,
  EmailAddress TEXT COLLATE NOCASE,
  CateID INT
);
CREATE TABLE tblClientLoyalty (
  ID INTEGER PRIMARY KEY AUTOINCREMENT
);
CREATE TABLE tblEmail (
  confirm TEXT COLLATE NOCASE,
  senddate DATETIME,
  appt_date DATETIME,
  uid INTEGER PRIMARY KEY AUTOINCREMENT,
  Client_ID INT,
  last TEXT COLLATE NOCASE,
  first TEXT COLLATE NOCASE,
  emailtype TEXT COLLATE NOCASE,
  appt_time TEXT COLLATE NOCASE,
  email TEXT COLLATE NOCASE,
  Appt_ID INT
);
CREATE TABLE tblEmailRules (
  ID INTEGER PRIMARY KEY AUTOINCREMENT,
  SenReminder BOOLEAN DEFAULT 0,
  cuid INT,
  ruid INT,
  buid INT,
  auid INT,
  wuid INT,
  tuid INT,
  luid INT
);
CREATE TABLE tblEmailText (
  uid INT,
  message TEXT COLLATE NOCASE,
  HtmlFile TEXT COLLATE NOCASE,
  SubLine TEXT COLLATE NOCASE
);
CREATE TABLE tblSMS (
  uid INT,
  sms TEXT COLLATE NOCASE
);
CREATE TABLE Tel (
  Entity_Id INT,
  Entered_Date DATETIME,
  enteredTime DATETIME,
  Tel_No TEXT COLLATE NOCASE
);
CREATE TABLE temp1 (
  Tickets TEXT COLLATE NOCASE,
  Total INT,
  Discount_Promo CURRENCY,
  Subtotal CURRENCY,
  Tax_Amount CURRENCY,
  CashRegisterName TEXT COLLATE NOCASE,
  CategoryName TEXT COLLATE NOCASE,
  Total_Revenue CURRENCY
);
CREATE TABLE template (
  ID INTEGER PRIMARY KEY AUTOINCREMENT,
  confirm TEXT COLLATE NOCASE,
  reminder TEXT COLLATE NOCASE,
  bday TEXT COLLATE NOCASE,
  bdayafter TEXT COLLATE NOCASE,
  welcome_msg TEXT COLLATE NOCASE,
  thankyou TEXT COLLATE NOCASE,
  longtime TEXT COLLATE NOCASE
);
CREATE TABLE TicketForm (
  TicketNbr TEXT COLLATE NOCASE
);
CREATE TABLE tickets (
  TxnID INTEGER PRIMARY KEY AUTOINCREMENT,
  xfr_txnid INT,
  Txndate DATETIME,
  Client_ID INT,
  Department TEXT COLLATE NOCASE,
  Amount CURRENCY,
  Points DOUBLE,
  TicketNumber INT,
  WebStat TEXT COLLATE NOCASE
);
CREATE TABLE TicketsLine (
  ID INTEGER PRIMARY KEY AUTOINCREMENT,
  TxnID INT,
  EmpID TEXT COLLATE NOCASE,
  EmpCode TEXT COLLATE NOCASE,
  Item TEXT COLLATE NOCASE,
  ItemType INT,
  Item_ID INT,
  ItemNumber INT,
  Description TEXT COLLATE NOCASE,
  Qty INT,
  Rate CURRENCY,
  Amount CURRENCY,
  Tax CURRENCY,
  TaxRate DOUBLE,
  TotalTax CURRENCY,
  Taxable BOOLEAN,
  ApplyDiscount INT,
  DiscountRate DOUBLE,
  AverageCost CURRENCY,
  CertID TEXT COLLATE NOCASE,
  TranID INT,
  Client_ID INT
);
CREATE VIEW Tkn AS SELECT t.TxnID, t.TxnID AS TicketNbr, t.TxnID AS TxnID2, t.Txndate AS TxnDate,
  strftime('%Y-%m-%d 00:00:00', t.Txndate) AS Apptdate, 'Hold' AS TxnType, t.Client_ID, c.FullName AS ClientName,
  t.Department, t.Amount, t.Points, t.TicketNumber, t.WebStat
  FROM tickets t LEFT JOIN Client c ON t.Client_ID = c.Client_ID;
CREATE TABLE TknLine (
  Amount CURRENCY,
  ApplyDiscount INT,
  AverageCost CURRENCY,
  CertID TEXT COLLATE NOCASE,
  Client_ID INT,
  Description TEXT COLLATE NOCASE,
  DiscountRate DOUBLE,
  EmpCode TEXT COLLATE NOCASE,
  EmpID TEXT COLLATE NOCASE,
  Item TEXT COLLATE NOCASE,
  ItemNumber INT,
  ItemType INT,
  Item_ID INT,
  Qty INT,
  Rate CURRENCY,
  Tax CURRENCY,
  TaxRate DOUBLE,
  Taxable BOOLEAN,
  TotalTax CURRENCY,
  TranID INT,
  TxnID INT
);
CREATE TABLE tokens (
  client TEXT COLLATE NOCASE,
  dept TEXT COLLATE NOCASE,
  deptt TEXT COLLATE NOCASE,
  caddr TEXT COLLATE NOCASE,
  cadd1 TEXT COLLATE NOCASE,
  Amount CURRENCY,
  Client_ID INT,
  Department TEXT COLLATE NOCASE,
  PaymentType BOOLEAN,
  Points DOUBLE,
  TicketNumber INT,
  TxnDate DATETIME,
  TxnID INT,
  TxnID2 INT,
  WebStat TEXT COLLATE NOCASE
);
CREATE TABLE TransactionQuery (
  id INTEGER PRIMARY KEY AUTOINCREMENT,
  certid TEXT COLLATE NOCASE,
  datetime DATETIME,
  Purchase DOUBLE,
  SaleDate DATETIME,
  Balance CURRENCY,
  Redeemed CURRENCY,
  IDX INT,
  IDAddress INT,
  IDMember INT,
  TxnDate DATETIME,
  Description TEXT COLLATE NOCASE,
  PrePaidQty INT
);
CREATE TABLE Transactions (
  IDX INTEGER PRIMARY KEY AUTOINCREMENT,
  TranID INT,
  TransDetail_ID INT,
  Client_ID INT,
  TransDate DATETIME,
  Amount DOUBLE,
  Notes TEXT COLLATE NOCASE,
  Cert_ID INT,
  id INT,
  Account DOUBLE,
  line2 TEXT COLLATE NOCASE,
  SaleDate DATETIME,
  Purchase CURRENCY DEFAULT 0,
  Redeemed CURRENCY DEFAULT 0,
  PrePaidQty INT DEFAULT 0,
  certid TEXT COLLATE NOCASE,
  balance CURRENCY,
  IDAddress INT,
  TxnDate DATETIME,
  IDMember INT,
  Description TEXT COLLATE NOCASE,
  ClientID INT,
  CertTranID INT,
  Remarks INT,
  Branch_ID INT,
  ClientCode TEXT COLLATE NOCASE,
  AmountTendered CURRENCY,
  EmpCode TEXT COLLATE NOCASE,
  Fname TEXT COLLATE NOCASE,
  Lname TEXT COLLATE NOCASE,
  PaymentType BOOLEAN,
  TxnID INT,
  Status INT DEFAULT 0
);
CREATE TABLE TreatmentForm (
  TicketNbr TEXT COLLATE NOCASE
);
CREATE TABLE Txn (
  TxnID INTEGER PRIMARY KEY AUTOINCREMENT,
  Client_ID INT,
  Txndate DATETIME,
  Description TEXT COLLATE NOCASE,
  Amount CURRENCY,
  AmountTendered CURRENCY,
  ChangeAmount CURRENCY,
  TxnType INT,
  ReferenceID TEXT COLLATE NOCASE,
  CashApplied CURRENCY,
  CheckApplied CURRENCY,
  CCApplied CURRENCY,
  VoucherApplied CURRENCY,
  ChargeApplied CURRENCY,
  OtherApplied CURRENCY,
  Cashier TEXT COLLATE NOCASE,
  CashDrawer TEXT COLLATE NOCASE,
  PrePayment CURRENCY,
  OnAccount CURRENCY,
  OpenTime INT,
  OpenEmployee DATETIME,
  CloseTime TEXT COLLATE NOCASE,
  Total CURRENCY,
  TipTotal INT,
  Customer TEXT COLLATE NOCASE,
  TxnNum INT,
  TenderType TEXT COLLATE NOCASE,
  Change INT,
  UpdateTime TEXT COLLATE NOCASE,
  Category CURRENCY,
  GiftCert CURRENCY,
  Coupon CURRENCY,
  Discount CURRENCY,
  Disc4 CURRENCY,
  Surcharge CURRENCY,
  PrepayUsed CURRENCY,
  CustID INT,
  Txn_PayClientID INT,
  Branch_ID INT,
  CertID TEXT COLLATE NOCASE,
  PrePaidAmt INT,
  PCopy TEXT COLLATE NOCASE,
  Tendered CURRENCY,
  Cash CURRENCY,
  [Check] CURRENCY,
  CC CURRENCY,
  Account DOUBLE,
  AppliedToTip CURRENCY,
  AuthCode TEXT COLLATE NOCASE,
  Cardnumber TEXT COLLATE NOCASE,
  Comments TEXT COLLATE NOCASE,
  Department TEXT COLLATE NOCASE,
  Gift TEXT COLLATE NOCASE,
  PTerminal TEXT COLLATE NOCASE,
  Password TEXT COLLATE NOCASE,
  Points DOUBLE,
  PointsUsed DOUBLE,
  PrePaid INT,
  TicketNumber TEXT COLLATE NOCASE,
  Tip BOOLEAN,
  CCSurcharge DOUBLE,
  EntryEmployee TEXT COLLATE NOCASE,
  EntryEmployeeName TEXT COLLATE NOCASE,
  SortDate DATETIME,
  Tips DOUBLE,
  WebStat TEXT COLLATE NOCASE,
  Acct TEXT COLLATE NOCASE,
  TxnTime DATETIME
);
CREATE TABLE Txn3 (
  Retail_ID INT
);
CREATE TABLE TxnLine (
  TxnLineID INTEGER PRIMARY KEY AUTOINCREMENT,
  Amount CURRENCY,
  Client_ID INT,
  ItemType INT,
  TxnID INT,
  Description TEXT COLLATE NOCASE,
  Qty INT,
  ClientCode TEXT COLLATE NOCASE,
  NoTrack INT,
  TotalAmount CURRENCY,
  Rate CURRENCY,
  ApptNum INT,
  ServiceNum TEXT COLLATE NOCASE,
  Type INT,
  TipValue TEXT COLLATE NOCASE,
  ProductNum INT,
  SalePrice CURRENCY,
  Total CURRENCY,
  Sequence CURRENCY,
  TxnNum INT,
  TxnLineNum INT,
  PackageID TEXT COLLATE NOCASE,
  EmpID TEXT COLLATE NOCASE,
  AdjID INT,
  ItemID CURRENCY,
  Disc1 CURRENCY,
  Discount2 CURRENCY,
  Discount4 CURRENCY,
  Discount CURRENCY,
  OrigPrice CURRENCY,
  Item TEXT COLLATE NOCASE,
  Tax CURRENCY,
  Taxable BOOLEAN,
  TaxRate DOUBLE,
  Item_ID INT,
  EmployeeId INT,
  EmpName TEXT COLLATE NOCASE,
  EmpCode TEXT COLLATE NOCASE,
  ClientName TEXT COLLATE NOCASE,
  ItemNumber TEXT COLLATE NOCASE,
  AddInfo TEXT COLLATE NOCASE,
  DiscountRate DOUBLE,
  ApplyDiscount CURRENCY,
  CertID TEXT COLLATE NOCASE,
  TranID INT,
  ServiceLevel INT,
  IsNoTrack BOOLEAN,
  TotalSold CURRENCY,
  isNullProduct BOOLEAN
);
CREATE TABLE tx_Transaction (
  TxnID INTEGER PRIMARY KEY AUTOINCREMENT,
  mTxnID INT,
  Descrip TEXT COLLATE NOCASE,
  Amount CURRENCY
);
CREATE TABLE Updates (
  ID INTEGER PRIMARY KEY AUTOINCREMENT,
  Appt INT DEFAULT 0,
  Client INT DEFAULT 0,
  Service INT DEFAULT 0,
  Retail INT DEFAULT 0,
  Employee INT DEFAULT 0,
  EmployeeSchedule INT DEFAULT 0
);
CREATE TABLE Vendor (
  Vendor_ID INTEGER PRIMARY KEY AUTOINCREMENT,
  Name TEXT COLLATE NOCASE,
  Address TEXT COLLATE NOCASE,
  Phone TEXT COLLATE NOCASE,
  CellPhone TEXT COLLATE NOCASE,
  Email TEXT COLLATE NOCASE,
  Notes TEXT COLLATE NOCASE,
  Website TEXT COLLATE NOCASE,
  OnRolodex BOOLEAN,
  VendorListOnly BOOLEAN,
  Inactive BOOLEAN DEFAULT 0,
  Master BOOLEAN
);
CREATE TABLE Visit (
  VisitID INTEGER PRIMARY KEY AUTOINCREMENT,
  ClientVisit_ClientID INT,
  ClientVisit_Date DATETIME,
  Visit_Selector TEXT COLLATE NOCASE
);
CREATE TABLE Visits (
  Visits TEXT COLLATE NOCASE
);
CREATE TABLE VisitStatus (
  VisitStatus_VisitID INT
);

CREATE TABLE [Order] (
  Order_ID INTEGER PRIMARY KEY AUTOINCREMENT,
  Order_ClientID INT,
  Order_Date DATETIME
);
CREATE TABLE ClientReferrals (
  ID INTEGER PRIMARY KEY AUTOINCREMENT,
  Client_ID INT,
  ReferredClients_ID INT,
  EntryDate DATETIME
);
INSERT INTO SysVals (DBVersionNumber) VALUES (197);
INSERT INTO Updates (ID) VALUES (1);
INSERT INTO EmailRules (AutoDownload, CheckForProd, DownloadFolder, EmailConfigured, LastEmailCheck, LastUpdateCheck, SkipUpdateCheck, TimerInterval)
  VALUES (0, 0, '', 0, '2000-01-01 00:00:00', '2000-01-01 00:00:00', 0, 5);
INSERT INTO template (ID) VALUES (1);
INSERT INTO PrinterPrefs (HasPrinter, AutoPrint, ComPort, CopyCount, ForcePage, HasDrawer, HasSerialCash, Sequence, IsPos58, ReceiptWidth, PrintLogo, LogoFile,
  LogoAlign, LogoHeight, ReceiptHeader, ReceiptFooter, ReceiptFooterMessage, NextApptHeader, NextApptFooter, ShowNextAppt, ShowCompanyName, PrinterName)
  VALUES (0, 0, '', 1, 0, 0, 0, '', 0, 0, 0, '', 0, 1, '', '', '', '', '', 0, 0, '');

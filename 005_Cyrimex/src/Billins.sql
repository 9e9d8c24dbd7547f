-- Billins.mdb: the invoice database at version 4.4 (Jet SQL, one statement per ';').
-- The build writes Billins.mdb from this text (stubs/OleDb); a new invoice database is a copy of it.
-- Types follow the upgrade in Module1.IsCurrentDatabaseValid. CustomerList ships one group, the one
-- an auto-respond can add its senders to (Customer.ListId).
CREATE TABLE DataBaseVersion (VersionID AUTOINCREMENT, VersionValue VARCHAR(50), CONSTRAINT PK_DataBaseVersion PRIMARY KEY (VersionID));
CREATE TABLE Prices (GUA5 LONG, GLA5 LONG, GUA4 LONG, GLA4 LONG, CU LONG, CL LONG, FU LONG, FL LONG,
  TDet VARCHAR(50), TQty VARCHAR(50), TUni VARCHAR(50), TPri VARCHAR(50), TOff VARCHAR(50), TTax VARCHAR(50), TSum VARCHAR(50), TSOff VARCHAR(50), TSTax VARCHAR(50),
  FLU LONG, FLL LONG, SLU LONG, SLL LONG, CLU LONG, CLL LONG,
  Address VARCHAR(255), Comments LONGTEXT, Header VARCHAR(50), CuSignature VARCHAR(50), SeSignature VARCHAR(50), TaxPercent LONG,
  SName VARCHAR(50), ANo VARCHAR(50), RegNo VARCHAR(50), PCode VARCHAR(50), Tel VARCHAR(50), State VARCHAR(50), City VARCHAR(50),
  Measure VARCHAR(20), FType VARCHAR(5), Papersize VARCHAR(5),
  PreFactorHeader VARCHAR(50), AutoBackUp BIT, AutoBackUpAddress VARCHAR(255), StartNo LONG, RegNo2 VARCHAR(10),
  ColorNo BIT, SeparateLine BIT, CodeActive BIT, DivertMSGNo VARCHAR(13));
CREATE TABLE Stuff (ID AUTOINCREMENT, [Name] VARCHAR(255), Price DOUBLE, Unit VARCHAR(50), BuyPrice DOUBLE, StuffCode VARCHAR(16), CONSTRAINT PK_Stuff PRIMARY KEY (ID));
CREATE TABLE Customer (CustomerID AUTOINCREMENT, CuName VARCHAR(255), CuTel VARCHAR(50), CuAddress VARCHAR(255), CuANo VARCHAR(15), CuRegNo VARCHAR(15),
  CuPCode VARCHAR(50), CuState VARCHAR(50), CuCity VARCHAR(50), CellPhone VARCHAR(20), BNo LONG, SubscribeNo LONG, ListId LONG,
  RegNo VARCHAR(10), Comment LONGTEXT, CONSTRAINT PK_Customer PRIMARY KEY (CustomerID));
CREATE TABLE Bills (BNo AUTOINCREMENT, BTitle VARCHAR(50), BDate VARCHAR(10), BTime VARCHAR(10), CuName VARCHAR(255), CuTel VARCHAR(50),
  CuAddress VARCHAR(255), CuANo VARCHAR(15), CuRegNo VARCHAR(15), CuPcode VARCHAR(50), CuState VARCHAR(50), CuCity VARCHAR(50),
  BSumAll DOUBLE, BOff DOUBLE, BPrePay DOUBLE, TaxVal DOUBLE, Tax BYTE, Comments LONGTEXT, Cash BYTE, CellPhone VARCHAR(20),
  SubscribeNo LONG, BMod DOUBLE, FactorType BYTE, FactorNo LONG, RegNo VARCHAR(10), CONSTRAINT PK_Bills PRIMARY KEY (BNo));
CREATE TABLE BillRows (RecNo AUTOINCREMENT, BNo LONG, Det LONGTEXT, Unit VARCHAR(50), Qua DOUBLE, Pri DOUBLE, Tax DOUBLE, Offf DOUBLE,
  Priority LONG, StuffCode VARCHAR(16), CONSTRAINT PK_BillRows PRIMARY KEY (RecNo));
CREATE TABLE Messages (Id AUTOINCREMENT, ToNum VARCHAR(13), Body LONGTEXT, SendDate VARCHAR(10), SendTime VARCHAR(5), SentDate VARCHAR(10),
  SentTime VARCHAR(5), Status BYTE, MessageId LONG, CONSTRAINT MessageIDA_PK PRIMARY KEY (Id));
CREATE TABLE AutoMessages (Id AUTOINCREMENT, Body LONGTEXT, DelayInMinutes BYTE, EventType BYTE, OnlyNewCustomers BIT, CONSTRAINT MessageIDA_PK PRIMARY KEY (Id));
CREATE TABLE AutoResponds (Id AUTOINCREMENT, Response LONGTEXT, [Parameter] VARCHAR(50), ListId LONG, CONSTRAINT MessageIDA_PK PRIMARY KEY (Id));
CREATE TABLE Unsubscribe (Id AUTOINCREMENT, CellPhone VARCHAR(13), CONSTRAINT MessageIDA_PK PRIMARY KEY (Id));
CREATE TABLE CustomerList (Id AUTOINCREMENT, Title VARCHAR(50) NOT NULL, CONSTRAINT PK_CustomerList PRIMARY KEY (Id));
INSERT INTO DataBaseVersion (VersionValue) VALUES ('4.4');
INSERT INTO CustomerList (Title) VALUES ('مشترکین');
INSERT INTO Prices (GUA5, GLA5, GUA4, GLA4, CU, CL, FU, FL, TDet, TQty, TUni, TPri, TOff, TTax, TSum, TSOff, TSTax,
  FLU, FLL, SLU, SLL, CLU, CLL, Address, Comments, Header, CuSignature, SeSignature, TaxPercent, SName, ANo, RegNo, PCode, Tel, State, City,
  Measure, FType, Papersize, PreFactorHeader, AutoBackUp, AutoBackUpAddress, StartNo, RegNo2, ColorNo, SeparateLine, CodeActive, DivertMSGNo)
  VALUES (0, 0, 0, 0, 0, 0, 0, 0, 'شرح کالا', 'تعداد', 'واحد', 'فی', 'تخفیف', 'مالیات', 'جمع', 'جمع تخفیف', 'جمع مالیات',
  0, 0, 0, 0, 0, 0, '', '', 'فاکتور فروش', '', '', 0, '', '', '', '', '', '', '', 'ریال', 'GF', 'A4', 'پیش فاکتور', False, '', 1, '', False, True, False, '');

-- smsSetting.mdb: the SMS settings database (Jet SQL, one statement per ';'), read through
-- TMAccessSms and the C# DAL (which opens it as SmsSetting.mdb: the same file, as on Windows).
-- The build writes smsSetting.mdb from this text (stubs/OleDb). No rows.
CREATE TABLE AutoMessage (AutoMessageID AUTOINCREMENT, DelayInMinutes LONG NOT NULL, EventType BYTE NOT NULL, TemplateID LONG NOT NULL, OnlyNewCustomers BIT, CONSTRAINT PK_AutoMessage PRIMARY KEY (AutoMessageID));
CREATE TABLE Message (MessageID AUTOINCREMENT, AcceptStatus BYTE, IsSent BIT, MessageBody LONGTEXT, MessageFrom VARCHAR(50), MessagePart BYTE,
  MessageServerID LONG, MessageTo VARCHAR(50), MessageType BYTE, SendDate VARCHAR(20), SendDayOfWeek BYTE, SendTime VARCHAR(20),
  SentDate VARCHAR(20), SentDayOfWeek BYTE, SentTime VARCHAR(20), CONSTRAINT PK_Message PRIMARY KEY (MessageID));
CREATE TABLE Unsubscribe (UnsubscribeID AUTOINCREMENT, CellPhone VARCHAR(20), CONSTRAINT PK_Unsubscribe PRIMARY KEY (UnsubscribeID));
CREATE TABLE AccountInfo (AccountInfoID AUTOINCREMENT, CONSTRAINT PK_AccountInfo PRIMARY KEY (AccountInfoID));
CREATE TABLE Setting (SettingID AUTOINCREMENT, CONSTRAINT PK_Setting PRIMARY KEY (SettingID));
CREATE TABLE SystemMessage (SystemMessageID AUTOINCREMENT, MessageBody LONGTEXT, MessageServerID LONG, MessageSubject VARCHAR(255), Viewed BIT, CONSTRAINT PK_SystemMessage PRIMARY KEY (SystemMessageID));
CREATE TABLE Template (TemplateID AUTOINCREMENT, AcceptStatus BYTE, MessageBody LONGTEXT, TemplateName VARCHAR(255), IsGlobal BIT, ServerID LONG, CONSTRAINT PK_Template PRIMARY KEY (TemplateID));
CREATE TABLE AutoRespond (AutoRespondID AUTOINCREMENT, SendParameter VARCHAR(50), RespondBody LONGTEXT, AcceptStatus BYTE, AutoRespondServerID LONG, NumberBody VARCHAR(50), NumberServerID LONG, CONSTRAINT PK_AutoRespond PRIMARY KEY (AutoRespondID));
CREATE TABLE Customer (CustomerID AUTOINCREMENT, Address VARCHAR(255), City VARCHAR(255), EconomicNumber VARCHAR(255), FirstName VARCHAR(255), LastName VARCHAR(255), NationalCode VARCHAR(255), PostalCode VARCHAR(255), State VARCHAR(255), CONSTRAINT PK_Customer PRIMARY KEY (CustomerID));
CREATE TABLE ContactInfo (ContactInfoID AUTOINCREMENT, ContactInfoContent VARCHAR(255), ContactInfoType BYTE, CustomerID LONG, CONSTRAINT PK_ContactInfo PRIMARY KEY (ContactInfoID));

-- Guestbook schema, step from version 1 to 2: every table, the view Culture_V and the rows the
-- program needs at start. DBVersion and License are already there (the installer's empty database).
-- The program splits this script at lines beginning with GO and runs it in one transaction.
-- Tables filled by positional inserts in the code keep their column order.

create table VisitInfo (
    Id varchar(50) not null,
    Status tinyint,
    RegDate datetime,
    InDate datetime,
    OutDate datetime,
    GroupId varchar(50),
    Arrangement varchar(100),
    Barcode varchar(50),
    MagnetCode varchar(50),
    CompanyId varchar(50),
    EmployeeId varchar(50),
    Value1 varchar(1000),
    Value2 varchar(1000),
    Value3 varchar(1000),
    Value4 varchar(1000),
    Value5 varchar(1000),
    Value6 varchar(1000),
    Value7 varchar(1000),
    Value8 varchar(1000),
    Value9 varchar(1000),
    Value10 varchar(1000),
    Value11 varchar(1000),
    Value12 varchar(1000),
    Value13 varchar(1000),
    Value14 varchar(1000),
    Value15 varchar(1000),
    Value16 varchar(1000),
    Picture image,
    Document image,
    GNUsername varchar(50),
    GNPassword varchar(50)
);
GO
create table Company (
    ID varchar(50) not null,
    Name varchar(100),
    SCRPlassering int,
    LocationId varchar(50),
    LogoPath varchar(200),
    LogoCompanySelector varchar(200),
    LabelLogoPath varchar(200),
    ParkingLabelLogoPath varchar(200),
    EmployeeListPath varchar(200),
    ListMode tinyint,
    SizeMode tinyint,
    LabelImgVisitor bit,
    LabelImgAlign tinyint,
    ParkingImgAlign tinyint,
    ADLogin bit,
    ADUsername varchar(50),
    ADPassword varchar(255),
    ADSchema bit,
    ADSchemaPath varchar(200),
    ADCategory bit,
    ADCategoryName varchar(200),
    ADTimeOut bit,
    ADTimeOutSec int,
    ADSynchronize bit,
    ADOverwriteManual bit,
    ADSynchronizeDaily bit,
    ADSynchronizeTime datetime,
    ADSizeLimit int,
    MAGInstallationNo varchar(8),
    MAGCardNo varchar(8),
    MAGVersionNo varchar(4),
    MAGSeparator varchar(1)
);
GO
create table Location (
    ID varchar(50) not null,
    Navn varchar(50)
);
GO
create table Employees (
    Id varchar(50) not null,
    UserId varchar(50),
    EmployeeNo varchar(50),
    Firstname varchar(50),
    Lastname varchar(50),
    Name varchar(100),
    Department varchar(50),
    Title varchar(50),
    Phone varchar(50),
    HomePhone varchar(50),
    Mobile varchar(50),
    MailAddress varchar(100),
    WebAddress varchar(100),
    InStatus tinyint,
    RegDate datetime,
    InDate datetime,
    OutDate datetime,
    Barcode varchar(50),
    MagnetCode varchar(50),
    CompanyId varchar(50),
    RegFunction tinyint
);
GO
create table EmployeeSkip (
    UserId varchar(50) not null,
    Company varchar(50) not null,
    Name varchar(100)
);
GO
create table Settings (
    Id int not null,
    Recognize bit,
    AutoCheckOut bit,
    AutoCheckoutValue int,
    AutoDelete bit,
    AutoDeleteValue int,
    PrintLabel bit,
    PrintParking bit,
    PrintIfField bit,
    PrintParkingField varchar(50),
    EvakFilePath varchar(255),
    SelfServicePassword bit,
    SelfServicePasswordValue varchar(50),
    SelfServiceLng varchar(5),
    TouchScreen bit,
    SelfServiceImg bit,
    SelfServiceImgPath varchar(255),
    SelfServiceImgSize tinyint,
    SelfServiceColorTemplate varchar(50),
    SelfServiceUseColor tinyint,
    SelfserviceBrandText varchar(255),
    SelfserviceBrandLogo varchar(255),
    InfoDefaultColor bit,
    InfoTemplate varchar(50),
    Groups text,
    CompanySelector bit,
    EvakPrinter varchar(255),
    EvakSMTPServer varchar(100),
    EvakMailSubject varchar(255),
    EvakMailFrom varchar(100),
    EvakMailTo varchar(255),
    EvakMailMessage varchar(1000),
    ProxyAddress varchar(100),
    ProxyPort varchar(10),
    SelfServiceRefreshWindow int,
    SelfServiceUpperCase bit,
    SelfServiceDontShowCheckOut bit,
    PortautomationProvider int,
    ComPort varchar(10),
    PortIn bit,
    PortOut bit,
    SelfServiceMessageLength int
);
GO
create table Alerts (
    Id int,
    Culture varchar(10),
    MAILSMTPServer varchar(100),
    MAILSubject varchar(255),
    MAILSender varchar(100),
    MAILSend bit,
    MAILCheckIn bit,
    MAILMessage text,
    SMSProvider varchar(50),
    SMSCID varchar(50),
    SMSPWD varchar(255),
    SMSSender varchar(50),
    SMSSend bit,
    SMSCheckIn bit,
    SMSMessage text,
    ExcludeMinutes int,
    SMSSendEvacVisitor bit,
    SMSSendEvacEmployee bit,
    SMSEvacMessage text,
    SMSSendWifi bit,
    SMSWifiMessage text,
    MailUsername varchar(100),
    MailPassword varchar(255),
    MailDomain varchar(100),
    MAILSSL bit
);
GO
create table Barcode (
    ID int,
    nextId bigint,
    SelfCheckin tinyint,
    SelfCheckout tinyint,
    SelfPre tinyint,
    AdminCheckin tinyint,
    AdminCheckout tinyint,
    AdminPre tinyint
);
GO
create table Wifi (
    ID int not null,
    Provider int,
    WebServiceUrl varchar(255),
    Username varchar(100),
    Password varchar(100),
    Domain varchar(100),
    Prefix varchar(50),
    PasswordLength tinyint,
    AskPrintLabel bit,
    OwnPrintLabel bit,
    Valid tinyint,
    DeleteInvalid bit,
    DeleteInvAfter int,
    DeleteInactive bit,
    DeleteInactAfter int,
    DeleteCheckOut bit,
    SSID varchar(50),
    PrintSSID bit
);
GO
create table Fields (
    StoreIndex int not null,
    Name varchar(50),
    FieldType tinyint,
    InUse bit,
    Obligatory bit,
    Administration bit,
    SearchField bit,
    Evacuation bit,
    Employee bit,
    DisplayOrder int,
    ListMode tinyint,
    ListText text,
    ListFile varchar(255),
    ListFileFields varchar(255),
    ListFileFieldSep varchar(10),
    ListFileFieldStart smallint
);
GO
create table FieldText (
    Culture varchar(10) not null,
    StoreIndex int not null,
    Text varchar(200),
    [Default] varchar(200),
    HelpText varchar(200),
    YesButton varchar(20),
    NoButton varchar(20)
);
GO
create table FieldFunctionality (
    StoreIndex smallint not null,
    ID smallint not null,
    Text varchar(50),
    Type smallint,
    Functionality smallint
);
GO
create table EmployeeFields (
    StoreIndex smallint not null,
    ColumnName varchar(50),
    DisplayName varchar(50)
);
GO
create table Culture (
    CultureId varchar(10) not null,
    Name varchar(50),
    LastModified datetime,
    UserDefined bit,
    DisplayOrder int,
    InUse bit,
    WelcomeText varchar(255),
    WelcomeHelpText varchar(1000),
    Text varchar(255),
    HelpText varchar(1000),
    PathText varchar(255),
    PathHelpText varchar(1000),
    Message varchar(1000),
    DisplayMessage varchar(1000),
    CheckInMessage varchar(1000),
    CheckOutMessage varchar(1000),
    PasswordText varchar(255),
    PasswordHelpText varchar(1000),
    RecognizeText varchar(1000),
    NextButton varchar(50),
    BackButton varchar(50),
    SpaceButton varchar(50),
    DeleteButton varchar(50),
    SearchOkButton varchar(50),
    SearchCancelButton varchar(50),
    Flags varchar(255)
);
GO
create view Culture_V as
select FieldText.Culture, Culture.Name, FieldText.StoreIndex, FieldText.Text, FieldText.[Default],
    FieldText.HelpText, FieldText.YesButton, FieldText.NoButton, Culture.InUse, Culture.DisplayOrder
from FieldText inner join Culture on FieldText.Culture = Culture.CultureId;
GO
create table FieldMap (
    Name varchar(50) not null,
    FieldIndex int
);
GO
create table Button (
    Id varchar(50) not null,
    DisplayIndex int,
    Name varchar(100),
    Phonenumber varchar(255),
    SendSMS bit,
    SMSMessage varchar(1000),
    PrintLabel bit,
    FieldMap varchar(50)
);
GO
create table ButtonText (
    ButtonId varchar(50) not null,
    CultureId varchar(10) not null,
    Text varchar(255)
);
GO
create table ButtonCompanyFunctions (
    ButtonId varchar(50) not null,
    CompanyId varchar(50) not null,
    Phonenumber varchar(255)
);
GO
create table Searches (
    Id varchar(50) not null,
    Name varchar(100),
    SearchOptions text,
    SearchString text
);
GO
create table LabelSetup (
    Type tinyint not null,
    ImagePath varchar(500),
    ImageAlign tinyint,
    BarcodeAlign bit,
    BarcodeVertical bit
);
GO
create table LabelLines (
    Type tinyint not null,
    [LineNo] tinyint not null,
    Value int,
    Text varchar(100),
    Prefix bit,
    FontName varchar(50),
    FontStyle tinyint,
    FontSize tinyint,
    BarcodeType tinyint,
    BarcodeHeight float,
    BarcodeWidth float
);
GO
create table Arrangements (
    Id varchar(50) not null,
    Name varchar(100),
    StartDate datetime,
    StopDate datetime
);
GO
create table Info (
    Id varchar(50) not null,
    Name varchar(100),
    Type int,
    Message text,
    DisplayOrder int
);
GO
create table SelfColorTemplates (
    Id varchar(50) not null,
    Name varchar(50),
    DarkColor int,
    MidColor int,
    LightColor int,
    ForeColor int
);
GO
create table Rooms (
    Id varchar(50) not null,
    Name varchar(100),
    Description varchar(50),
    Capasity smallint
);
GO
insert into Rooms (Id, Name, Description, Capasity) values ('1', 'Møterom', '', 0);
GO
create table RoomBooking (
    Id int IDENTITY(1,1) not null,
    RoomId varchar(50),
    Subject varchar(50),
    Message text,
    Startdate datetime,
    Enddate datetime,
    OwnerId varchar(50)
);
GO
create table Users (
    UserId varchar(50) not null,
    Name varchar(100)
);
GO
insert into Settings (Id, Recognize, AutoCheckOut, AutoCheckoutValue, AutoDelete, AutoDeleteValue, PrintLabel, PrintParking, PrintIfField, PrintParkingField, SelfServicePassword, SelfServicePasswordValue, SelfServiceLng, TouchScreen, SelfServiceImg, SelfServiceImgSize, SelfServiceColorTemplate, SelfServiceUseColor, InfoDefaultColor, InfoTemplate, Groups, CompanySelector, SelfServiceRefreshWindow, SelfServiceUpperCase, SelfServiceDontShowCheckOut, PortautomationProvider, ComPort, PortIn, PortOut, SelfServiceMessageLength) values (1, 0, 0, 0, 0, 0, 0, 0, 0, '', 0, '', 'no', 0, 0, 0, '', 1, 1, '', '', 0, 0, 0, 0, 0, '', 0, 0, 5);
insert into Alerts (Id, Culture) values (1, 'no');
insert into Barcode (ID, nextId) values (1, 1000);
insert into Wifi (ID, Provider) values (1, 0);
insert into Location (ID, Navn) values ('1', 'Hovedlokasjon');
insert into LabelSetup values (0, '', 0, 0, 0);
insert into LabelSetup values (1, '', 0, 0, 0);
GO
insert into Culture values ('no', 'Norsk', NULL, 0, 1, 1, 'Velkommen til oss!', 'Trykk Neste for å registrere besøket ditt.', 'Hvem skal du besøke?', 'Velg firma.', 'Velg type besøk', 'Velg ett av valgene.', 'Takk for registreringen!', 'Takk!#Vinduet lukkes om % sekunder.', 'Du er nå sjekket inn.', 'Du er nå sjekket ut. Takk for besøket!', 'Passord', 'Skriv inn passordet for å avslutte.', 'Har du vært her før? Søk etter navnet ditt.', 'Neste', 'Tilbake', 'Mellomrom', 'Slett', 'OK', 'Avbryt', NULL);
insert into Culture values ('en', 'English', NULL, 0, 2, 1, 'Welcome!', 'Press Next to register your visit.', 'Who are you visiting?', 'Choose a company.', 'Choose type of visit', 'Choose one of the options.', 'Thank you for registering!', 'Thank you!#This window closes in % seconds.', 'You are now checked in.', 'You are now checked out. Thank you for visiting!', 'Password', 'Enter the password to exit.', 'Have you been here before? Search for your name.', 'Next', 'Back', 'Space', 'Delete', 'OK', 'Cancel', NULL);
GO
insert into Fields (StoreIndex, Name, FieldType, InUse, Obligatory, Administration, SearchField, Evacuation, Employee, DisplayOrder, ListMode) values (1, 'Navn', 0, 1, 1, 0, 1, 1, 0, 1, 0);
insert into Fields (StoreIndex, Name, FieldType, InUse, Obligatory, Administration, SearchField, Evacuation, Employee, DisplayOrder, ListMode) values (2, 'Firma', 0, 1, 0, 0, 1, 1, 0, 2, 0);
insert into Fields (StoreIndex, Name, FieldType, InUse, Obligatory, Administration, SearchField, Evacuation, Employee, DisplayOrder, ListMode) values (3, 'Felt 3', 0, 0, 0, 0, 0, 0, 0, 3, 0);
insert into Fields (StoreIndex, Name, FieldType, InUse, Obligatory, Administration, SearchField, Evacuation, Employee, DisplayOrder, ListMode) values (4, 'Felt 4', 0, 0, 0, 0, 0, 0, 0, 4, 0);
insert into Fields (StoreIndex, Name, FieldType, InUse, Obligatory, Administration, SearchField, Evacuation, Employee, DisplayOrder, ListMode) values (5, 'Felt 5', 0, 0, 0, 0, 0, 0, 0, 5, 0);
insert into Fields (StoreIndex, Name, FieldType, InUse, Obligatory, Administration, SearchField, Evacuation, Employee, DisplayOrder, ListMode) values (6, 'Felt 6', 0, 0, 0, 0, 0, 0, 0, 6, 0);
insert into Fields (StoreIndex, Name, FieldType, InUse, Obligatory, Administration, SearchField, Evacuation, Employee, DisplayOrder, ListMode) values (7, 'Felt 7', 0, 0, 0, 0, 0, 0, 0, 7, 0);
insert into Fields (StoreIndex, Name, FieldType, InUse, Obligatory, Administration, SearchField, Evacuation, Employee, DisplayOrder, ListMode) values (8, 'Felt 8', 0, 0, 0, 0, 0, 0, 0, 8, 0);
insert into Fields (StoreIndex, Name, FieldType, InUse, Obligatory, Administration, SearchField, Evacuation, Employee, DisplayOrder, ListMode) values (9, 'Felt 9', 0, 0, 0, 0, 0, 0, 0, 9, 0);
insert into Fields (StoreIndex, Name, FieldType, InUse, Obligatory, Administration, SearchField, Evacuation, Employee, DisplayOrder, ListMode) values (10, 'Felt 10', 0, 0, 0, 0, 0, 0, 0, 10, 0);
insert into Fields (StoreIndex, Name, FieldType, InUse, Obligatory, Administration, SearchField, Evacuation, Employee, DisplayOrder, ListMode) values (11, 'Felt 11', 0, 0, 0, 0, 0, 0, 0, 11, 0);
insert into Fields (StoreIndex, Name, FieldType, InUse, Obligatory, Administration, SearchField, Evacuation, Employee, DisplayOrder, ListMode) values (12, 'Felt 12', 0, 0, 0, 0, 0, 0, 0, 12, 0);
insert into Fields (StoreIndex, Name, FieldType, InUse, Obligatory, Administration, SearchField, Evacuation, Employee, DisplayOrder, ListMode) values (13, 'Felt 13', 0, 0, 0, 0, 0, 0, 0, 13, 0);
insert into Fields (StoreIndex, Name, FieldType, InUse, Obligatory, Administration, SearchField, Evacuation, Employee, DisplayOrder, ListMode) values (14, 'Felt 14', 0, 0, 0, 0, 0, 0, 0, 14, 0);
insert into Fields (StoreIndex, Name, FieldType, InUse, Obligatory, Administration, SearchField, Evacuation, Employee, DisplayOrder, ListMode) values (15, 'Felt 15', 0, 0, 0, 0, 0, 0, 0, 15, 0);
insert into Fields (StoreIndex, Name, FieldType, InUse, Obligatory, Administration, SearchField, Evacuation, Employee, DisplayOrder, ListMode) values (16, 'Felt 16', 0, 0, 0, 0, 0, 0, 0, 16, 0);
GO
insert into FieldText values ('no', 1, 'Navn', NULL, 'Skriv inn fullt navn.', NULL, NULL);
insert into FieldText values ('no', 2, 'Firma', NULL, 'Skriv inn navnet på firmaet du kommer fra.', NULL, NULL);
insert into FieldText values ('no', 3, 'Felt 3', NULL, '', NULL, NULL);
insert into FieldText values ('no', 4, 'Felt 4', NULL, '', NULL, NULL);
insert into FieldText values ('no', 5, 'Felt 5', NULL, '', NULL, NULL);
insert into FieldText values ('no', 6, 'Felt 6', NULL, '', NULL, NULL);
insert into FieldText values ('no', 7, 'Felt 7', NULL, '', NULL, NULL);
insert into FieldText values ('no', 8, 'Felt 8', NULL, '', NULL, NULL);
insert into FieldText values ('no', 9, 'Felt 9', NULL, '', NULL, NULL);
insert into FieldText values ('no', 10, 'Felt 10', NULL, '', NULL, NULL);
insert into FieldText values ('no', 11, 'Felt 11', NULL, '', NULL, NULL);
insert into FieldText values ('no', 12, 'Felt 12', NULL, '', NULL, NULL);
insert into FieldText values ('no', 13, 'Felt 13', NULL, '', NULL, NULL);
insert into FieldText values ('no', 14, 'Felt 14', NULL, '', NULL, NULL);
insert into FieldText values ('no', 15, 'Felt 15', NULL, '', NULL, NULL);
insert into FieldText values ('no', 16, 'Felt 16', NULL, '', NULL, NULL);
GO
insert into FieldText values ('en', 1, 'Name', NULL, 'Enter your full name.', NULL, NULL);
insert into FieldText values ('en', 2, 'Company', NULL, 'Enter the name of the company you represent.', NULL, NULL);
insert into FieldText values ('en', 3, 'Field 3', NULL, '', NULL, NULL);
insert into FieldText values ('en', 4, 'Field 4', NULL, '', NULL, NULL);
insert into FieldText values ('en', 5, 'Field 5', NULL, '', NULL, NULL);
insert into FieldText values ('en', 6, 'Field 6', NULL, '', NULL, NULL);
insert into FieldText values ('en', 7, 'Field 7', NULL, '', NULL, NULL);
insert into FieldText values ('en', 8, 'Field 8', NULL, '', NULL, NULL);
insert into FieldText values ('en', 9, 'Field 9', NULL, '', NULL, NULL);
insert into FieldText values ('en', 10, 'Field 10', NULL, '', NULL, NULL);
insert into FieldText values ('en', 11, 'Field 11', NULL, '', NULL, NULL);
insert into FieldText values ('en', 12, 'Field 12', NULL, '', NULL, NULL);
insert into FieldText values ('en', 13, 'Field 13', NULL, '', NULL, NULL);
insert into FieldText values ('en', 14, 'Field 14', NULL, '', NULL, NULL);
insert into FieldText values ('en', 15, 'Field 15', NULL, '', NULL, NULL);
insert into FieldText values ('en', 16, 'Field 16', NULL, '', NULL, NULL);
GO
insert into LabelLines values (0, 0, -1, '', 0, 'Arial', 0, 10, 1, 30, 1);
insert into LabelLines values (0, 1, -1, '', 0, 'Arial', 0, 10, 1, 30, 1);
insert into LabelLines values (0, 2, -1, '', 0, 'Arial', 0, 10, 1, 30, 1);
insert into LabelLines values (0, 3, -1, '', 0, 'Arial', 0, 10, 1, 30, 1);
insert into LabelLines values (0, 4, -1, '', 0, 'Arial', 0, 10, 1, 30, 1);
insert into LabelLines values (0, 5, -1, '', 0, 'Arial', 0, 10, 1, 30, 1);
insert into LabelLines values (1, 0, -1, '', 0, 'Arial', 0, 10, 1, 30, 1);
insert into LabelLines values (1, 1, -1, '', 0, 'Arial', 0, 10, 1, 30, 1);
insert into LabelLines values (1, 2, -1, '', 0, 'Arial', 0, 10, 1, 30, 1);
insert into LabelLines values (1, 3, -1, '', 0, 'Arial', 0, 10, 1, 30, 1);
insert into LabelLines values (1, 4, -1, '', 0, 'Arial', 0, 10, 1, 30, 1);
insert into LabelLines values (1, 5, -1, '', 0, 'Arial', 0, 10, 1, 30, 1);
GO
insert into DBVersion (Version) values (2);

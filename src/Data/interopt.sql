-- interopt.dll  (myconnectionstringtime)
PRAGMA journal_mode = DELETE;   -- keep everything in the one file; the program copies the .dll files with FileInfo.CopyTo

CREATE TABLE Timer (                         -- one row per running session
  ComputerName    TEXT COLLATE NOCASE,       -- 'Computer 1' .. 'Computer 101'
  Tnum            TEXT COLLATE NOCASE,       -- '42'; SELECT Max(Val([TNUM]))
  TextTNUM        TEXT COLLATE NOCASE,       -- '42'; every WHERE compares it as text
  TransferTag     TEXT COLLATE NOCASE,       -- 'none' | 'transfer'
  EmpName         TEXT COLLATE NOCASE,
  TransactionType TEXT COLLATE NOCASE,       -- 'PCRental', 'FreeSession', ...
  CustomerName    TEXT COLLATE NOCASE,
  RadioState      TEXT COLLATE NOCASE,       -- 'rbn20' | 'rbn25'
  BtnInState      TEXT COLLATE NOCASE,       -- 'Pause' | 'Resume'
  DateIn          TEXT COLLATE NOCASE,       -- CStr(Date) in the current culture, read back with CDate
  DatePaused      TEXT COLLATE NOCASE,
  TimeCounts20    REAL,                      -- seconds, written as '123.5'
  TimeCounts25    REAL,
  TotalTime       REAL,
  BrownoutTime    REAL,
  NotifyMinutes20 REAL,
  NotifyMinutes25 REAL,
  OtherItemsTemp  REAL,
  Quantity  REAL, Particulars  TEXT COLLATE NOCASE, ItemPrice  REAL, ItemTotal  REAL,
  Quantity2 REAL, Particulars2 TEXT COLLATE NOCASE, ItemPrice2 REAL, ItemTotal2 REAL,
  Quantity3 REAL, Particulars3 TEXT COLLATE NOCASE, ItemPrice3 REAL, ItemTotal3 REAL,
  Quantity4 REAL, Particulars4 TEXT COLLATE NOCASE, ItemPrice4 REAL, ItemTotal4 REAL,
  Quantity5 REAL, Particulars5 TEXT COLLATE NOCASE, ItemPrice5 REAL, ItemTotal5 REAL
);

CREATE TABLE EmpLogin (                      -- also spelled Emplogin in the SQL
  EmpName     TEXT COLLATE NOCASE,           -- free-text log line
  DateIn      TEXT COLLATE NOCASE,           -- CStr(Now); matched by DateIn = #CStr(timelogin)#
  TimeIn      TEXT COLLATE NOCASE,           -- Now.ToShortTimeString
  DateOut     TEXT COLLATE NOCASE,
  TimeOut     TEXT COLLATE NOCASE,
  EntryNumber INTEGER                        -- written as '7'
);

CREATE TABLE Emppassname (
  EmpName          TEXT COLLATE NOCASE,
  EmployeePassword TEXT COLLATE NOCASE       -- Jet compared it case-insensitively
);

CREATE TABLE AdminPriv (
  Name               TEXT COLLATE NOCASE,    -- 'DoNotChange'
  chkrates           INTEGER NOT NULL DEFAULT 0,
  chkitems           INTEGER NOT NULL DEFAULT 0,
  chkeditdatabase    INTEGER NOT NULL DEFAULT 0,
  chkemployees       INTEGER NOT NULL DEFAULT 0,
  chkrestoredatabase INTEGER NOT NULL DEFAULT 0,
  chkmonthly         INTEGER NOT NULL DEFAULT 0,
  chknetwork         INTEGER NOT NULL DEFAULT 0,
  chkfreesession     INTEGER NOT NULL DEFAULT 0,
  chkdesktop         INTEGER NOT NULL DEFAULT 0
);

CREATE TABLE SysTimeRecord (
  Name       TEXT COLLATE NOCASE,            -- 'systime' (permanent), 'restoreddb' (one-shot marker)
  SystemTime TEXT COLLATE NOCASE             -- CStr(Now); read back with CDate
);

CREATE TABLE SettingsIp (
  ComputerName TEXT COLLATE NOCASE,          -- 'Computer N','Server Computer','Gateway','Broadcast Computer',
                                             -- 'ClientAccessPassword','NCPort','Network Control','RebootClient'
  IpAddress    TEXT COLLATE NOCASE,          -- IP, 'on'/'off', 'na' or the client password
  ComputerPort TEXT COLLATE NOCASE           -- port, NCPort code, 0/1 flag; read with Val / CInt
);

CREATE TABLE SettingsRate (
  ComputerName       TEXT COLLATE NOCASE,    -- 'Computer Timer'
  LowRate            REAL,
  HighRate           REAL,
  SingleRate         REAL,
  MinimumRental      REAL,
  GracePeriod        REAL,                   -- minutes
  PromoName          TEXT COLLATE NOCASE,    -- holds the numeric promo index (0 / 1000000 = none)
  PreviousPromoIndex REAL,
  NoInternetAccess   INTEGER,                -- 0 / 1
  SalesAccounting    INTEGER,                -- hour; 24 = no shift of the sales date
  ShopName           TEXT COLLATE NOCASE,
  Prog1 TEXT COLLATE NOCASE, Prog2 TEXT COLLATE NOCASE, Prog3 TEXT COLLATE NOCASE,
  Prog4 TEXT COLLATE NOCASE, Prog5 TEXT COLLATE NOCASE, Prog6 TEXT COLLATE NOCASE,
  Prog7 TEXT COLLATE NOCASE, Prog8 TEXT COLLATE NOCASE, Prog9 TEXT COLLATE NOCASE,
  Prog10 TEXT COLLATE NOCASE
);

CREATE TABLE Transfer (
  Tnum                TEXT COLLATE NOCASE,
  TextTNUM            TEXT COLLATE NOCASE,
  SourceComputer      TEXT COLLATE NOCASE,
  DestinationComputer TEXT COLLATE NOCASE,
  DateTransfer        TEXT COLLATE NOCASE,   -- CStr(Now)
  TimeTransfer        TEXT COLLATE NOCASE,   -- Now.ToShortTimeString
  Empname             TEXT COLLATE NOCASE
);

CREATE TABLE Items (
  ItemName  TEXT COLLATE NOCASE,
  ItemPrice REAL                             -- written as the TextBox text, read with Val
);

-- Seed rows for a first start: only the rows that the code reads and that nothing inserts.
-- Rates are zero and SettingsIp is empty, so the first start asks for the rates (FormSettingsRate)
-- and the network settings (formSettingsIP), as MainForm.Load.vb:1503-1525 intends.
INSERT INTO Emppassname (EmpName, EmployeePassword) VALUES ('Owner', 'owner'), ('Admin', 'admin');
INSERT INTO AdminPriv (Name) VALUES ('DoNotChange');          -- all flags 0
INSERT INTO SysTimeRecord (Name, SystemTime)
  VALUES ('systime', '12/30/1899');  -- the Access zero date: the code then uses Now (MainForm.Load.vb:548)
INSERT INTO SettingsRate (ComputerName, LowRate, HighRate, SingleRate, MinimumRental, GracePeriod,
                          PromoName, PreviousPromoIndex, NoInternetAccess, SalesAccounting)
  VALUES ('Computer Timer', 0, 0, 0, 0, 0, '1000000', 0, 0, 0);  -- 1000000: no promo, as Timerpromo bills
-- Network control 'on' on one machine, as formSettingsIP writes it (formSettingsIP.Save.vb:326-388):
-- ('Computer 1','127.0.0.11','10001') ... one row a station, ('Server Computer','127.0.0.1',NULL),
-- ('Gateway','127.0.0.1',NULL), ('Broadcast Computer',NULL,'10100'), ('ClientAccessPassword',pw,NULL),
-- ('NCPort','na', N*23-8+10000), ('Network Control','on','0' lenient | '1' strict), ('RebootClient','na','0').

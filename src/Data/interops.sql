-- interops.dll  (myconnectionstringsale)
PRAGMA journal_mode = DELETE;

CREATE TABLE Sales (
  TransactionType TEXT COLLATE NOCASE,       -- 'ClientTime', 'GracePeriod', ... 
  Tnum            TEXT COLLATE NOCASE,       -- SELECT Max(Val([TNUM]))
  TextTNUM        TEXT COLLATE NOCASE,
  ComputerName    TEXT COLLATE NOCASE,
  EmpName         TEXT COLLATE NOCASE,
  CustomerName    TEXT COLLATE NOCASE,
  DateIn          TEXT COLLATE NOCASE,       -- "" & Date  (culture string)
  TimeIn          TEXT COLLATE NOCASE,       -- ToShortTimeString
  DateOut         TEXT COLLATE NOCASE,       -- CStr(tout)
  TimeOut         TEXT COLLATE NOCASE,
  salesdate       TEXT COLLATE NOCASE,       -- CStr(date at midnight) = date only
  HoursPaused     REAL,                      -- Round(pauseds/3600, 2)
  TimePaused      TEXT COLLATE NOCASE,       -- label text
  HoursRental     TEXT COLLATE NOCASE,       -- 'hh:mm:ss' text despite the name
  ItemsTotal      REAL,
  GrossPCrental   REAL,
  NetPCrental     REAL,
  PromoDiscount   REAL,
  EntryNumber     INTEGER                    -- SELECT MAX(EntryNumber): must be numeric
);
-- no seed rows needed (empty MAX gives NULL -> "" -> Val 0)

-- interocu.dll  (myconnectionstringcust)
PRAGMA journal_mode = DELETE;

CREATE TABLE Passname (
  CustomerName     TEXT COLLATE NOCASE,
  CustomerPassword TEXT COLLATE NOCASE,
  DateRegistered   TEXT COLLATE NOCASE       -- Jet "now" in FormCustNew.vb:45; stand-in must supply it
);

CREATE TABLE Customer (                      -- only read in this tree; writer code is absent
  CustomerName            TEXT COLLATE NOCASE,
  DateOut                 TEXT COLLATE NOCASE, -- ORDER BY DateOut DESC (Form1.Customer.vb:239)
  HoursAccumLowSingleRate REAL,
  HoursAccumHighRate      REAL,
  HoursAccumAllRate       REAL,
  GrossPCrental           REAL,
  NetPCrental             REAL,
  DeleteMark              TEXT COLLATE NOCASE  -- only tested with Is Null
);

-- Passname 'unregistered' is inserted by the code itself (MainForm.Load.vb:424-429).

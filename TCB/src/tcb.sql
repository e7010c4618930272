-- The schema of tcb.mdb, as SQLite takes it: sqlite3 tcb.mdb < tcb.sql
create table accts (
  RecID integer primary key autoincrement,
  AcctType text collate nocase,
  AcctNum text collate nocase,
  AcctName text collate nocase,
  AcctAddr1 text collate nocase,
  AcctAddr2 text collate nocase,
  AcctPhone text collate nocase
);
create table detail (
  RecID integer primary key autoincrement,
  AcctType text collate nocase,
  AcctID int default 0,
  TranID text collate nocase,
  TranDate datetime,
  TranDesc text collate nocase,
  TranAmt double default 0,
  TranMemo text collate nocase,
  EventID int default 0,
  Reconciled boolean not null default 0,
  Archived boolean not null default 0
);
create table events (
  RecID integer primary key autoincrement,
  AcctID int default 0,
  EventType text collate nocase,
  EventAbbr text collate nocase,
  Source text collate nocase,
  Occurs int default 0,
  Remind boolean not null default 0,
  DueDate datetime,
  Amount double default 0,
  LastOccur datetime,
  FinalDate datetime,
  Address1 text collate nocase,
  Address2 text collate nocase,
  AcctNum text collate nocase,
  Phone text collate nocase
);

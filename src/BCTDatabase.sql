-- Schema and first data of BCTDatabase.mdb (SQLite behind the System.Data.OleDb stand-in).
PRAGMA journal_mode=WAL;
CREATE TABLE tb_department (DepId TEXT PRIMARY KEY, DepName TEXT, DepRemark TEXT, DepChief TEXT);
CREATE TABLE tb_teacher (Tid TEXT PRIMARY KEY, TFullname TEXT, TNickname TEXT, DepId TEXT, LoadIN TEXT, LoadOut TEXT, EduName TEXT, SPJob TEXT);
CREATE TABLE tb_group (GId TEXT PRIMARY KEY, Gname TEXT, Tid TEXT, DepId TEXT, GVolume TEXT);
CREATE TABLE tb_room (roomId TEXT PRIMARY KEY, roomName TEXT, roomRemark TEXT, roomfor TEXT, DepId TEXT);
CREATE TABLE tb_subject (SubId TEXT PRIMARY KEY, SubjectsName TEXT, SubTitel TEXT, CreditValue TEXT, PeriodPerWeek TEXT, TPeriod TEXT, PPeriod TEXT);
CREATE TABLE tb_userlist (User_name TEXT PRIMARY KEY, Pass_word TEXT, Full_name TEXT, DepId TEXT, Isadmin TEXT);
CREATE TABLE tb_config (id TEXT PRIMARY KEY, DepChiefName TEXT, PlanderName TEXT, subDirName TEXT, DirName TEXT);
CREATE TABLE tb_planner (AutoId INTEGER PRIMARY KEY AUTOINCREMENT, onTerm TEXT, SubId TEXT, GId TEXT, Tid TEXT,
  CreditValue TEXT, PeriodPerWeek TEXT, TPeriod TEXT, PPeriod TEXT,
  P1 TEXT DEFAULT '', P2 TEXT DEFAULT '', P3 TEXT DEFAULT '', P4 TEXT DEFAULT '', P5 TEXT DEFAULT '', P6 TEXT DEFAULT '',
  R1 TEXT DEFAULT '', R2 TEXT DEFAULT '', R3 TEXT DEFAULT '', R4 TEXT DEFAULT '', R5 TEXT DEFAULT '', R6 TEXT DEFAULT '',
  Status TEXT DEFAULT '', TTogether TEXT DEFAULT '', STogether TEXT DEFAULT '');
INSERT INTO tb_department VALUES ('01', 'คอมพิวเตอร์ธุรกิจ', '', '');
INSERT INTO tb_userlist VALUES ('admin', 'admin', 'ผู้ดูแลระบบ', '01', 'True');
INSERT INTO tb_config VALUES ('1', '', '', '', '');

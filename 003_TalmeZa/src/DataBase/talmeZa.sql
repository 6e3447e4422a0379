-- The program's database (DataBase\talmeZa.mdb): schema and seed rows. The Access stand-in
-- (stubs/OleDb) creates the database file from this script when the file does not exist yet.
CREATE TABLE manager (
  czy      TEXT PRIMARY KEY COLLATE NOCASE,
  pass     TEXT NOT NULL DEFAULT '',
  uname    TEXT NOT NULL DEFAULT '',
  telphone TEXT,
  email    TEXT,
  address  TEXT,
  market   TEXT
);
CREATE TABLE managerlog (
  id     INTEGER PRIMARY KEY AUTOINCREMENT,
  userID TEXT COLLATE NOCASE,
  msg    TEXT,
  dtime  DATETIME DEFAULT (datetime('now','localtime'))
);
CREATE TABLE company (
  id       INTEGER PRIMARY KEY,
  公司名称 TEXT,
  联系电话 TEXT,
  公司网址 TEXT,
  公司地址 TEXT,
  regState TEXT,
  regcode  TEXT
);
CREATE TABLE cvip (
  txt   TEXT COLLATE NOCASE,
  ccode INTEGER
);
CREATE TABLE cgroup (
  id    INTEGER PRIMARY KEY AUTOINCREMENT,
  cname TEXT COLLATE NOCASE
);
CREATE TABLE customer (
  id         TEXT PRIMARY KEY COLLATE NOCASE,
  name       TEXT COLLATE NOCASE,
  clevel     TEXT COLLATE NOCASE,
  sex        TEXT COLLATE NOCASE,
  birthday   DATETIME,
  zengjianID TEXT COLLATE NOCASE,
  zengjian   TEXT COLLATE NOCASE,
  isbirthday BOOLEAN NOT NULL DEFAULT 0,
  phone      TEXT COLLATE NOCASE,
  fax        TEXT COLLATE NOCASE,
  mobile     TEXT COLLATE NOCASE,
  email      TEXT COLLATE NOCASE,
  qq         TEXT COLLATE NOCASE,
  msn        TEXT COLLATE NOCASE,
  company    TEXT COLLATE NOCASE,
  headship   TEXT COLLATE NOCASE,
  address    TEXT COLLATE NOCASE,
  city       TEXT COLLATE NOCASE,
  web        TEXT COLLATE NOCASE,
  post       TEXT COLLATE NOCASE,
  love       TEXT COLLATE NOCASE,
  remark     TEXT COLLATE NOCASE,
  cgroup     TEXT COLLATE NOCASE DEFAULT '未分类'
);
CREATE TABLE linkman (
  id          TEXT PRIMARY KEY COLLATE NOCASE,
  linkname    TEXT COLLATE NOCASE,
  certificate TEXT COLLATE NOCASE,
  codeid      TEXT COLLATE NOCASE,
  phone       TEXT COLLATE NOCASE,
  mobile      TEXT COLLATE NOCASE,
  email       TEXT COLLATE NOCASE,
  remark      TEXT COLLATE NOCASE,
  cusid       TEXT COLLATE NOCASE
);
CREATE TABLE visit (
  id      TEXT PRIMARY KEY COLLATE NOCASE,
  cdate   DATETIME,
  ctime   DATETIME,
  title   TEXT COLLATE NOCASE,
  cmethod TEXT COLLATE NOCASE,
  hr      TEXT COLLATE NOCASE,
  content TEXT COLLATE NOCASE,
  cusid   TEXT COLLATE NOCASE,
  ctype   INTEGER DEFAULT 1,
  state   INTEGER DEFAULT 0,
  addtime DATETIME DEFAULT (datetime('now','localtime'))
);
CREATE TABLE tellog (
  id      INTEGER PRIMARY KEY AUTOINCREMENT,
  telcode TEXT COLLATE NOCASE,
  cusid   TEXT COLLATE NOCASE,
  ctype   INTEGER,
  userID  TEXT COLLATE NOCASE,
  sdate   DATETIME DEFAULT (datetime('now','localtime')),
  edate   DATETIME DEFAULT (datetime('now','localtime')),
  remark  TEXT COLLATE NOCASE DEFAULT ''
);
CREATE TABLE orders (
  orderID  TEXT PRIMARY KEY COLLATE NOCASE,
  cusid    TEXT COLLATE NOCASE,
  linkman  TEXT COLLATE NOCASE,
  telphone TEXT COLLATE NOCASE,
  mobile   TEXT COLLATE NOCASE,
  address  TEXT COLLATE NOCASE,
  postcode TEXT COLLATE NOCASE,
  addtime  DATETIME,
  state    TEXT COLLATE NOCASE,
  remark   TEXT COLLATE NOCASE,
  autotime DATETIME DEFAULT (datetime('now','localtime'))
);
CREATE TABLE orderdetail (
  id       INTEGER PRIMARY KEY AUTOINCREMENT,
  orderID  TEXT COLLATE NOCASE,
  serial   TEXT COLLATE NOCASE,
  name     TEXT COLLATE NOCASE,
  spec     TEXT COLLATE NOCASE,
  unit     TEXT COLLATE NOCASE,
  price    DOUBLE,
  discount DOUBLE,
  amount   INTEGER
);
CREATE TABLE product (
  serial  TEXT PRIMARY KEY COLLATE NOCASE,
  name    TEXT COLLATE NOCASE,
  spec    TEXT COLLATE NOCASE,
  unit    TEXT COLLATE NOCASE,
  p_sale  DOUBLE,
  p_cost  DOUBLE,
  remark  TEXT COLLATE NOCASE,
  addtime DATETIME DEFAULT (datetime('now','localtime'))
);
CREATE TRIGGER visit_dt_ins AFTER INSERT ON visit BEGIN
  UPDATE visit SET cdate = datetime(cdate) WHERE rowid = NEW.rowid AND datetime(cdate) IS NOT NULL;
  UPDATE visit SET ctime = '1899-12-30 ' || time(ctime) WHERE rowid = NEW.rowid AND time(ctime) IS NOT NULL;
END;
CREATE TRIGGER visit_dt_upd AFTER UPDATE OF cdate, ctime ON visit BEGIN
  UPDATE visit SET cdate = datetime(cdate) WHERE rowid = NEW.rowid AND datetime(cdate) IS NOT NULL;
  UPDATE visit SET ctime = '1899-12-30 ' || time(ctime) WHERE rowid = NEW.rowid AND time(ctime) IS NOT NULL;
END;

-- Seed: the default customer group and level, the company row (its fields MyDES-encrypted with
-- strKey: a company name, the rest empty, unregistered) and the administrator Admin, whose
-- password admin is stored as zhuan("admin").
INSERT INTO cgroup (cname) VALUES ('未分类');
INSERT INTO cvip (txt, ccode) VALUES ('VIP客户', 0);
INSERT INTO company (id, 公司名称, 联系电话, 公司网址, 公司地址, regState, regcode)
  VALUES (1, 'skYc4J9dEsJGf8VyyXOqDw==', '5u3iL/E7Jzg=', '5u3iL/E7Jzg=', '5u3iL/E7Jzg=', '5u3iL/E7Jzg=', '5u3iL/E7Jzg=');
INSERT INTO manager (czy, pass, uname) VALUES ('Admin', '21232F297A57A5A743894A0E4A801FC3', '管理员');

-- Applied by dbhelper when the database file beside the program does not exist yet.
CREATE TABLE webwy_web (id INTEGER PRIMARY KEY AUTOINCREMENT, name TEXT, url TEXT);
CREATE TABLE webwy_srl (id INTEGER PRIMARY KEY AUTOINCREMENT, name TEXT, wname TEXT, cid INTEGER);
CREATE TABLE webwy_srlcon (id INTEGER PRIMARY KEY AUTOINCREMENT, name TEXT, wname TEXT, cid INTEGER);
CREATE TABLE 过滤规则 (id INTEGER PRIMARY KEY AUTOINCREMENT, name TEXT);
CREATE TABLE tb_hyw (id INTEGER PRIMARY KEY AUTOINCREMENT, name TEXT);

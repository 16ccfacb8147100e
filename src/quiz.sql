-- Schema of the local database quiz.mdb, created by the OleDb stand-in when the file is missing.
CREATE TABLE test (id INTEGER PRIMARY KEY AUTOINCREMENT, q_id INTEGER, question TEXT, a1 TEXT, a2 TEXT, a3 TEXT, a4 TEXT, ans INTEGER, class TEXT);
CREATE TABLE testn (id INTEGER PRIMARY KEY AUTOINCREMENT, q_id INTEGER, question TEXT, a1 TEXT, a2 TEXT, a3 TEXT, a4 TEXT, ans INTEGER, class TEXT);
CREATE TABLE typetest (id INTEGER PRIMARY KEY AUTOINCREMENT, paraid INTEGER, para TEXT, paralevel TEXT);
CREATE TABLE student (studentid TEXT, sname TEXT, fname TEXT, class TEXT, sclname TEXT, blk TEXT, om TEXT, distt TEXT);
CREATE TABLE result_d (sid TEXT, stdname TEXT, quizmarks INTEGER, quiztime INTEGER, typemarks INTEGER, typetime INTEGER, totalmarks INTEGER, totalttaken INTEGER, class TEXT);

CREATE DATABASE IF NOT EXISTS resultdb;
CREATE USER IF NOT EXISTS 'resultuser'@'127.0.0.1' IDENTIFIED BY 'result123';
CREATE USER IF NOT EXISTS 'resultuser'@'localhost' IDENTIFIED BY 'result123';
GRANT ALL PRIVILEGES ON resultdb.* TO 'resultuser'@'127.0.0.1';
GRANT ALL PRIVILEGES ON resultdb.* TO 'resultuser'@'localhost';
USE resultdb;

CREATE TABLE IF NOT EXISTS classmast (
  ClassCode VARCHAR(3) NOT NULL PRIMARY KEY,
  ClassDesc VARCHAR(50) NOT NULL
);

CREATE TABLE IF NOT EXISTS subjectmast (
  SubjectCode VARCHAR(3) NOT NULL PRIMARY KEY,
  SubjectDesc VARCHAR(50) NOT NULL
);

CREATE TABLE IF NOT EXISTS usermast (
  UserCode VARCHAR(20) NOT NULL PRIMARY KEY,
  UserName VARCHAR(50) NOT NULL,
  UserPassword VARCHAR(50) NOT NULL,
  UserType VARCHAR(20) NOT NULL
);

CREATE TABLE IF NOT EXISTS resultdetl (
  ResCode CHAR(6) NOT NULL PRIMARY KEY,
  ResYear VARCHAR(4),
  StdName VARCHAR(100),
  ClassCode VARCHAR(3),
  StdRgnNo VARCHAR(30),
  StdRollNo VARCHAR(30),
  StdFName VARCHAR(100),
  StdMName VARCHAR(100),
  SubCode01 VARCHAR(3), SubCode02 VARCHAR(3), SubCode03 VARCHAR(3),
  SubCode04 VARCHAR(3), SubCode05 VARCHAR(3), SubCode06 VARCHAR(3),
  MaxMarks01 DECIMAL(6,2), MaxMarks02 DECIMAL(6,2), MaxMarks03 DECIMAL(6,2),
  MaxMarks04 DECIMAL(6,2), MaxMarks05 DECIMAL(6,2), MaxMarks06 DECIMAL(6,2),
  Theory01 DECIMAL(6,2), Theory02 DECIMAL(6,2), Theory03 DECIMAL(6,2),
  Theory04 DECIMAL(6,2), Theory05 DECIMAL(6,2), Theory06 DECIMAL(6,2),
  Practical01 DECIMAL(6,2), Practical02 DECIMAL(6,2), Practical03 DECIMAL(6,2),
  Practical04 DECIMAL(6,2), Practical05 DECIMAL(6,2), Practical06 DECIMAL(6,2),
  Total01 DECIMAL(6,2), Total02 DECIMAL(6,2), Total03 DECIMAL(6,2),
  Total04 DECIMAL(6,2), Total05 DECIMAL(6,2), Total06 DECIMAL(6,2),
  StdTotal DECIMAL(8,2)
);

INSERT IGNORE INTO classmast (ClassCode, ClassDesc) VALUES
  ('001', 'Class XII'), ('002', 'Class XI'), ('003', 'Class X');
INSERT IGNORE INTO subjectmast (SubjectCode, SubjectDesc) VALUES
  ('001', 'English'), ('002', 'Mathematics'), ('003', 'Physics'),
  ('004', 'Chemistry'), ('005', 'Biology'), ('006', 'Computer Science'),
  ('007', 'History');
INSERT IGNORE INTO usermast (UserCode, UserName, UserPassword, UserType) VALUES
  ('admin', 'Administrator', 'admin123', 'Admin');

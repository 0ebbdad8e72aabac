-- Worktime 3 server schema for MariaDB / MySQL.
-- Load into an empty database: mariadb worktime3 < src/Worktime3.sql

CREATE TABLE PubHoliday (
  Ph_State SMALLINT NOT NULL,
  Ph_Date DATE NOT NULL,
  Ph_Name VARCHAR(50) NULL,
  PRIMARY KEY (Ph_State, Ph_Date)
) DEFAULT CHARSET=utf8mb4;

CREATE TABLE Expenses (
  Ex_Id SMALLINT NOT NULL,
  Ex_Country VARCHAR(31) NULL,
  Ex_Currency VARCHAR(3) NULL,
  Ex_Hrs08 DECIMAL(8,2) NOT NULL DEFAULT 0,
  Ex_Hrs24 DECIMAL(8,2) NOT NULL DEFAULT 0,
  PRIMARY KEY (Ex_Id)
) DEFAULT CHARSET=utf8mb4;

CREATE TABLE FlatRate (
  Fr_Id SMALLINT NOT NULL,
  Fr_Name VARCHAR(31) NULL,
  Fr_Value DECIMAL(8,2) NOT NULL DEFAULT 0,
  PRIMARY KEY (Fr_Id)
) DEFAULT CHARSET=utf8mb4;

CREATE TABLE UserData (
  Ud_Id INT NOT NULL AUTO_INCREMENT,
  Ud_Date DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
  Ud_Organization VARCHAR(100) NULL,
  Ud_State SMALLINT NULL,
  Ud_Name VARCHAR(100) NULL,
  Ud_Phone VARCHAR(50) NULL,
  Ud_EMail VARCHAR(100) NULL,
  Ud_AppDirectory VARCHAR(150) NULL,
  Ud_AppSize INT NULL,
  Ud_AppVersion VARCHAR(20) NULL,
  PRIMARY KEY (Ud_Id)
) DEFAULT CHARSET=utf8mb4;

CREATE TABLE Messages (
  Me_Id INT NOT NULL AUTO_INCREMENT,
  Me_Date DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
  Me_Name VARCHAR(100) NULL,
  Me_Text VARCHAR(500) NULL,
  PRIMARY KEY (Me_Id)
) DEFAULT CHARSET=utf8mb4;

-- The program only updates these three rows (breakfast and reduction are shares of the daily rate).
INSERT INTO FlatRate (Fr_Id, Fr_Name, Fr_Value) VALUES
  (1, 'Breakfast', -0.20),
  (2, 'Kilometre', 0.30),
  (3, 'Reduction', -0.40);

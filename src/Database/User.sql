-- Workstations: F_Main registers a new one with two months of access; F_User and F_User_Reg edit them.
CREATE TABLE `User` (
  Ind INT AUTO_INCREMENT PRIMARY KEY,
  Name VARCHAR(255),
  Time_Reg DATE,
  Id VARCHAR(64),
  R_Name VARCHAR(255),
  Time_Activ DATE,
  Email VARCHAR(255),
  Phone VARCHAR(64),
  Full_Name VARCHAR(255),
  Dostup TEXT,
  Status VARCHAR(32),
  LastEnter DATE
);

-- F_Liven ("Ливневые стоки"): the location pickers (country, region, city) with each city's climate
-- data (q20 л/(с·га), precipitation April-October and November-March, daily maximum, mm) and its
-- district of table 9 (n at P>=1 and P<1, m_r, gamma).
DROP TABLE IF EXISTS Liven_Strana;
CREATE TABLE Liven_Strana (
  ID INT PRIMARY KEY,
  Strana VARCHAR(100)
) DEFAULT CHARSET=utf8mb4;
INSERT INTO Liven_Strana VALUES (1, 'Россия'), (2, 'Беларусь');

DROP TABLE IF EXISTS Liven_Oblast;
CREATE TABLE Liven_Oblast (
  ID INT PRIMARY KEY,
  ID_Strana INT,
  Oblast VARCHAR(150)
) DEFAULT CHARSET=utf8mb4;
INSERT INTO Liven_Oblast VALUES
  (1, 1, 'Москва'),
  (2, 1, 'Московская область'),
  (3, 1, 'Волгоградская область'),
  (4, 1, 'Архангельская область'),
  (5, 2, 'Минская область');

DROP TABLE IF EXISTS Liven_Gorod;
CREATE TABLE Liven_Gorod (
  ID INT PRIMARY KEY,
  ID_Oblast INT,
  Gorod VARCHAR(100),
  ID_Rayon INT,
  q20 DOUBLE,
  Teplo DOUBLE,
  Hol DOUBLE,
  SutMax DOUBLE
) DEFAULT CHARSET=utf8mb4;
INSERT INTO Liven_Gorod VALUES
  (1, 1, 'Москва', 1, 80, 476, 232, 61),
  (2, 2, 'Подольск', 1, 80, 470, 220, 65),
  (3, 2, 'Клин', 1, 75, 455, 215, 58),
  (4, 3, 'Волгоград', 2, 70, 210, 150, 62),
  (5, 4, 'Архангельск', 3, 40, 390, 210, 48),
  (6, 5, 'Минск', 1, 85, 480, 215, 72);

DROP TABLE IF EXISTS Liven_Rayon;
CREATE TABLE Liven_Rayon (
  ID INT PRIMARY KEY,
  Rayon VARCHAR(255),
  P1 DOUBLE,
  P2 DOUBLE,
  M DOUBLE,
  Y DOUBLE
) DEFAULT CHARSET=utf8mb4;
INSERT INTO Liven_Rayon VALUES
  (1, 'Равнинные области запада и центра европейской части', 0.71, 0.59, 150, 1.54),
  (2, 'Нижнее Поволжье', 0.66, 0.66, 60, 1.82),
  (3, 'Побережья Белого и Баренцева морей', 0.4, 0.35, 130, 1.54);

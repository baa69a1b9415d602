-- vFit's database v.mdb (students, their shots, the activity and item lists, the company): the tables and
-- columns of vDataSet. Run against an empty database file to make a new v.mdb.
CREATE TABLE Company (ID INTEGER PRIMARY KEY AUTOINCREMENT, CompanyName VARCHAR(200), Address VARCHAR(200),
  City VARCHAR(50), Zip VARCHAR(50), State VARCHAR(50), Phone VARCHAR(50), Fax VARCHAR(50), EMAIL VARCHAR(100),
  CONTACT VARCHAR(50), LogoPath VARCHAR(100), PracticePath VARCHAR(100));
CREATE TABLE lkuItem (ID INTEGER PRIMARY KEY AUTOINCREMENT, Item VARCHAR(50), Club VARCHAR(75), ItemSeqNbr INTEGER);
CREATE TABLE lkuSkill (ID INTEGER PRIMARY KEY AUTOINCREMENT, Skill VARCHAR(50));
CREATE TABLE tCustomer (ID INTEGER PRIMARY KEY AUTOINCREMENT, Name VARCHAR(100), Address VARCHAR(50),
  City VARCHAR(50), StateProvince VARCHAR(50), Zip VARCHAR(20), Phone VARCHAR(50), Email VARCHAR(100),
  date_created DATETIME DEFAULT (datetime('now', 'localtime')), Hand VARCHAR(50));
CREATE TABLE tShotData (ID INTEGER PRIMARY KEY AUTOINCREMENT, fk_tCustomer INTEGER, SessionName VARCHAR(100),
  Driver VARCHAR(150), Shot_Nbr VARCHAR(10), Ball_Speed VARCHAR(50), Launch VARCHAR(50), Back_Spin VARCHAR(50),
  Total_Spin VARCHAR(50), Side_Spin VARCHAR(50), Side_Angle VARCHAR(50), Club_Speed VARCHAR(50),
  Down_Range VARCHAR(50), Off_Line VARCHAR(50), FlightTime VARCHAR(50), MaxHeight VARCHAR(50),
  Date_Created DATETIME DEFAULT (datetime('now', 'localtime')), Units VARCHAR(50), LaunchEfficiency VARCHAR(50),
  VideoFile VARCHAR(50), LessonType VARCHAR(50), BallFile VARCHAR(50), SessionType INTEGER, Plot VARCHAR(50),
  Activity VARCHAR(50), Item VARCHAR(150), Total_Distance VARCHAR(50), ClubPath VARCHAR(50), ClubAttack VARCHAR(50),
  AnnotationVideoFile VARCHAR(50), AnnotationFlagFile VARCHAR(50), ClubFace VARCHAR(50), Total_OffLine VARCHAR(50),
  EffectiveLaunch VARCHAR(50), Roll VARCHAR(50), DescendingAngle VARCHAR(50));

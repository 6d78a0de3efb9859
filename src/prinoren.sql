-- The schema of prinoren.mdb, the label database. The build turns it into prinoren.mdb (an SQLite
-- file, read through the OLE DB stand-in in stubs/) beside CyteVik.exe where none is there.
-- The columns custName, comma1, color and CVO are added at the first start by Module1.DB_UPDS
-- and upd09012022.
CREATE TABLE DataTbl (LineID INTEGER PRIMARY KEY AUTOINCREMENT, Title text(255), Author text(255),
  CopyNum text(50), VolNum text(50), SerialNum text(50), Collection text(50), Barcode1 text(50),
  Barcode2 text(50), Category1 text(50), Category2 text(50), Category3 text(50), Line1 text(50),
  Line2 text(50), Line3 text(50), Line4 text(50), Line5 text(50), ISNO text(50), ISDS text(50),
  sortNum integer, pic BLOB, LogoPic BLOB, barcodePic BLOB, barcodePic2 BLOB);
CREATE TABLE DataReader (LineID INTEGER PRIMARY KEY AUTOINCREMENT, RFN text(30), RLN text(30),
  RGR text(30), RID text(30), BARC text(61), BARC1 text(61), RREM text(30), RPH text(30),
  RPH2 text(30), RFAX text(30), RSTR text(30), RHN text(30), RADR text(61), RCT text(30),
  RCNTRY text(30), RZP text(30), RWRKAD text(250), LogoPic BLOB, barcodePic BLOB);
CREATE TABLE num (num integer);
-- Printing reads these: each row once for every row of num, so num holds the copies.
CREATE VIEW SeeDataTbl AS SELECT DataTbl.*, num.num FROM DataTbl, num;
CREATE VIEW SeeDataReader AS SELECT DataReader.*, num.num FROM DataReader, num;

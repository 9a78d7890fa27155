-- Schema of the two databases the program uses (MariaDB, lower_case_table_names=1, utf8mb4).
-- Types follow the use in src/: text, numbers (DOUBLE; flags INT), dates (DATETIME).
CREATE DATABASE IF NOT EXISTS Connection CHARACTER SET utf8mb4 COLLATE utf8mb4_general_ci;
USE Connection;
CREATE TABLE Conect (ServerName TEXT, DatabaseName TEXT, UserName TEXT, UserPassword TEXT);
CREATE TABLE TblImage (BackID TEXT, FileAddress TEXT, FileNmae TEXT);

CREATE DATABASE IF NOT EXISTS SyreRen CHARACTER SET utf8mb4 COLLATE utf8mb4_general_ci;
USE SyreRen;
CREATE TABLE AP_Users (User_id TEXT, User_name TEXT, Password TEXT, Permiss TEXT, DeprtID TEXT, Deprtment TEXT,
  isAdd INT NOT NULL DEFAULT 0, isEdt INT NOT NULL DEFAULT 0, isDel INT NOT NULL DEFAULT 0);
CREATE TABLE AP_Office (off_id TEXT, off_nm TEXT, off_StrtL TEXT, off_NoL TEXT, off_VillageL TEXT, Off_DistL TEXT,
  Off_ProvL TEXT, Tel TEXT, Fax TEXT, Email TEXT, Signal1 TEXT, Signal2 TEXT, Signal3 TEXT, Location TEXT);
CREATE TABLE SerialUpdat (SerialID TEXT, Serial TEXT);
CREATE TABLE AP_DocIn (Bill_no TEXT, Bill_Run TEXT, Refer TEXT, Doc_h TEXT, Sfc TEXT, Set_S TEXT,
  Protect INT NOT NULL DEFAULT 0, Sh TEXT, Dt_m DATETIME, DateFrom DATETIME, DateTo DATETIME, Bill_Dt DATETIME,
  NumberIN TEXT, Origenail TEXT, DateS DATETIME, Dt_Exp DATETIME, SecType TEXT, Urgent TEXT, OffSend_ID TEXT,
  OffReceive_Id TEXT, DocType TEXT, Description TEXT, PSS TEXT, Document_no TEXT, Descript TEXT, Comment TEXT,
  Quant DOUBLE, IDno TEXT, Lct_refer TEXT, Dcm_edit TEXT, Dcml TEXT, PersRec TEXT, Remark TEXT,
  ST INT NOT NULL DEFAULT 0, Get_date DATETIME, lst_usr TEXT, pc_nm TEXT, office_id TEXT, DeprtID TEXT, EnterBy TEXT,
  EnterDate DATETIME, Transfer INT NOT NULL DEFAULT 0, Del DOUBLE, Study TEXT, Discription TEXT, HauNakm TEXT,
  HauNaSec TEXT, Txt1 TEXT, Txt2 TEXT, Txt3 TEXT, txtsection TEXT, TxtS1 TEXT, TxtS2 TEXT, dt1 DATETIME, dt2 DATETIME,
  Ck1 TEXT, CK2 TEXT, CK3 TEXT, Folder_No TEXT, Topic TEXT, From_Date DATETIME, To_Date DATETIME,
  Archive_Date DATETIME, Create_By TEXT, Protect_Period TEXT, Archived TEXT);
CREATE TABLE AP_DocIn_Items (Bill_no TEXT, Bill_Run TEXT, Refer TEXT, Doc_h TEXT, Sfc TEXT, Set_S TEXT,
  Protect INT NOT NULL DEFAULT 0, Sh TEXT, Dt_m DATETIME, DateFrom DATETIME, DateTo DATETIME, Bill_Dt DATETIME,
  NumberIN TEXT, Origenail TEXT, DateS DATETIME, Dt_Exp DATETIME, SecType TEXT, Urgent TEXT, OffSend_ID TEXT,
  OffReceive_Id TEXT, DocType TEXT, Description TEXT, PSS TEXT, Document_no TEXT, Descript TEXT, Comment TEXT,
  Quant DOUBLE, IDno TEXT, Lct_refer TEXT, Dcm_edit TEXT, Dcml TEXT, PersRec TEXT, Remark TEXT,
  ST INT NOT NULL DEFAULT 0, Get_date DATETIME, lst_usr TEXT, pc_nm TEXT);
CREATE TABLE AP_DocOut (Bill_no TEXT, Bill_Run TEXT, Refer TEXT, Doc_h TEXT, Sfc TEXT, Set_S TEXT,
  Protect INT NOT NULL DEFAULT 0, Sh TEXT, Dt_m DATETIME, DateFrom DATETIME, DateTo DATETIME, Bill_Dt DATETIME,
  NumberIN TEXT, Origenail TEXT, DateS DATETIME, Dt_Exp DATETIME, SecType TEXT, Urgent TEXT, OffSend_ID TEXT,
  OffReceive_Id TEXT, DocType TEXT, Description TEXT, PSS TEXT, Document_no TEXT, Descript TEXT, Comment TEXT,
  Quant DOUBLE, IDno TEXT, Lct_refer TEXT, Dcm_edit TEXT, Dcml TEXT, PersRec TEXT, Remark TEXT,
  ST INT NOT NULL DEFAULT 0, Get_date DATETIME, lst_usr TEXT, pc_nm TEXT, office_id TEXT, DeprtID TEXT, EnterBy TEXT,
  EnterDate DATETIME, Transfer INT NOT NULL DEFAULT 0, Del DOUBLE, Study TEXT, Discription TEXT, HauNakm TEXT,
  HauNaSec TEXT, Txt1 TEXT, Txt2 TEXT, Txt3 TEXT, txtsection TEXT, TxtS1 TEXT, TxtS2 TEXT, dt1 DATETIME, dt2 DATETIME,
  Ck1 TEXT, CK2 TEXT, CK3 TEXT);
CREATE TABLE AP_DocOut_Items (Bill_no TEXT, Bill_Run TEXT, Refer TEXT, Doc_h TEXT, Sfc TEXT, Set_S TEXT,
  Protect INT NOT NULL DEFAULT 0, Sh TEXT, Dt_m DATETIME, DateFrom DATETIME, DateTo DATETIME, Bill_Dt DATETIME,
  NumberIN TEXT, Origenail TEXT, DateS DATETIME, Dt_Exp DATETIME, SecType TEXT, Urgent TEXT, OffSend_ID TEXT,
  OffReceive_Id TEXT, DocType TEXT, Description TEXT, PSS TEXT, Document_no TEXT, Descript TEXT, Comment TEXT,
  Quant DOUBLE, IDno TEXT, Lct_refer TEXT, Dcm_edit TEXT, Dcml TEXT, PersRec TEXT, Remark TEXT,
  ST INT NOT NULL DEFAULT 0, Get_date DATETIME, lst_usr TEXT, pc_nm TEXT);
CREATE TABLE AP_ST (Bill_no TEXT, Bill_Run TEXT, sect_id TEXT, sect_idto TEXT, CHK INT NOT NULL DEFAULT 0);
CREATE TABLE AP_STOUT (Bill_no TEXT, Bill_Run TEXT, sect_id TEXT, sect_idto TEXT, CHK INT NOT NULL DEFAULT 0);
CREATE TABLE AP_section (Se_id TEXT, se_nm TEXT);
CREATE TABLE AP_OffSend (OffSend_id TEXT, OffSend_nm TEXT);
CREATE TABLE AP_OffSend_out (OffSend_id TEXT, OffSend_nm TEXT);
CREATE TABLE AP_Location (Location_id TEXT, Location_Nm TEXT);
CREATE TABLE AP_Location_Out (Location_id TEXT, Location_Nm TEXT);
CREATE TABLE AP_Document (Dcm_Id TEXT, Dcm_Nm TEXT);
CREATE TABLE AP_PersRec (PersRec_id TEXT, PersRec_nm TEXT);
CREATE TABLE AP_PersRec_Out (PersRec_id TEXT, PersRec_nm TEXT);
CREATE TABLE AP_Sign (Sign_id TEXT, Sign_nm TEXT);
CREATE TABLE AP_Lct_refer (Lct_refer_id TEXT, Lct_refer_nm TEXT);
CREATE TABLE AP_DocFile (ItemID TEXT, ItemName TEXT, Remark TEXT);
CREATE TABLE AP_Category (Cat_ID TEXT, Cat_NmL TEXT, Amt DOUBLE);
CREATE TABLE Cat_Rpt (Cat_ID TEXT, Amt DOUBLE);
CREATE TABLE AP_PayItem (Ac_Code TEXT, KIP_Amt DOUBLE, Pay_Date DATETIME);
CREATE TABLE AP_Header (ID TEXT, Header_name TEXT, Bill_Header TEXT, Signatur_1 TEXT, Signatur_2 TEXT,
  Signatur_3 TEXT, Signatur_4 TEXT, Locate_Bill TEXT);
CREATE TABLE Ap_RPT_QTY (Cat_id TEXT, Cat_nm TEXT, QTY1 DOUBLE, QTY2 DOUBLE, QTY3 DOUBLE, QTY4 DOUBLE, QTY5 DOUBLE,
  QTY6 DOUBLE, QTY7 DOUBLE, QTY8 DOUBLE, QTY9 DOUBLE, QTY10 DOUBLE, QTY11 DOUBLE, QTY12 DOUBLE, QTY13 DOUBLE,
  QTY14 DOUBLE, QTY15 DOUBLE, QTY16 DOUBLE, QTY17 DOUBLE, QTY18 DOUBLE, QTY19 DOUBLE, QTY20 DOUBLE, QTY21 DOUBLE,
  QTY22 DOUBLE, QTY23 DOUBLE, QTY24 DOUBLE, QTY25 DOUBLE, QTY26 DOUBLE, QTY27 DOUBLE, QTY28 DOUBLE, QTY29 DOUBLE,
  QTY30 DOUBLE, QTY31 DOUBLE);
CREATE TABLE AP_Samnuon (FolderNo TEXT, `Char` TEXT, Scret TEXT, Flour TEXT, Class TEXT, years TEXT, Topic TEXT,
  Last_Update DATETIME, Last_User TEXT, CenterID TEXT, PhongNo TEXT, RoomNo TEXT, CabinNo TEXT, ContentNo TEXT,
  BoxNo TEXT, ITNo TEXT, AuthorID TEXT, Author TEXT, Descriptions TEXT, Language TEXT, ProtectTerm TEXT,
  UsingTerm TEXT, DocCnt DOUBLE, PageCnt DOUBLE, BreakCnt DOUBLE, DarkCnt DOUBLE, BritleCnt DOUBLE, Moke DOUBLE,
  Remark TEXT, EnterDate DATETIME, EnterBy TEXT, Total DOUBLE, ItemID TEXT, PhongName TEXT, TypeID TEXT,
  DateFrom DATETIME, DateTo DATETIME);
CREATE TABLE AP_Language (ItemID TEXT, ItemName TEXT);
CREATE TABLE AP_PH_Type (ItemID TEXT, ItemName TEXT);
CREATE TABLE AP_Font (ItemID TEXT, ItemName TEXT);
CREATE TABLE AP_Short (ItemID TEXT, ItemName TEXT);
CREATE TABLE AP_Time (ItemID TEXT, ItemName TEXT);
CREATE TABLE Regime_used (UsedID TEXT, UsedName TEXT);
CREATE TABLE AP_Phong (ItemID TEXT, ItemName TEXT, ItemType TEXT);

-- Rows the program needs to start and be tried, and the MariaDB users it logs in as.
-- The server user named in Conect; Jet's default user Admin (no password) for the Connection database.
CREATE USER IF NOT EXISTS 'syreren'@'%' IDENTIFIED BY 'syreren';
GRANT ALL PRIVILEGES ON SyreRen.* TO 'syreren'@'%';
CREATE USER IF NOT EXISTS 'Admin'@'%';
GRANT ALL PRIVILEGES ON Connection.* TO 'Admin'@'%';

USE Connection;
INSERT INTO Conect VALUES ('127.0.0.1', 'SyreRen', 'syreren', 'syreren');
-- Relative to the program's working directory (the repository root).
INSERT INTO TblImage VALUES ('00001', 'db/blank.png', 'db/blank.png');

USE SyreRen;
-- Password 'admin', stored as FrmLogin.Cypp encodes it (character i + 3*i).
INSERT INTO AP_Users (User_id, User_name, Password, Permiss, DeprtID, Deprtment, isAdd, isEdt, isDel)
  VALUES ('admin', 'Administrator', 'djvu}', 'Admin', '00', 'ບໍລິຫານ', 1, 1, 1);
INSERT INTO AP_section VALUES ('00', 'ບໍລິຫານ');
INSERT INTO AP_Office (off_id, off_nm, off_StrtL, Tel, Fax, Email, Signal1, Signal2, Signal3)
  VALUES ('01', 'ສຳນັກງານ', 'ນະຄອນຫຼວງວຽງຈັນ', '021 000000', '021 000001', 'office@example.org', '', '', '');
INSERT INTO AP_Header VALUES
  ('1', 'ລາຍງານເອກະສານເຂົ້າ', '', '', '', '', '', 'ວຽງຈັນ'),
  ('2', 'ລາຍງານເອກະສານອອກ', '', '', '', '', '', 'ວຽງຈັນ'),
  ('3', 'ສະຖິຕິເອກະສານເຂົ້າ', '', '', '', '', '', 'ວຽງຈັນ'),
  ('4', 'ສະຖິຕິເອກະສານອອກ', '', '', '', '', '', 'ວຽງຈັນ');
-- The row whose Location holds the scan folder (frmDoc_Out's scan button), never listed as an office.
INSERT INTO AP_Office (off_id, off_nm, Location) VALUES ('sa', 'sa', '');
-- One entry in each list, so the document forms' pickers and lists have a first item to select.
INSERT INTO AP_OffSend VALUES ('00001', 'ຫ້ອງການລັດຖະບານ');
INSERT INTO AP_OffSend_out VALUES ('00001', 'ຫ້ອງການລັດຖະບານ');
INSERT INTO AP_Location VALUES ('00001', 'ຫ້ອງການ');
INSERT INTO AP_Location_Out VALUES ('00001', 'ຫ້ອງການ');
INSERT INTO AP_Document VALUES ('00001', 'ໜັງສືແຈ້ງການ');
INSERT INTO AP_PersRec VALUES ('00001', 'ຫົວໜ້າຫ້ອງການ');
INSERT INTO AP_PersRec_Out VALUES ('00001', 'ຫົວໜ້າຫ້ອງການ');
INSERT INTO AP_Lct_refer VALUES ('00001', 'ຕູ້ເອກະສານ 1');
-- The archive dossier card's lookup lists (FrmSamNuon): New selects the first entry of several.
INSERT INTO AP_PH_Type VALUES ('01', 'ເອກະສານບໍລິຫານ');
INSERT INTO AP_Language VALUES ('01', 'ລາວ');
INSERT INTO AP_Font VALUES ('01', 'ພິມ');
INSERT INTO AP_Short VALUES ('01', 'ທົ່ວໄປ');
INSERT INTO AP_Time VALUES ('01', 'ຖາວອນ');
INSERT INTO Regime_used VALUES ('01', 'ເປີດ');

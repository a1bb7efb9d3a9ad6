-- settings and users
CREATE TABLE Setting (Code_Set smallint NOT NULL PRIMARY KEY, Titr_Report nvarchar(200), Company_Desc nvarchar(1000), Company_ADD nvarchar(500), Company_Logo varbinary(max), Code_Dore smallint, Ghabz_K_Naghd bit, Ghabz_K_Havale bit, Ghabz_S_Khadamat bit, Bank_Melat_SH bit, Bank_Meli_SH bit, Bank_Saderat_SH bit, IS_Sandogh_SS bit, IS_Editable bit, IS_Wait bit, IS_Finger tinyint, IS_Shobe bit, IS_CodeMelli bit, IS_Naghd_GS bit, IS_Log_New bit, IS_Date_Riali smallint, Noe_SN_Takhlie tinyint, Voip_hostname varchar(100), Voip_port int, Voip_username varchar(100), Voip_password varchar(500), Voip_City varchar(20), Voip_Code varchar(20), Voip_SIPType varchar(20), UIS1 varchar(500), UIS2 varchar(500), UIS3 varchar(500), UIS4 varchar(500), UIS5 varchar(500), UIS6 varchar(500), Back_Dir nvarchar(500), Back_Auto bit, Back_Sub bit, Back_Client bit, Back_Enc bit, Back_Pass varchar(500))
GO
CREATE TABLE User_Setting (Code_User int NOT NULL PRIMARY KEY, Name_User nvarchar(100), Pass varchar(500), ID_S varchar(500), En_K varchar(max), EN_M varchar(max), EN_A varchar(max), EN_S varchar(max), EN_E varchar(max), EN_X varchar(max), PLW varchar(max), LVU varchar(500), Pic_User varbinary(max), Tel_User varchar(50), Mobile_User varchar(50), Email_User varchar(100), Date_User char(10), IS_M bit, Code_User_S int, Code_S_Vahed int, IS_Private_Edit bit, IS_Private_Delete bit, IS_Mobile_View_K bit, Code_C_Semat int, BGN tinyint DEFAULT 1, Date_Update datetime DEFAULT getdate(), Save_Setting nvarchar(100), Code_Shobe int, Level_U tinyint DEFAULT 4)
GO
CREATE TABLE User_Opr (ID_SU int IDENTITY(1,1) PRIMARY KEY, Code_User int, DTF varchar(20), Time_SU datetime DEFAULT getdate(), Name_Com nvarchar(100), Code_SU nvarchar(200), Matn_SU nvarchar(max), Noe_SU int)
GO
CREATE TABLE User_Desktop (ID_UD int IDENTITY(1,1) PRIMARY KEY, Code_User int, xTag varchar(100), xTop smallint, xLeft smallint, xWidth smallint, xHeight smallint, xVisible bit, xParent tinyint)
GO
CREATE TABLE User_ShortCut (ID_USH int IDENTITY(1,1) PRIMARY KEY, Code_User int, USH_Name varchar(100), Caption nvarchar(200), Operation nvarchar(200), HotKey nvarchar(10), Pic varbinary(max), cColor int, cWidth smallint, cHeight smallint, cTop smallint, cLeft smallint)
GO
CREATE TABLE User_Save_Report (ID_SR int IDENTITY(1,1) PRIMARY KEY, Code_User int, Name_SR nvarchar(100), Description_SR nvarchar(max), IS_Public bit, IS_Main bit, Noe_Report int, SQL_Del nvarchar(max), SQL_Create nvarchar(max), SQL_Create2 nvarchar(max), Parametr nvarchar(max), BGN tinyint DEFAULT 1)
GO
CREATE TABLE User_GetUpdate (ID_GetUpdate int IDENTITY(1,1) PRIMARY KEY, Noe_Update int, Date_Update datetime DEFAULT getdate())
GO
CREATE TABLE S_Vahed (Code_S_Vahed int NOT NULL PRIMARY KEY, Name_S_Vahed nvarchar(100), NG varchar(200), BGN tinyint DEFAULT 1, Code_User int, Date_Update datetime DEFAULT getdate(), Save_Setting nvarchar(100), Code_Shobe int, Level_U tinyint DEFAULT 4)
GO
-- branches, accounts, banks, funds, collectors, staff, contacts
CREATE TABLE S_Shobe (Code_Shobe int NOT NULL PRIMARY KEY, Name_Shobe nvarchar(100), Noe_Shobe tinyint, Code_Shobe_Master int, Name_Rais nvarchar(100), Code_SL_City int, Tel1_Shobe varchar(50), Tel2_Shobe varchar(50), Fax_Shobe varchar(50), Mobile_Shobe varchar(50), Matn_Shobe nvarchar(max), ADD_Code int, ADD_Desc nvarchar(200), ADD_Pelak real, ADD_Vahed real, Location geography, BGN tinyint DEFAULT 1, Code_User int, Date_Update datetime DEFAULT getdate(), Save_Setting nvarchar(100), Level_U tinyint DEFAULT 4)
GO
CREATE TABLE S_Shobe_List (Code_Shobe int NOT NULL PRIMARY KEY, Name_Shobe nvarchar(100), Name_Rais nvarchar(100), Code_SL_City int, Tel1_Shobe varchar(50), Mobile_Shobe varchar(50), Matn_Shobe nvarchar(max), BGN tinyint DEFAULT 1, Code_User int, Date_Update datetime DEFAULT getdate(), Save_Setting nvarchar(100), Level_U tinyint DEFAULT 4)
GO
CREATE TABLE S_Hesab (Code_HS int NOT NULL PRIMARY KEY, Name_HS nvarchar(100), Code_ACC varchar(50), Noe_HS tinyint, Matn_HS nvarchar(max), BGN tinyint DEFAULT 1, Code_User int, Date_Update datetime DEFAULT getdate(), Save_Setting nvarchar(100), Code_Shobe int, Level_U tinyint DEFAULT 4)
GO
CREATE TABLE S_Bank (Code_Bank int NOT NULL PRIMARY KEY, Name_Bank nvarchar(100), Shobe_Bank nvarchar(200), Code_HS int, Code_HS2 int, Matn_Bank nvarchar(max), BGN tinyint DEFAULT 1, Code_User int, Date_Update datetime DEFAULT getdate(), Save_Setting nvarchar(100), Code_Shobe int, Level_U tinyint DEFAULT 4)
GO
CREATE TABLE S_Sandogh (Code_SN int NOT NULL PRIMARY KEY, Name_SN nvarchar(100), Name_Sandogh nvarchar(100), Code_HS int, Code_HS2 int, Code_User_S int, Matn_SN nvarchar(max), BGN tinyint DEFAULT 1, Code_User int, Date_Update datetime DEFAULT getdate(), Save_Setting nvarchar(100), Code_Shobe int, Level_U tinyint DEFAULT 4)
GO
CREATE TABLE S_Tahsildar (Code_KT int NOT NULL PRIMARY KEY, Name_KT nvarchar(100), Fame_KT nvarchar(100), Code_HS int, Code_HS_KM int, Mobile varchar(50), Date_Tavalod char(10), Matn_KT nvarchar(max), ADD_Code int, ADD_Desc nvarchar(200), ADD_Pelak real, ADD_Vahed real, Location geography, BGN tinyint DEFAULT 1, Code_User int, Date_Update datetime DEFAULT getdate(), Save_Setting nvarchar(100), Code_Shobe int, Level_U tinyint DEFAULT 4)
GO
CREATE TABLE S_Personel (Code_Personel int NOT NULL PRIMARY KEY, Name_Personel nvarchar(100), Fame_Personel nvarchar(100), Semat nvarchar(200), Mobile_Personel varchar(50), Matn_Personel nvarchar(max), BGN tinyint DEFAULT 1, Code_User int, Date_Update datetime DEFAULT getdate(), Save_Setting nvarchar(100), Code_Shobe int, Level_U tinyint DEFAULT 4)
GO
CREATE TABLE T_Contact (Code_TC int NOT NULL PRIMARY KEY, Name_TC nvarchar(100), Rais nvarchar(200), Tel_TC varchar(50), Tel_TC2 varchar(50), Fax_TC varchar(50), Mobile varchar(50), Email varchar(100), Site varchar(100), ADD_TC nvarchar(200), Code_SL_NoeHB int, Code_ACC varchar(50), Code_Shobe_ACC bigint, Code_Personel_ACC bigint, BGN tinyint DEFAULT 1, Code_User int, Date_Update datetime DEFAULT getdate(), Save_Setting nvarchar(100), Code_Shobe int, Level_U tinyint DEFAULT 4)
GO
CREATE TABLE T_Amval (Code_CU int NOT NULL PRIMARY KEY, Onvan nvarchar(200), Name_CU nvarchar(100), Fame_CU nvarchar(100), Mobile varchar(50), BGN tinyint DEFAULT 1, Code_User int, Date_Update datetime DEFAULT getdate(), Save_Setting nvarchar(100), Code_Shobe int, Level_U tinyint DEFAULT 4)
GO
CREATE TABLE S_Khadamat_List (Code_KHDS int NOT NULL PRIMARY KEY, Name_KHDS nvarchar(100), Code_SL_Vahed int, Price_KHDS money, BGN tinyint DEFAULT 1, Code_User int, Date_Update datetime DEFAULT getdate(), Save_Setting nvarchar(100), Code_Shobe int, Level_U tinyint DEFAULT 4)
GO
CREATE TABLE S_Costume_View (Code_CV int IDENTITY(1,1) PRIMARY KEY, Name_CV nvarchar(100), SQL_CV nvarchar(max), Money_Columns nvarchar(1000), User_List nvarchar(1000), BGN tinyint DEFAULT 1, Code_User int, Date_Update datetime DEFAULT getdate(), Save_Setting nvarchar(100), Code_Shobe int, Level_U tinyint DEFAULT 4)
GO
CREATE TABLE S_Costume_MSH (ID_CM int IDENTITY(1,1) PRIMARY KEY, Name_Table varchar(100), SQL_Column nvarchar(max))
GO
CREATE TABLE S_Maly_Check (Code_Check int NOT NULL PRIMARY KEY, Name_Check nvarchar(100), Type_Check tinyint, BGN tinyint DEFAULT 1, Code_User int, Date_Update datetime DEFAULT getdate(), Save_Setting nvarchar(100), Code_Shobe int, Level_U tinyint DEFAULT 4)
GO
CREATE TABLE SMS_Setting_Send (ID_SSS int NOT NULL PRIMARY KEY, Name_SS nvarchar(100), Noe_Form int, Noe_Send tinyint, IS_SMS bit, Matn_SMS nvarchar(max), BGN tinyint DEFAULT 1, Code_User int, Date_Update datetime DEFAULT getdate(), Save_Setting nvarchar(100), Code_Shobe int, Level_U tinyint DEFAULT 4)
GO
CREATE TABLE SMS_I_Panel (Code_IPn int NOT NULL PRIMARY KEY, Name_IPn nvarchar(100), BGN tinyint DEFAULT 1, Code_User int, Date_Update datetime DEFAULT getdate(), Save_Setting nvarchar(100), Code_Shobe int, Level_U tinyint DEFAULT 4)
GO
CREATE TABLE FTP_Server (Code_FTP int NOT NULL PRIMARY KEY, Name_FTP nvarchar(100), Address_FTP nvarchar(500), User_FTP nvarchar(100), Pass_FTP varchar(500), BGN tinyint DEFAULT 1, Code_User int, Date_Update datetime DEFAULT getdate(), Save_Setting nvarchar(100), Code_Shobe int, Level_U tinyint DEFAULT 4)
GO
CREATE TABLE ST_Taghvim (ID_STG int NOT NULL PRIMARY KEY, Date_STG char(10), Name_Noe_STG nvarchar(100), Name_Noe_Tatil nvarchar(100), Matn nvarchar(max), BGN tinyint DEFAULT 1, Code_User int, Date_Update datetime DEFAULT getdate(), Save_Setting nvarchar(100), Code_Shobe int, Level_U tinyint DEFAULT 4)
GO
CREATE TABLE ST_ADD (Code_ST_ADD int NOT NULL PRIMARY KEY, Name_ST_ADD nvarchar(100), Code_ST_GH int, NG varchar(200))
GO
CREATE TABLE ST_Child (Code_ST_Child int NOT NULL PRIMARY KEY, Name_ST_Child nvarchar(100), Code_ST_GH int, NG varchar(200), BGN tinyint DEFAULT 1)
GO
-- donors
CREATE TABLE K_Khayer (Code_KH bigint NOT NULL PRIMARY KEY, Code_SL_Onvan int, Name_KH nvarchar(100), Fame_KH nvarchar(100), Name_Father_KH nvarchar(100), Code_Meli_KH varchar(20), Date_Kh_Tavalod char(10), Date_KH char(10), Date_KH_Start char(10), Date_KM char(10), Code_K_Groh int, IS_K bit, Price_K money, Modat_K int, Code_SL_Masir int, Code_SL_Jop int, Code_SL_Moaref int, Code_SL_Tahsilat int, Code_HS_K int, Radif int, Tel1 varchar(50), Tel2 varchar(50), Fax varchar(50), Mobile varchar(50), Email_KH varchar(100), ADD_Code int, ADD_Desc nvarchar(200), ADD_Pelak real, ADD_Vahed real, Location geography, Matn_KH nvarchar(max), BGN tinyint DEFAULT 1, Code_User int, Date_Update datetime DEFAULT getdate(), Save_Setting nvarchar(100), Code_Shobe int, Level_U tinyint DEFAULT 4, Date_BGN char(10), Matn_BGN nvarchar(max), Code_SL_BGN int)
GO
CREATE TABLE K_Groh (Code_K_Groh int NOT NULL PRIMARY KEY, Name_K_Groh nvarchar(100), Code_K_GH int, NG varchar(200))
GO
CREATE TABLE K_Sandogh (Code_S bigint NOT NULL PRIMARY KEY, Code_SS bigint, Code_KH bigint, Code_SL_Onvan int, Name_S nvarchar(100), Fame_S nvarchar(100), Tel varchar(50), Mobile varchar(50), Code_SL_Noe int, Code_SL_Mohal int, Code_SL_Jazb int, Code_SL_Masir int, Code_SL_Shive int, Code_KT bigint, Code_HS int, Modat int, Date_S char(10), Radif int, ADD_Code int, ADD_Desc nvarchar(200), ADD_Pelak real, ADD_Vahed real, Location geography, Matn_S nvarchar(max), BGN tinyint DEFAULT 1, Code_User int, Date_Update datetime DEFAULT getdate(), Save_Setting nvarchar(100), Code_Shobe int, Level_U tinyint DEFAULT 4, Date_BGN char(10), Matn_BGN nvarchar(max), Code_SL_BGN int)
GO
CREATE TABLE K_Takhlie (Code_Takhlie bigint NOT NULL PRIMARY KEY, Code_S bigint, Code_SS bigint, Date_Sabt char(10), Date_Takhlie char(10), Price_Takhlie money, Code_KT bigint, SN_Ghabz bigint, Code_SL_Takhlie int, K_Daste bigint, Matn_Takhlie nvarchar(max), BGN tinyint DEFAULT 1, Code_User int, Date_Update datetime DEFAULT getdate(), Save_Setting nvarchar(100), Code_Shobe int, Level_U tinyint DEFAULT 4, ACC_BGN tinyint DEFAULT 1)
GO
CREATE TABLE K_Naghd (Code_K_Naghd bigint NOT NULL PRIMARY KEY, Date_K_Naghd char(10), Code_KH bigint, Code_MA bigint, Price_K_Naghd money, Code_HS int, Code_HS_HZ bigint, Code_KT bigint, Code_SN int, Code_Bank int, Noe_Pardakht tinyint, Noe_Naghd int, Code_Ghabz bigint, Code_Fish varchar(50), Date_Fish char(10), Code_Hesab varchar(50), Price_Check money, Bank nvarchar(100), Code_SL_Bank bigint, Code_SL_Monasebat bigint, Code_K_Tahod bigint, Code_K_Taj bigint, Code_K_Zebh bigint, Code_KHD bigint, Code_K_Ghabz bigint, Code_KD_Ghabz bigint, Matn_K_Naghd nvarchar(max), BGN tinyint DEFAULT 1, Code_User int, Date_Update datetime DEFAULT getdate(), Save_Setting nvarchar(100), Code_Shobe int, Level_U tinyint DEFAULT 4, ACC_BGN tinyint DEFAULT 1)
GO
CREATE TABLE K_Tahod (Code_K_Tahod bigint NOT NULL PRIMARY KEY, Date_K_Tahod char(10), Code_KH bigint, Price_K_Tahod money, Code_HS int, Code_KT bigint, Date_Tahvil char(10), Code_SL_Tahod int, Code_SL_Shive int, Babat_K_Tahod nvarchar(200), Code_Sanad bigint, Matn_K_Tahod nvarchar(max), BGN tinyint DEFAULT 1, Code_User int, Date_Update datetime DEFAULT getdate(), Save_Setting nvarchar(100), Code_Shobe int, Level_U tinyint DEFAULT 4, ACC_BGN tinyint DEFAULT 1)
GO
CREATE TABLE K_Tahod_M (Code_K_Tahod_M bigint NOT NULL PRIMARY KEY, Date_K_Tahod_M_Az char(10), Date_K_Tahod_M_Ta char(10), Code_KH bigint, Price_K_Tahod_M money, Code_HS int, Code_KT bigint, Modat_Tahod int, Mah_Count int, Code_SL_Tahod int, Code_SL_Shive int, Matn_K_Tahod_M nvarchar(max), BGN tinyint DEFAULT 1, Code_User int, Date_Update datetime DEFAULT getdate(), Save_Setting nvarchar(100), Code_Shobe int, Level_U tinyint DEFAULT 4, ACC_BGN tinyint DEFAULT 1)
GO
CREATE TABLE K_Tahod_H (Code_K_Tahod_H bigint NOT NULL PRIMARY KEY, Date_K_Tahod_H char(10), Code_KH bigint, Code_HS int, Code_KT bigint, Date_Tahvil char(10), Code_SL_Tahod int, Code_SL_Shive int, Code_Dore smallint, Code_K int, Sharh_K nvarchar(max), Num_F float, Code_VH int, Price_K_Tahod_H money, Matn_K_Tahod_H nvarchar(max), BGN tinyint DEFAULT 1, Code_User int, Date_Update datetime DEFAULT getdate(), Save_Setting nvarchar(100), Code_Shobe int, Level_U tinyint DEFAULT 4, ACC_BGN tinyint DEFAULT 1)
GO
CREATE TABLE K_Aytam (Code_K_Aytam bigint NOT NULL PRIMARY KEY, Date_K_Aytam_Az char(10), Date_K_Aytam_Ta char(10), Code_KH bigint, Code_MA bigint, Code_HS_D int, Code_HS_H int, Code_KT bigint, Code_SL_Shive int, Modat_Aytam int, Price_K_Aytam money, Matn_K_Aytam nvarchar(max), BGN tinyint DEFAULT 1, Code_User int, Date_Update datetime DEFAULT getdate(), Save_Setting nvarchar(100), Code_Shobe int, Level_U tinyint DEFAULT 4, ACC_BGN tinyint DEFAULT 1)
GO
CREATE TABLE K_Taj (Code_K_Taj bigint NOT NULL PRIMARY KEY, Date_K_Taj char(10), Code_KH bigint, Price_K_Taj money, Code_HS int, Code_KT bigint, Code_SL_Marasem int, Code_SL_Taj int, Code_SL_Shive int, Date_Marasem char(10), Date_Tahvil char(10), Code_K_Taj_Marhom int, Name_Taj nvarchar(100), Name_Sefaresh nvarchar(100), Tel1 varchar(50), Tel2 varchar(50), Mobile varchar(50), ADD_Code int, ADD_Desc nvarchar(200), ADD_Pelak real, ADD_Vahed real, Location geography, Matn_K_Taj nvarchar(max), BGN tinyint DEFAULT 1, Code_User int, Date_Update datetime DEFAULT getdate(), Save_Setting nvarchar(100), Code_Shobe int, Level_U tinyint DEFAULT 4, ACC_BGN tinyint DEFAULT 1)
GO
CREATE TABLE K_Taj_Marhom (Code_K_Taj_Marhom bigint NOT NULL PRIMARY KEY, Name_K_Taj_Marhom nvarchar(100))
GO
CREATE TABLE K_Zebh (Code_K_Zebh bigint NOT NULL PRIMARY KEY, Date_K_Zebh char(10), Code_KH bigint, Code_HS int, Code_KT bigint, Code_SL_Noe int, Code_SL_Mohal int, Code_SL_Ghasab int, Code_SL_Shive int, Num_Zebh tinyint, Vazn money, Price_K_Zebh money, Niat nvarchar(200), Sefaresh nvarchar(200), IS_Jigar tinyint, IS_Kale tinyint, IS_Ran tinyint, IS_Shaghe tinyint, Gosht money, ADD_K_Zebh nvarchar(500), Pelak_Zebh nvarchar(50), Matn_K_Zebh nvarchar(max), Zebh_Pelak nvarchar(50), Zebh_Date char(10), Zebh_Vazn money, Zebh_Matn nvarchar(500), Tahvil_Name nvarchar(100), Tahvil_Date char(10), Tahvil_Vazn money, Tahvil_Matn nvarchar(500), T_IS_Jigar bit, T_IS_Kale bit, T_IS_Ran bit, T_IS_Shaghe bit, BGV tinyint, BGN tinyint DEFAULT 1, Code_User int, Date_Update datetime DEFAULT getdate(), Save_Setting nvarchar(100), Code_Shobe int, Level_U tinyint DEFAULT 4, ACC_BGN tinyint DEFAULT 1)
GO
CREATE TABLE K_Other (Code_K_Other bigint NOT NULL PRIMARY KEY, Date_K_Other char(10), Code_KH bigint, Price_K_Other money, Code_HS int, Code_KT bigint, Code_SL_Other bigint, Matn_K_Other nvarchar(max), BGN tinyint DEFAULT 1, Code_User int, Date_Update datetime DEFAULT getdate(), Save_Setting nvarchar(100), Code_Shobe int, Level_U tinyint DEFAULT 4, ACC_BGN tinyint DEFAULT 1)
GO
CREATE TABLE K_Havale (Code_KA bigint NOT NULL PRIMARY KEY, Date_KA char(10), SN_KA varchar(50), Code_KH bigint, Code_TC int, Code_Shobe_ACC bigint, Code_Personel_ACC bigint, Code_HS int, Code_KT bigint, Code_KD_Ghabz bigint, IS_Faktor int, Price_Kol money, Sharh_KA nvarchar(max), BGN tinyint DEFAULT 1, Code_User int, Date_Update datetime DEFAULT getdate(), Save_Setting nvarchar(100), Code_Shobe int, Level_U tinyint DEFAULT 4, ACC_BGN tinyint DEFAULT 1)
GO
CREATE TABLE K_Havale_DTL (ID_KA int IDENTITY(1,1) PRIMARY KEY, Code_KA bigint REFERENCES K_Havale (Code_KA) ON DELETE CASCADE ON UPDATE CASCADE, Code_Dore smallint, Code_AN int, Code_K int, Sharh_K nvarchar(max), Code_VH int, Num_F float, Zarib float, Price money)
GO
CREATE TABLE K_Ghabz (Code_K_Ghabz bigint IDENTITY(1,1) NOT NULL PRIMARY KEY, Date_K_Ghabz char(10), Code_KH bigint, Code_KT bigint, Code_HS int, Price money, Babat nvarchar(500), Noe_Ghabz int, K_Daste bigint, Code_Sanad bigint, Code_K_Aytam int, Code_K_Tahod bigint, Code_K_Tahod_M int, Code_K_Taj bigint, Code_K_Zebh bigint, Code_KHD bigint, Date_K_Ghabz_V char(10), Code_User_V bigint, Date_Mojadad char(10), Matn_Mojadad nvarchar(max), BGN tinyint DEFAULT 1, Code_User int, Date_Update datetime DEFAULT getdate(), Save_Setting nvarchar(100), Code_Shobe int, Level_U tinyint DEFAULT 4, ACC_BGN tinyint DEFAULT 1)
GO
CREATE TABLE KD_Daste (Code_KD_Daste int NOT NULL PRIMARY KEY, Name_KD_Daste nvarchar(100), Code_SL_NoeG int, First_Code bigint, End_Code bigint, Code_SN int, Date_KD_Daste char(10), Matn_KD_Daste nvarchar(max), BGN tinyint DEFAULT 1, Code_User int, Date_Update datetime DEFAULT getdate(), Save_Setting nvarchar(100), Code_Shobe int, Level_U tinyint DEFAULT 4)
GO
CREATE TABLE KD_Ghabz (Code_KD_Ghabz bigint NOT NULL PRIMARY KEY, Code_KD_Daste int REFERENCES KD_Daste (Code_KD_Daste) ON DELETE CASCADE ON UPDATE CASCADE, SN_KD_Ghabz bigint, Code_KT bigint, Date_KD_Tahvil char(10), Matn_KD_Tahvil nvarchar(max), Date_KD_Tasvie char(10), Matn_KD_Tasvie nvarchar(max), Price_KD_Ghabz money, BGN tinyint DEFAULT 1, Code_User int, Date_Update datetime DEFAULT getdate(), Save_Setting nvarchar(100), Code_Shobe int, Level_U tinyint DEFAULT 4, ACC_BGN tinyint DEFAULT 1)
GO
CREATE TABLE S_Khadamat (Code_KHD bigint NOT NULL PRIMARY KEY, Date_KHD char(10), SN_KHD varchar(50), Code_KH bigint, Code_HS int, Code_KT bigint, Code_SL_Proje int, Name_KHD nvarchar(100), Tavasot nvarchar(100), Tel varchar(50), Takhfif_KHD money, Price_KHD money, Vazn money DEFAULT 1, Price_Kol money, Sharh_KHD nvarchar(max), BGM tinyint, Code_KD_Ghabz bigint, Date_KP char(10), SN_KH varchar(50), Code_CRM int, Code_C_Proje int, Sharh_KH nvarchar(max), Takhfif_KH money, IS_MAL bit, Price_Mal money, Price_Avarez money, Dore int, Date_KH char(10), BGN tinyint DEFAULT 1, Code_User int, Date_Update datetime DEFAULT getdate(), Save_Setting nvarchar(100), Code_Shobe int, Level_U tinyint DEFAULT 4, ACC_BGN tinyint DEFAULT 1)
GO
CREATE TABLE S_Khadamat_DTL (ID_KH int IDENTITY(1,1) PRIMARY KEY, Code_KHD bigint REFERENCES S_Khadamat (Code_KHD) ON DELETE CASCADE ON UPDATE CASCADE, Code_KHDS int, Sharh nvarchar(500), Num_KH float, Price money, Takhfif money, SN_KHS nvarchar(100), SN2_KHS nvarchar(100))
GO
-- needy
CREATE TABLE M_Madad (Code_M int NOT NULL PRIMARY KEY, Classe_M nvarchar(50), Code_KH bigint, Code_SL_Sahm int, Code_SL_Elat int, Code_SL_Vaziat int, Code_SL_Masir int, Code_SL_Maskan int, List_Khadamat varchar(max), Date_Etebar char(10), Date_Sabt_M char(10), Tel1_M varchar(50), Tel2_M varchar(50), Fax_M varchar(50), Mobile_M varchar(50), Radif int, ADD_Code int, ADD_Desc nvarchar(200), ADD_Pelak real, ADD_Vahed real, Location geography, Matn_M nvarchar(max), BGN tinyint DEFAULT 1, Code_User int, Date_Update datetime DEFAULT getdate(), Save_Setting nvarchar(100), Code_Shobe int, Level_U tinyint DEFAULT 4, Date_BGN char(10), Matn_BGN nvarchar(max), Code_SL_BGN int)
GO
CREATE TABLE M_Afrad (Code_MA bigint NOT NULL PRIMARY KEY, Code_M int REFERENCES M_Madad (Code_M) ON DELETE CASCADE ON UPDATE CASCADE, Code_MAM int, Name_M nvarchar(100), Fame_M nvarchar(100), Name_Father nvarchar(100), Code_Meli varchar(20), Shenasname varchar(20), Date_T char(10), IS_Man bit, IS_Sarparast bit, Code_SL_Nesbat int, Code_SL_Sahm int, Code_SL_Salamati int, Code_SL_Tahsilat int, Code_SL_Vaziat_MA int, Code_SL_Jop int, Mobile_MA varchar(50), FingerPrint varbinary(max), FingerPrintTag varchar(max), Matn_MA nvarchar(max), BGN tinyint DEFAULT 1, Code_User int, Date_Update datetime DEFAULT getdate(), Save_Setting nvarchar(100), Code_Shobe int, Level_U tinyint DEFAULT 4)
GO
CREATE TABLE M_Paziresh (Code_Paziresh int NOT NULL PRIMARY KEY, Date_Paziresh char(10), Code_SL_Mohageg int, Code_SL_Sahm int, Name_Paziresh nvarchar(100), Fame_Paziresh nvarchar(100), IS_MAN bit, Shenasname varchar(20), Father nvarchar(100), Code_Meli varchar(20), Date_Tavalod char(10), Mobile varchar(50), Hamsar nvarchar(100), Matn_Paziresh nvarchar(max), BGN tinyint DEFAULT 1, Code_User int, Date_Update datetime DEFAULT getdate(), Save_Setting nvarchar(100), Code_Shobe int, Level_U tinyint DEFAULT 4)
GO
CREATE TABLE M_Naghd (Code_M_Naghd bigint NOT NULL PRIMARY KEY, Date_M_Naghd char(10), Code_MA bigint, Price_M_Naghd money, Code_HS int, Code_SN int, Code_Bank int, Code_KH bigint, Code_K_Aytam int, Code_M_Mosavabe int, Code_M_Darkhast int, Code_M_HG int, Code_M_VAM int, Code_SL_Monasebat bigint, Noe_Naghd int, Noe_Pardakht tinyint, IS_Mostamari bit, Code_Ghabz bigint, Code_Fish varchar(50), Date_Fish char(10), Price_Check money, Babat_M_Naghd nvarchar(200), Finger_Hash varchar(500), Matn_M_Naghd nvarchar(max), BGN tinyint DEFAULT 1, Code_User int, Date_Update datetime DEFAULT getdate(), Save_Setting nvarchar(100), Code_Shobe int, Level_U tinyint DEFAULT 4, ACC_BGN tinyint DEFAULT 1)
GO
CREATE TABLE M_Havale (Code_MAH bigint NOT NULL PRIMARY KEY, Date_MAH char(10), SN_MAH varchar(50), Code_MA bigint, Code_TC int, Code_Shobe_ACC bigint, Code_Personel_ACC bigint, Code_HS int, Code_M_Mosavabe int, IS_Faktor int, Price_Kol money, Date_Tahvil char(10), Date_TG char(10), Sharh_MAH nvarchar(max), BGN tinyint DEFAULT 1, Code_User int, Date_Update datetime DEFAULT getdate(), Save_Setting nvarchar(100), Code_Shobe int, Level_U tinyint DEFAULT 4, ACC_BGN tinyint DEFAULT 1, Noe_Faktor tinyint DEFAULT 0)
GO
CREATE TABLE M_Taghvim (Date_M_Taghvim char(10) NOT NULL PRIMARY KEY, Afrad int, Code_User int, Date_Update datetime DEFAULT getdate())
GO
CREATE TABLE M_Havale_DTL (ID_MAH int IDENTITY(1,1) PRIMARY KEY, Code_MAH bigint REFERENCES M_Havale (Code_MAH) ON DELETE CASCADE ON UPDATE CASCADE, Code_Dore smallint, Code_AN int, Code_K int, Sharh_K nvarchar(max), Code_VH int, Num_F float, Zarib float, Price money)
GO
CREATE TABLE M_Sabad (Code_Sabad int NOT NULL PRIMARY KEY, Sharh_Sabad nvarchar(max), BGN tinyint DEFAULT 1, Code_User int, Date_Update datetime DEFAULT getdate(), Save_Setting nvarchar(100), Code_Shobe int, Level_U tinyint DEFAULT 4)
GO
CREATE TABLE M_Sabad_DTL (ID_Sabad int IDENTITY(1,1) PRIMARY KEY, Code_Sabad int, Code_AN int, Code_K int, Sharh_K nvarchar(max), Code_VH int, Num_F float, Zarib float, Price money)
GO
CREATE TABLE M_Other (Code_M_Other bigint NOT NULL PRIMARY KEY, Date_M_Other char(10), Code_MA bigint, Price_M_Other money, Code_HS int, Code_KH bigint, Code_TC int, Code_SL_Other bigint, Matn_M_Other nvarchar(max), BGN tinyint DEFAULT 1, Code_User int, Date_Update datetime DEFAULT getdate(), Save_Setting nvarchar(100), Code_Shobe int, Level_U tinyint DEFAULT 4, ACC_BGN tinyint DEFAULT 1)
GO
CREATE TABLE M_Darkhast (Code_M_Darkhast int NOT NULL PRIMARY KEY, Date_M_Darkhast char(10), Code_MA bigint, Price_M_Darkhast money, Code_Sl_Noe int, Code_SL_Natije int, Z_List_Darkhast varchar(max), Matn_M_Darkhast nvarchar(max), BGN tinyint DEFAULT 1, Code_User int, Date_Update datetime DEFAULT getdate(), Save_Setting nvarchar(100), Code_Shobe int, Level_U tinyint DEFAULT 4)
GO
CREATE TABLE M_Mosavabe (Code_M_Mosavabe int NOT NULL PRIMARY KEY, Date_M_Mosavabe char(10), Code_M_Darkhast int, Code_MA bigint, Price_M_Mosavabe money, Code_SL_Natije int, Z_List_Mosavabe varchar(max), Matn_M_Mosavabe nvarchar(max), BGN tinyint DEFAULT 1, Code_User int, Date_Update datetime DEFAULT getdate(), Save_Setting nvarchar(100), Code_Shobe int, Level_U tinyint DEFAULT 4)
GO
CREATE TABLE M_Doctor (Code_Dr int NOT NULL PRIMARY KEY, Name_Dr nvarchar(100), Code_SL_Onvan int, Code_KH bigint, Code_SL_Takhasos int, Code_SL_Hosbital int, Date_Dr1 char(10), Date_Dr2 char(10), Code_HS int, WorkTime nvarchar(200), Paziresh int, Tel1 varchar(50), Tel2 varchar(50), Mobile varchar(50), Email varchar(100), ADD_Code int, ADD_Desc nvarchar(200), ADD_Pelak real, ADD_Vahed real, Location geography, Dr_S_0 bit, Dr_S_1 bit, Dr_S_2 bit, Dr_S_3 bit, Dr_S_4 bit, Dr_S_5 bit, Dr_S_6 bit, Dr_Z_0 bit, Dr_Z_1 bit, Dr_Z_2 bit, Dr_Z_3 bit, Dr_Z_4 bit, Dr_Z_5 bit, Dr_Z_6 bit, Matn_Dr nvarchar(max), BGN tinyint DEFAULT 1, Code_User int, Date_Update datetime DEFAULT getdate(), Save_Setting nvarchar(100), Code_Shobe int, Level_U tinyint DEFAULT 4)
GO
CREATE TABLE M_Darman (Code_M_Darman bigint NOT NULL PRIMARY KEY, Date_M_Darman char(10), Code_MA bigint, Code_KH bigint, Code_Dr int, Code_HS int, Code_Ghabz bigint, Price_M_Darman money, Price_M_Darman2 money, Tashkhis nvarchar(500), Matn_M_Darman nvarchar(max), BGN tinyint DEFAULT 1, Code_User int, Date_Update datetime DEFAULT getdate(), Save_Setting nvarchar(100), Code_Shobe int, Level_U tinyint DEFAULT 4, ACC_BGN tinyint DEFAULT 1)
GO
CREATE TABLE M_Madarek (Code_SMD int NOT NULL PRIMARY KEY, Date_SMD char(10), Code_MA bigint, Code_KH bigint, Code_SL_Noe int, Code_SL_Mohal int, Matn_SMD nvarchar(max), BGN tinyint DEFAULT 1, Code_User int, Date_Update datetime DEFAULT getdate(), Save_Setting nvarchar(100), Code_Shobe int, Level_U tinyint DEFAULT 4)
GO
CREATE TABLE M_Tahghigh (Code_Tahghigh int NOT NULL PRIMARY KEY, Date_Tahghigh char(10), Date_Etebar char(10), Code_MA bigint, Code_KH bigint, Code_SL_Mohageg int, Code_SL_Natije int, Code_SL_TG_Elat int, Code_SL_TG_Noe int, Code_SL_TG_Mafogh int, Code_SL_TG_Erja int, Date_Bazdid char(10), Vaziat_Bazdid tinyint, Noe_Hemayat tinyint, Bazdid_Sharh nvarchar(max), Bazdid_Taghir nvarchar(max), Bazdid_Pishnahad nvarchar(max), Nazar_Mafogh tinyint, Mafogh_Adam nvarchar(max), Mafogh_Sharh nvarchar(max), Matn_Tahghigh nvarchar(max), BGN tinyint DEFAULT 1, Code_User int, Date_Update datetime DEFAULT getdate(), Save_Setting nvarchar(100), Code_Shobe int, Level_U tinyint DEFAULT 4)
GO
CREATE TABLE M_Tahsili (Code_Tahsili int NOT NULL PRIMARY KEY, Date_Tahsili char(10), Code_MA bigint, Code_SL_Paye_Tahsil int, Code_SL_Reshte int, Code_SL_Amozehgah int, Sal_Amozesh nvarchar(20), Doros_Zaif nvarchar(500), Moadel float, Vahed_Pas int, Vahed_Rad int, Matn_Tahsili nvarchar(max), BGN tinyint DEFAULT 1, Code_User int, Date_Update datetime DEFAULT getdate(), Save_Setting nvarchar(100), Code_Shobe int, Level_U tinyint DEFAULT 4)
GO
CREATE TABLE M_Amozeshgah (Code_Amozeshgah int NOT NULL PRIMARY KEY, Name_Amozeshgah nvarchar(100), Nahie_Amozeshgah nvarchar(100), Tel_Amozeshgah varchar(50), ADD_Amozeshgah nvarchar(500), BGN tinyint DEFAULT 1, Code_User int, Date_Update datetime DEFAULT getdate(), Save_Setting nvarchar(100), Code_Shobe int, Level_U tinyint DEFAULT 4)
GO
CREATE TABLE M_Avamel (Code_M_Avamel int NOT NULL PRIMARY KEY, Name_M_Avamel nvarchar(100), Price_M_Avamel money, Price_M_Furmul money, Formul_M_Avamel nvarchar(max), Code_HS int, Date_M_Avamel_AZ char(10), Date_M_Avamel_TA char(10), Num_Aele_Az int, Num_Aele_Ta int, Z_List_Sahm varchar(max), Z_List_Vaziat varchar(max), Z_List_Khadamat varchar(max), Z_List_Formul varchar(max), Matn_M_Avamel nvarchar(max), BGN tinyint DEFAULT 1, Code_User int, Date_Update datetime DEFAULT getdate(), Save_Setting nvarchar(100), Code_Shobe int, Level_U tinyint DEFAULT 4)
GO
CREATE TABLE M_Kasr (Code_M_Kasr int NOT NULL PRIMARY KEY, Date_M_Kasr char(10), Code_MA bigint, Code_KH bigint, Price_M_Kasr money, Noe_Kasr tinyint, Code_HS int, Code_SL_Kasr int, Code_M_Mosavabe int, Code_M_HG int, Date_M_Kasr_AZ char(10), Date_M_Kasr_TA char(10), Num_Mah tinyint, Matn_M_Kasr nvarchar(max), BGN tinyint DEFAULT 1, Code_User int, Date_Update datetime DEFAULT getdate(), Save_Setting nvarchar(100), Code_Shobe int, Level_U tinyint DEFAULT 4)
GO
CREATE TABLE M_HG_Zakhire (Code_Zakhire int NOT NULL PRIMARY KEY, Name_Zakhire nvarchar(100), Aele_Zakhire int, Price_Zakhire money, Matn_Zakhire nvarchar(max), BGN tinyint DEFAULT 1, Code_User int, Date_Update datetime DEFAULT getdate(), Save_Setting nvarchar(100), Code_Shobe int, Level_U tinyint DEFAULT 4)
GO
CREATE TABLE M_HG (Code_M_HG bigint NOT NULL PRIMARY KEY, Date_M_HG char(10), Code_M int, Price_M_HG money, Matn_M_HG nvarchar(max), Date_M_HG_P char(10), Matn_Blocke nvarchar(500), Code_M_Vam int, BGN tinyint DEFAULT 1, Code_User int, Date_Update datetime DEFAULT getdate(), Save_Setting nvarchar(100), Code_Shobe int, Level_U tinyint DEFAULT 4, ACC_BGN tinyint DEFAULT 1)
GO
CREATE TABLE M_HG_DTL (ID_M_HG int IDENTITY(1,1) PRIMARY KEY, Code_M_HG bigint REFERENCES M_HG (Code_M_HG) ON DELETE CASCADE ON UPDATE CASCADE, Title_HG nvarchar(100), Code_HS_M int, Price money, Code_M_Kasr int, Code_K_Aytam int, Code_M_Avamel int, Code_Zakhire int)
GO
CREATE TABLE M_Vam (Code_M_Vam int NOT NULL PRIMARY KEY, Date_M_Vam char(10), Code_MA bigint, Code_HS int, Code_M_Mosavabe int, Price_M_Vam money, Price_M_Baz money, Num_Gest int, Date_M_Gest char(10), Code_SL_Shive int, Matn_M_Vam nvarchar(max), BGN tinyint DEFAULT 1, Code_User int, Date_Update datetime DEFAULT getdate(), Save_Setting nvarchar(100), Code_Shobe int, Level_U tinyint DEFAULT 4, ACC_BGN tinyint DEFAULT 1)
GO
CREATE TABLE M_Vam_G (ID_G_Vam int IDENTITY(1,1) PRIMARY KEY, Code_G_Vam int, Code_M_VAM int REFERENCES M_Vam (Code_M_Vam) ON DELETE CASCADE ON UPDATE CASCADE, Price_G_Vam money, Date_G_Vam char(10), Date_G_Pardakht char(10), Code_SN int, Matn_G_Vam nvarchar(max), BGN tinyint DEFAULT 1, Code_User int, Date_Update datetime DEFAULT getdate(), Save_Setting nvarchar(100), Code_Shobe int, Level_U tinyint DEFAULT 4, ACC_BGN tinyint DEFAULT 1)
GO
CREATE TABLE M_Vam_Kasr (Code_M_Vam_Kasr int NOT NULL PRIMARY KEY, Date_M_Vam_Kasr char(10), Code_MA bigint, Price_M_Vam_Kasr money, Code_HS int, Code_SN int, Noe_Kasr tinyint, Matn_M_Vam_Kasr nvarchar(max), BGN tinyint DEFAULT 1, Code_User int, Date_Update datetime DEFAULT getdate(), Save_Setting nvarchar(100), Code_Shobe int, Level_U tinyint DEFAULT 4)
GO
CREATE TABLE M_Class (Code_Class int NOT NULL PRIMARY KEY, Name_Class nvarchar(100), Date_Class char(10), Code_SL_ClassType int, Jalase_Class int, Modat_Class int, Gheybat_Class int, Jens_Class tinyint, Price_Class money, Matn_Class nvarchar(max), BGN tinyint DEFAULT 1, Code_User int, Date_Update datetime DEFAULT getdate(), Save_Setting nvarchar(100), Code_Shobe int, Level_U tinyint DEFAULT 4)
GO
CREATE TABLE M_Class_Item (ID_Class int IDENTITY(1,1) PRIMARY KEY, Code_Class int, Code_MA bigint, Name_MA nvarchar(100), Matn_Class_Item nvarchar(max))
GO
CREATE TABLE M_Class_Attendance (Code_Class_Attendance int NOT NULL PRIMARY KEY, Code_Class int, Date_Class_Attendance char(10), Matn_Class_Attendance nvarchar(max), BGN tinyint DEFAULT 1, Code_User int, Date_Update datetime DEFAULT getdate(), Save_Setting nvarchar(100), Code_Shobe int, Level_U tinyint DEFAULT 4)
GO
CREATE TABLE M_Class_Attendance_Item (ID_Class_Attendance int IDENTITY(1,1) PRIMARY KEY, Code_Class_Attendance int, Code_MA bigint, IS_Hozor bit, Matn_Attendance nvarchar(max))
GO
CREATE TABLE M_Transfer (Code_Transfer int NOT NULL PRIMARY KEY, Date_Transfer char(10), Code_M int, Code_SL_Transfer int, Code_Shobe_List int, Price_Kol money, IS_BGN bit, Matn_Transfer nvarchar(max), BGN tinyint DEFAULT 1, Code_User int, Date_Update datetime DEFAULT getdate(), Save_Setting nvarchar(100), Code_Shobe int, Level_U tinyint DEFAULT 4)
GO
CREATE TABLE M_Transfer_Get (Code_Get int NOT NULL PRIMARY KEY, Date_Get char(10), Date_Send char(10), Code_M_First int, Code_M int, Code_Shobe_First int, Code_SL_Transfer int, Matn_Get nvarchar(max), BGN tinyint DEFAULT 1, Code_User int, Date_Update datetime DEFAULT getdate(), Save_Setting nvarchar(100), Code_Shobe int, Level_U tinyint DEFAULT 4)
GO
-- secretariat, notes, referrals, calls, meetings
CREATE TABLE AN_Send (Code_ANS int NOT NULL PRIMARY KEY, Code_Dabir varchar(50), Date_ANS char(10), Code_TC int, Code_KH bigint, Code_MA bigint, Code_User_E int, Code_User_D int, Code_SL_Mozo int, Code_SL_Noe_Send int, KeyMatn nvarchar(max), Atf nvarchar(200), Peyro nvarchar(200), Foriat_ANS tinyint, Security_ANS tinyint, BGM tinyint, ID_Send bigint, BGN tinyint DEFAULT 1, Code_User int, Date_Update datetime DEFAULT getdate(), Save_Setting nvarchar(100), Code_Shobe int, Level_U tinyint DEFAULT 4)
GO
CREATE TABLE AN_Recive (Code_ANR int NOT NULL PRIMARY KEY, Code_Dabir varchar(50), SN_ANR nvarchar(50), Date_ANR char(10), Date_ANR_S char(10), Code_TC int, Code_KH bigint, Code_MA bigint, Code_User_D int, Code_SL_Mozo int, Code_SL_Mohal int, Code_SL_Noe_Send int, KeyMatn nvarchar(max), Matn_ANR nvarchar(max), Atf nvarchar(200), Peyro nvarchar(200), Foriat_ANR tinyint, Security_ANR tinyint, BGM tinyint, BGN tinyint DEFAULT 1, Code_User int, Date_Update datetime DEFAULT getdate(), Save_Setting nvarchar(100), Code_Shobe int, Level_U tinyint DEFAULT 4)
GO
CREATE TABLE AN_Copy (ID_ANC int IDENTITY(1,1) PRIMARY KEY, Code_ANS int, Code_ANR int, Code_TC int, Code_User int, Matn_ANC nvarchar(max))
GO
CREATE TABLE AN_Docs (ID_AD int IDENTITY(1,1) PRIMARY KEY, Code_ANS int, Date_Edit datetime, KeyExport varchar(200), G_ID varchar(200), Data varbinary(max))
GO
CREATE TABLE AN_Jalase (Code_AN_Jalase int NOT NULL PRIMARY KEY, Name_AN_Jalase nvarchar(100), Date_AN_Jalase char(10), Date_H_Sabt char(10), Code_SL_Hamayesh int, Makan_AN_Jalase nvarchar(200), Mozo_AN_Jalase nvarchar(500), Code_User_Rais int, List_Davat varchar(max), Matn_AN_Jalase nvarchar(max), BGN tinyint DEFAULT 1, Code_User int, Date_Update datetime DEFAULT getdate(), Save_Setting nvarchar(100), Code_Shobe int, Level_U tinyint DEFAULT 4)
GO
CREATE TABLE AN_Jalase_DTL (ID_AJ int IDENTITY(1,1) PRIMARY KEY, Code_AN_Jalase int, Code_KH bigint, Code_MA bigint, Code_TC int, Hozor_Noe tinyint, Survey tinyint, Matn_AN_Jalase_DTL nvarchar(max))
GO
CREATE TABLE H_Hamayesh (Code_H_Hamayesh int NOT NULL PRIMARY KEY, Name_H_Hamayesh nvarchar(100), Date_H_Hamayesh char(10), Date_H_Sabt char(10), Code_SL_Hamayesh int, Makan_H_Hamayesh nvarchar(200), Mozo_H_Hamayesh nvarchar(500), Code_User_Rais int, List_Davat varchar(max), Matn_H_Hamayesh nvarchar(max), BGN tinyint DEFAULT 1, Code_User int, Date_Update datetime DEFAULT getdate(), Save_Setting nvarchar(100), Code_Shobe int, Level_U tinyint DEFAULT 4)
GO
CREATE TABLE H_Hamayesh_DTL (ID_HH int IDENTITY(1,1) PRIMARY KEY, Code_H_Hamayesh int, Code_KH bigint, Code_MA bigint, Code_TC int, Hozor_Noe tinyint, Survey tinyint, Matn_Hamayesh_DTL nvarchar(max))
GO
CREATE TABLE R_Note (Code_R_Note int NOT NULL PRIMARY KEY, Date_R_Note char(10), Time_R_Note datetime, Onvan_R_Note nvarchar(200), Code_User_Note int, Fori_R_Note tinyint, Security_R_Note tinyint, is_Read bit, BGS tinyint, Code_R_Tamas int, Matn_R_Note nvarchar(max), BGN tinyint DEFAULT 1, Code_User int, Date_Update datetime DEFAULT getdate(), Save_Setting nvarchar(100), Code_Shobe int, Level_U tinyint DEFAULT 4)
GO
CREATE TABLE R_Erja (Code_R_Erja int IDENTITY(1,1) PRIMARY KEY, Code_Erja int, Date_R_Erja char(10), Code_User_Erja int, Code_SL_Mozo int, Code_R_Tamas int, Fori_R_Erja tinyint, Security_R_Erja tinyint, is_Read bit, BGS tinyint, Matn_R_Erja nvarchar(max), BGN tinyint DEFAULT 1, Code_User int, Date_Update datetime DEFAULT getdate(), Save_Setting nvarchar(100), Code_Shobe int, Level_U tinyint DEFAULT 4)
GO
CREATE TABLE R_Paraf (Code_R_Paraf int IDENTITY(1,1) PRIMARY KEY, Code_R_Note int, Code_Erja int, Date_R_Paraf char(10), Time_R_Paraf datetime, Is_Read bit, Matn_R_Paraf nvarchar(max), BGN tinyint DEFAULT 1, Code_User int, Date_Update datetime DEFAULT getdate(), Save_Setting nvarchar(100), Code_Shobe int, Level_U tinyint DEFAULT 4)
GO
CREATE TABLE R_Event (ID_Event int IDENTITY(1,1) PRIMARY KEY, Code_User int, Noe_Event int, Status_Event tinyint, Date_Event datetime DEFAULT getdate(), Fori_Event tinyint, Code_ANS int, Code_ANR int, Code_Mail int, Code_R_Note int, Code_R_Paraf int, ID_RCV bigint, ID_Send bigint, ID_Event_G int, Date_Recive datetime, SysRecive nvarchar(100), Matn_Event nvarchar(max))
GO
CREATE TABLE R_Tamas (Code_R_Tamas int NOT NULL PRIMARY KEY, Date_R_Tamas char(10), Time_R_Tamas datetime, Name_R_Tamas nvarchar(100), Tel_R_Tamas varchar(50), Code_SL_Noe int, Code_SL_Elat int, Code_SL_Natije int, Code_KH bigint, Code_MA bigint, Code_TC int, Matn_R_Tamas nvarchar(max), Code_IT int, Date_IT char(10), Time_IT datetime, Tel_IT varchar(50), Noe_IT int, Fori tinyint, Security tinyint, Code_C_Elat int, Code_C_Natije int, Code_C_Proje int, Code_CU int, Matn nvarchar(max), BGN tinyint DEFAULT 1, Code_User int, Date_Update datetime DEFAULT getdate(), Save_Setting nvarchar(100), Code_Shobe int, Level_U tinyint DEFAULT 4)
GO
-- contacts (older tables)
CREATE TABLE C_Contact (Code_CU int NOT NULL PRIMARY KEY, Code_CRM int, Onvan nvarchar(50), Name_CU nvarchar(100), Fame_CU nvarchar(100), Name_CRM nvarchar(100), Fame_CRM nvarchar(100), Date_T char(10), Tel varchar(50), Tel2 varchar(50), Fax varchar(50), Mobile varchar(50), Add_CRM nvarchar(500), Email varchar(100), Site varchar(100), Code_Co int, Code_C_Madrak int, Code_C_Groh int, Code_C_Noe int, Code_C_City int, Code_C_First int, Code_C_Tamas int, Code_C_Soft int, Code_C_Semat int, Matn nvarchar(max), BGN tinyint DEFAULT 1, Code_User int, Date_Update datetime DEFAULT getdate())
GO
CREATE TABLE C_Company (Code_Co int NOT NULL PRIMARY KEY, Name_Co nvarchar(100), Code_PCo varchar(50), Tel varchar(50), Tel2 varchar(50), Fax varchar(50), Mobile varchar(50), Add_CRM nvarchar(500), Email varchar(100), Site varchar(100), Code_C_City int, Matn nvarchar(max), BGN tinyint DEFAULT 1, Code_User int, Date_Update datetime DEFAULT getdate())
GO
CREATE TABLE C_City (Code_C_City int NOT NULL PRIMARY KEY, Name_C_City nvarchar(100))
GO
-- the call card (Frm_E_Tamas) reads a call's reason, result and project by these names: the base lists' entries, 0 for none
CREATE VIEW C_Elat AS SELECT Code_ST_Child AS Code_C_Elat, Name_ST_Child AS Name_C_Elat FROM ST_Child UNION ALL SELECT 0, N''
GO
CREATE TABLE C_First (Code_C_First int NOT NULL PRIMARY KEY, Name_C_First nvarchar(100))
GO
CREATE TABLE C_Groh (Code_C_Groh int NOT NULL PRIMARY KEY, Name_C_Groh nvarchar(100))
GO
CREATE TABLE C_Madrak (Code_C_Madrak int NOT NULL PRIMARY KEY, Name_C_Madrak nvarchar(100))
GO
CREATE VIEW C_Natije AS SELECT Code_ST_Child AS Code_C_Natije, Name_ST_Child AS Name_C_Natije FROM ST_Child UNION ALL SELECT 0, N''
GO
CREATE TABLE C_Noe (Code_C_Noe int NOT NULL PRIMARY KEY, Name_C_Noe nvarchar(100))
GO
CREATE VIEW C_Proje AS SELECT Code_ST_Child AS Code_C_Proje, Name_ST_Child AS Name_C_Proje FROM ST_Child UNION ALL SELECT 0, N''
GO
CREATE TABLE C_Semat (Code_C_Semat int NOT NULL PRIMARY KEY, Name_C_Semat nvarchar(100))
GO
CREATE TABLE C_Tamas (Code_C_Tamas int NOT NULL PRIMARY KEY, Name_C_Tamas nvarchar(100))
GO
CREATE TABLE C_Rezayat (Code_ER int NOT NULL PRIMARY KEY, Date_ER char(10), Code_MA bigint, Code_SL_Nesbat int, Name_ER nvarchar(100), Fame_ER nvarchar(100), Name_Father nvarchar(100), Code_Shenasname varchar(20), Date_Tavalod char(10), Mohal_Tavalod nvarchar(100), Code_KHeli varchar(20), Code_KHahzar varchar(50), ADD_ER nvarchar(500), Tel_ER varchar(50), Mobile_ER varchar(50), Pic varbinary(max), Matn_ER nvarchar(max), BGN tinyint DEFAULT 1, Code_User int, Date_Update datetime DEFAULT getdate(), Save_Setting nvarchar(100), Code_Shobe int, Level_U tinyint DEFAULT 4)
GO
CREATE TABLE KH_Setting (Dore int NOT NULL PRIMARY KEY, Darsad_Mal money, Darsad_Avarez money)
GO
CREATE TABLE KH_Vahed (Code_SL_Vahed int NOT NULL PRIMARY KEY, Name_KH_Vahed nvarchar(100))
GO
CREATE TABLE KH_T_Hazine (Code_AHZ int NOT NULL PRIMARY KEY, Name_AHZ nvarchar(100), Ravesh tinyint, Darsad money, Noe tinyint)
GO
CREATE TABLE KH_Hazine (ID_HZ int IDENTITY(1,1) PRIMARY KEY, Code_KH bigint, Code_AHZ int, Name_FHZ nvarchar(200), Price_H money)
GO
CREATE TABLE KH_T_Vizitor (Code_AV int NOT NULL PRIMARY KEY, Name_AV nvarchar(100), Ravesh tinyint, Darsad money, Noe tinyint, Vaset nvarchar(100), chap bit)
GO
CREATE TABLE KH_Vizit (ID_VZ int IDENTITY(1,1) PRIMARY KEY, Code_KH bigint, Code_AV int)
GO
-- sms, email, android
CREATE TABLE SMS_Send (ID_Send int IDENTITY(1,1) PRIMARY KEY, Code_User int, Code_SMS bigint, Noe_CRM int, Onvan nvarchar(50), Mobile varchar(50), Matn_Send nvarchar(max), Matn_Rcv nvarchar(max), Date_Send datetime DEFAULT getdate(), Noe_Form int, Refrence varchar(100), BGN tinyint DEFAULT 1)
GO
CREATE TABLE SMS_Recive (ID_RCV int IDENTITY(1,1) PRIMARY KEY, Mobile varchar(50), Matn_Rcv nvarchar(max), Code_SMS bigint, Date_Recive datetime DEFAULT getdate(), Noe_Form int)
GO
CREATE TABLE Email_Recive (Code_Mail int IDENTITY(1,1) PRIMARY KEY, From_Mail varchar(200), To_Mail varchar(200), Name_Mail nvarchar(200), Subject_Mail nvarchar(500), Matn_Mail nvarchar(max), Date_Recive datetime DEFAULT getdate())
GO
CREATE TABLE Android_Users (Code_U_Android int NOT NULL PRIMARY KEY, Name_U_Android nvarchar(100), Pass_User varchar(100), ID_S varchar(500), Code_KT bigint, Code_SN int, Code_SL_Mohaghegh bigint, IS_GPS_Location bit, IS_Ghabz bit, IS_Edit_Price bit, IS_Takhlie bit, IS_Takhlie_New bit, IS_Naghd bit, IS_Edit_Address bit, IS_Tahghigh bit, Code_User_Save int, List_Users varchar(max), Pic_User varbinary(max), DateUpdate datetime, BGN tinyint DEFAULT 1, Code_User int, Code_Shobe int, Level_U tinyint DEFAULT 4)
GO
CREATE TABLE Android_Setting (ID_AS smallint NOT NULL PRIMARY KEY, Last_Version smallint, Minimum_Version smallint, CharityID varchar(100), DateUpdate datetime)
GO
CREATE TABLE Android_Chat (ID_Chat int IDENTITY(1,1) PRIMARY KEY, Code_User int, Code_U_Android int, Matn_Message nvarchar(max), IS_U bit, Status tinyint, Date_Create datetime DEFAULT getdate(), Date_Recive datetime, Date_Read datetime)
GO
CREATE TABLE Android_GPS (ID_GPS int IDENTITY(1,1) PRIMARY KEY, Code_U_Android int, Location_GPS geography, DateUpdate datetime DEFAULT getdate())
GO
CREATE TABLE Android_Logins (ID_Login int IDENTITY(1,1) PRIMARY KEY, Code_U_Android int, IP_Login varchar(50), DateUpdate datetime DEFAULT getdate())
GO
CREATE TABLE Android_Invalid (ID_Invalid int IDENTITY(1,1) PRIMARY KEY, Code_Invalid varchar(50), Pass_Invalid varchar(100), IP_Invalid varchar(50), DateUpdate datetime DEFAULT getdate())
GO
CREATE TABLE TMP_Finger (Code_Personel int NOT NULL PRIMARY KEY, Template varbinary(max))
GO
-- accounts and payments
CREATE TABLE S_Pardakht (Code_S_Pardakht bigint NOT NULL PRIMARY KEY, Date_S_Pardakht char(10), Noe_S_Pardakht tinyint, Type_Bed tinyint, Type_Bes tinyint, Code_HS int, Code_TC int, Code_SN int, Code_Bank int, Code_KT bigint, Code_Shobe_Bed int, Code_Personel_Bed int, Code_HS_Bes int, Code_TC_Bes int, Code_SN_Bes int, Code_Bank_Bes int, Code_KT_Bes int, Code_Shobe_Bes int, Code_Personel_Bes int, Price_S_Pardakht money, Code_Ghabz bigint, Code_Fish varchar(50), Date_Fish char(10), Code_Hesab varchar(50), Price_Check money, Bank nvarchar(100), Code_SL_Bank bigint, Code_S_Pardakht_CH bigint, Code_K_Naghd_CH bigint, Error_Type int, Error_String nvarchar(500), Matn_S_Pardakht nvarchar(max), BGN tinyint DEFAULT 1, Code_User int, Date_Update datetime DEFAULT getdate(), Save_Setting nvarchar(100), Code_Shobe int, Level_U tinyint DEFAULT 4, ACC_BGN tinyint DEFAULT 1)
GO
CREATE TABLE S_Pardakht_Check (Code_Check bigint NOT NULL PRIMARY KEY, Code_S_Pardakht bigint, Date_Check char(10), Noe_Check tinyint, Matn_Check nvarchar(max), BGN tinyint DEFAULT 1, Code_User int, Date_Update datetime DEFAULT getdate(), Save_Setting nvarchar(100), Code_Shobe int, Level_U tinyint DEFAULT 4, ACC_BGN tinyint DEFAULT 1)
GO
CREATE TABLE S_Daryaft (Code_S_Daryaft bigint NOT NULL PRIMARY KEY, Date_S_Daryaft char(10), Noe_S_Daryaft tinyint, Code_HS int, Code_SN int, Code_Bank int, Price_S_Daryaft money, Code_Ghabz bigint, Code_Fish varchar(50), Date_Fish char(10), Code_Hesab varchar(50), Price_Check money, Bank nvarchar(100), Code_SL_Bank bigint, Matn_S_Daryaft nvarchar(max), BGN tinyint DEFAULT 1, Code_User int, Date_Update datetime DEFAULT getdate(), Save_Setting nvarchar(100), Code_Shobe int, Level_U tinyint DEFAULT 4, ACC_BGN tinyint DEFAULT 1)
GO
CREATE TABLE S_Check_Daste (Code_S_Daste int NOT NULL PRIMARY KEY, Name_S_Daste nvarchar(100), Code_Bank int, Date_S_Daste char(10), First_SN bigint, End_SN bigint, Matn_S_Daste nvarchar(max), BGN tinyint DEFAULT 1, Code_User int, Date_Update datetime DEFAULT getdate(), Save_Setting nvarchar(100), Code_Shobe int, Level_U tinyint DEFAULT 4)
GO
CREATE TABLE S_Check (Code_S_Check bigint NOT NULL PRIMARY KEY, Code_S_Daste int REFERENCES S_Check_Daste (Code_S_Daste) ON DELETE CASCADE ON UPDATE CASCADE, SN_S_Check varchar(50), Code_S_Pardakht bigint, Code_M_Naghd bigint, BGN tinyint DEFAULT 1, Code_User int, Date_Update datetime DEFAULT getdate(), Save_Setting nvarchar(100), Code_Shobe int, Level_U tinyint DEFAULT 4)
GO
-- warehouse
CREATE TABLE A_T_Dore (Code_Dore smallint NOT NULL PRIMARY KEY, Name_Dore nvarchar(100), Data_Dore nvarchar(100), BGN tinyint DEFAULT 1, Date_Update datetime DEFAULT getdate())
GO
CREATE TABLE A_T_Anbar (Code_AN int NOT NULL PRIMARY KEY, Name_AN nvarchar(100), Noe_Anbar tinyint, Code_A_Masol int, Matn nvarchar(max), BGN tinyint DEFAULT 1, Code_User int, Date_Update datetime DEFAULT getdate(), Save_Setting nvarchar(100), Code_Shobe int, Level_U tinyint DEFAULT 4)
GO
CREATE TABLE A_T_Groh (Code_A_T_Groh int NOT NULL PRIMARY KEY, Name_A_T_Groh nvarchar(100), Code_A_GH int, NG varchar(200))
GO
CREATE TABLE A_T_Kala (Code_K int NOT NULL PRIMARY KEY, Name_K nvarchar(100), SN_K varchar(50), Name_KE nvarchar(100), Matn nvarchar(max), Min_K money, Max_K money, Had_K money, Code_VH int, Code_AT int, Code_A_KNoe int, Code_A_T_Groh int, BGN tinyint DEFAULT 1, Price_Pish money, Code_User int, Date_Update datetime DEFAULT getdate(), Save_Setting nvarchar(100), Code_Shobe int, Level_U tinyint DEFAULT 4)
GO
CREATE TABLE A_Eftetahie (Code_AE int NOT NULL PRIMARY KEY, Date_EF char(10), Code_AN int, Code_K int, Code_VH int, Num_F float, Price money, BGN tinyint DEFAULT 1, Code_User int, Date_Update datetime DEFAULT getdate(), Save_Setting nvarchar(100), Code_Shobe int, Level_U tinyint DEFAULT 4)
GO
-- functions: names by code
CREATE FUNCTION dbo.Get_Child (@Code bigint) RETURNS nvarchar(200) AS
BEGIN
DECLARE @R nvarchar(200)
SELECT @R = Name_ST_Child FROM ST_Child WHERE Code_ST_Child = @Code
RETURN @R
END
GO
CREATE FUNCTION dbo.Get_Name_HS (@Code bigint) RETURNS nvarchar(200) AS
BEGIN
DECLARE @R nvarchar(200)
SELECT @R = Name_HS FROM S_Hesab WHERE Code_HS = @Code
RETURN @R
END
GO
CREATE FUNCTION dbo.H_Name_Hesab (@ACC varchar(50), @Dore int) RETURNS nvarchar(200) AS
BEGIN
DECLARE @R nvarchar(200)
SELECT @R = Name_HS FROM S_Hesab WHERE Code_ACC = @ACC
RETURN @R
END
GO
CREATE FUNCTION dbo.Get_Name_MA (@Code bigint) RETURNS nvarchar(200) AS
BEGIN
DECLARE @R nvarchar(200)
SELECT @R = Name_M + ' ' + Fame_M FROM M_Afrad WHERE Code_MA = @Code
RETURN @R
END
GO
CREATE FUNCTION dbo.Get_Name_M (@Code bigint) RETURNS nvarchar(200) AS
BEGIN
DECLARE @R nvarchar(200)
DECLARE @C bigint
SELECT @C = MIN(Code_MA) FROM M_Afrad WHERE Code_M = @Code AND IS_Sarparast = 1
IF @C IS NULL SELECT @C = MIN(Code_MA) FROM M_Afrad WHERE Code_M = @Code
SELECT @R = Name_M + ' ' + Fame_M FROM M_Afrad WHERE Code_MA = @C
RETURN @R
END
GO
CREATE FUNCTION dbo.Get_Afrad (@Code bigint) RETURNS int AS
BEGIN
DECLARE @R int
SELECT @R = COUNT(*) FROM M_Afrad WHERE Code_M = @Code AND BGN = 1
RETURN @R
END
GO
CREATE FUNCTION dbo.Get_Name_KH (@Code bigint) RETURNS nvarchar(200) AS
BEGIN
DECLARE @R nvarchar(200)
SELECT @R = Name_KH + ' ' + Fame_KH FROM K_Khayer WHERE Code_KH = @Code
RETURN @R
END
GO
CREATE FUNCTION dbo.Get_Name_KT (@Code bigint) RETURNS nvarchar(200) AS
BEGIN
DECLARE @R nvarchar(200)
SELECT @R = Name_KT + ' ' + Fame_KT FROM S_Tahsildar WHERE Code_KT = @Code
RETURN @R
END
GO
CREATE FUNCTION dbo.Get_Name_SN (@Code bigint) RETURNS nvarchar(200) AS
BEGIN
DECLARE @R nvarchar(200)
SELECT @R = Name_SN FROM S_Sandogh WHERE Code_SN = @Code
RETURN @R
END
GO
CREATE FUNCTION dbo.Get_Name_Bank (@Code bigint) RETURNS nvarchar(200) AS
BEGIN
DECLARE @R nvarchar(200)
SELECT @R = Name_Bank + ' ' + Shobe_Bank FROM S_Bank WHERE Code_Bank = @Code
RETURN @R
END
GO
CREATE FUNCTION dbo.Get_Name_Shobe (@Code bigint) RETURNS nvarchar(200) AS
BEGIN
DECLARE @R nvarchar(200)
SELECT @R = Name_Shobe FROM S_Shobe WHERE Code_Shobe = @Code
IF @R IS NULL SELECT @R = Name_Shobe FROM S_Shobe_List WHERE Code_Shobe = @Code
RETURN @R
END
GO
CREATE FUNCTION dbo.Get_Name_User (@Code bigint) RETURNS nvarchar(200) AS
BEGIN
DECLARE @R nvarchar(200)
SELECT @R = Name_User FROM User_Setting WHERE Code_User = @Code
RETURN @R
END
GO
CREATE FUNCTION dbo.Get_Name_Contact (@Code bigint) RETURNS nvarchar(200) AS
BEGIN
DECLARE @R nvarchar(200)
SELECT @R = Name_TC FROM T_Contact WHERE Code_TC = @Code
RETURN @R
END
GO
CREATE FUNCTION dbo.Get_Name_Dr (@Code bigint) RETURNS nvarchar(200) AS
BEGIN
DECLARE @R nvarchar(200)
SELECT @R = Name_Dr FROM M_Doctor WHERE Code_Dr = @Code
RETURN @R
END
GO
CREATE FUNCTION dbo.Get_K_Groh (@Code bigint) RETURNS nvarchar(200) AS
BEGIN
DECLARE @R nvarchar(200)
SELECT @R = Name_K_Groh FROM K_Groh WHERE Code_K_Groh = @Code
RETURN @R
END
GO
-- functions: account code of a party by its kind (0 head, 1 contact, 3 fund, 4 bank, 5 collector, 6 branch, 7 staff)
CREATE FUNCTION dbo.Get_ACC_Code (@Code bigint, @Noe int) RETURNS varchar(50) AS
BEGIN
DECLARE @R varchar(50)
IF @Noe = 0 SELECT @R = Code_ACC FROM S_Hesab WHERE Code_HS = @Code
IF @Noe = 1 SELECT @R = Code_ACC FROM T_Contact WHERE Code_TC = @Code
IF @Noe = 3 SELECT @R = H.Code_ACC FROM S_Sandogh S INNER JOIN S_Hesab H ON S.Code_HS = H.Code_HS WHERE S.Code_SN = @Code
IF @Noe = 4 SELECT @R = H.Code_ACC FROM S_Bank B INNER JOIN S_Hesab H ON B.Code_HS = H.Code_HS WHERE B.Code_Bank = @Code
IF @Noe = 5 SELECT @R = H.Code_ACC FROM S_Tahsildar T INNER JOIN S_Hesab H ON T.Code_HS = H.Code_HS WHERE T.Code_KT = @Code
IF @Noe = 6 SELECT @R = Code_ACC FROM T_Contact WHERE Code_Shobe_ACC = @Code
IF @Noe = 7 SELECT @R = Code_ACC FROM T_Contact WHERE Code_Personel_ACC = @Code
RETURN @R
END
GO
-- functions: texts of fixed kinds
CREATE FUNCTION dbo.Get_Noe_Komak (@Noe_Komak smallint) RETURNS varchar(50) AS
BEGIN
DECLARE @R varchar(50)
SELECT @R = CASE @Noe_Komak WHEN 15 THEN N'کمک نقدی' WHEN 16 THEN N'تخلیه صندوق' WHEN 17 THEN N'سفارش خدمات' WHEN 18 THEN N'کمک غیر نقدی' WHEN 19 THEN N'تعهدات' WHEN 20 THEN N'سایر کمکها' WHEN 21 THEN N'سفارش تاج گل' WHEN 22 THEN N'حامیان ایتام' WHEN 23 THEN N'تعهدات غیر نقدی' WHEN 24 THEN N'ذبح قربانی' WHEN 25 THEN N'قبوض مشارکت' WHEN 26 THEN N'تعهدات مستمر' WHEN 27 THEN N'تخفیف بدهی' WHEN 28 THEN N'تخفیف پرداخت' WHEN 29 THEN N'تسویه بدهی' WHEN 30 THEN N'اسناد مالی' WHEN 110 THEN N'کمک نقدی' WHEN 111 THEN N'کمک غیر نقدی' WHEN 114 THEN N'سایر کمکها' WHEN 115 THEN N'درمان' END
RETURN @R
END
GO
CREATE FUNCTION dbo.Get_Ghabz_Noe (@BGN int) RETURNS nvarchar(50) AS
BEGIN
DECLARE @R nvarchar(50)
SELECT @R = CASE @BGN WHEN 1 THEN N'صادر شده' WHEN 2 THEN N'مراجعه مجدد' WHEN 9 THEN N'وصول شده' WHEN 10 THEN N'ابطال شده' WHEN 101 THEN N'صادر شده' WHEN 102 THEN N'بلوکه شده' WHEN 109 THEN N'پرداخت شده' END
RETURN @R
END
GO
CREATE FUNCTION dbo.Get_Modat (@Modat int) RETURNS nvarchar(50) AS
BEGIN
DECLARE @R nvarchar(50)
SELECT @R = CASE @Modat WHEN 7 THEN N'هفتگی' WHEN 15 THEN N'پانزده روزه' WHEN 30 THEN N'ماهیانه' WHEN 45 THEN N'چهل و پنج روزه' WHEN 60 THEN N'دو ماهه' WHEN 90 THEN N'سه ماهه' WHEN 180 THEN N'شش ماهه' WHEN 365 THEN N'سالیانه' ELSE LTRIM(STR(@Modat)) + N' روزه' END
RETURN @R
END
GO
CREATE FUNCTION dbo.Get_Price_K (@Price money, @Modat int) RETURNS money AS
BEGIN
IF @Modat = 365 RETURN @Price * 12
RETURN @Price * @Modat / 30
END
GO
CREATE FUNCTION dbo.Get_User_OP (@Noe int) RETURNS nvarchar(50) AS
BEGIN
DECLARE @R nvarchar(50)
SELECT @R = CASE @Noe WHEN 0 THEN N'ورود' WHEN 1 THEN N'خروج' WHEN 2 THEN N'مشاهده' WHEN 3 THEN N'حذف' WHEN 4 THEN N'ثبت' WHEN 7 THEN N'ثبت و اصلاح' WHEN 8 THEN N'اصلاح' END
RETURN @R
END
GO
CREATE FUNCTION dbo.Get_Noe_T (@Noe int) RETURNS nvarchar(50) AS
BEGIN
DECLARE @R nvarchar(50)
SELECT @R = CASE @Noe WHEN 0 THEN N'تماس ورودی' WHEN 1 THEN N'تماس خروجی' END
RETURN @R
END
GO
-- functions: a list of base-list codes such as (12,15) as names
CREATE FUNCTION dbo.Get_List_Full (@List varchar(max)) RETURNS nvarchar(max) AS
BEGIN
DECLARE @L varchar(max)
DECLARE @R nvarchar(max)
SET @L = ',' + REPLACE(REPLACE(REPLACE(@List, '(', ''), ')', ''), ' ', '') + ','
SELECT @R = STRING_AGG(Name_ST_Child, N'، ') FROM ST_Child WHERE @L LIKE '%,' + LTRIM(STR(Code_ST_Child)) + ',%'
RETURN @R
END
GO
-- functions: an address from the address tree (up to four levels), the text, plate and unit
CREATE FUNCTION dbo.Get_ADD (@Code bigint, @Desc nvarchar(500), @Pelak real, @Vahed real) RETURNS nvarchar(1000) AS
BEGIN
DECLARE @R nvarchar(1000)
DECLARE @N nvarchar(200)
DECLARE @P bigint
SET @R = ''
SELECT @R = Name_ST_ADD, @P = Code_ST_GH FROM ST_ADD WHERE Code_ST_ADD = @Code
IF @P > 0 AND @P <> @Code
BEGIN
SET @N = NULL
SELECT @N = Name_ST_ADD, @Code = Code_ST_ADD, @P = Code_ST_GH FROM ST_ADD WHERE Code_ST_ADD = @P
IF @N IS NOT NULL SET @R = @N + N' - ' + @R
END
IF @P > 0 AND @P <> @Code
BEGIN
SET @N = NULL
SELECT @N = Name_ST_ADD, @Code = Code_ST_ADD, @P = Code_ST_GH FROM ST_ADD WHERE Code_ST_ADD = @P
IF @N IS NOT NULL SET @R = @N + N' - ' + @R
END
IF @P > 0 AND @P <> @Code
BEGIN
SET @N = NULL
SELECT @N = Name_ST_ADD FROM ST_ADD WHERE Code_ST_ADD = @P
IF @N IS NOT NULL SET @R = @N + N' - ' + @R
END
IF LEN(@Desc) > 0 SET @R = LTRIM(@R + N' ' + @Desc)
IF @Pelak > 0 SET @R = @R + N' پلاک ' + LTRIM(STR(@Pelak))
IF @Vahed > 0 SET @R = @R + N' واحد ' + LTRIM(STR(@Vahed))
RETURN @R
END
GO
-- functions: Persian (solar) dates
CREATE FUNCTION dbo.MiladiTOShamsi (@D datetime) RETURNS char(10) AS
BEGIN
DECLARE @GY int
DECLARE @GM int
DECLARE @JY int
DECLARE @Days int
DECLARE @JM int
DECLARE @JD int
IF @D IS NULL RETURN NULL
SET @GY = YEAR(@D)
SET @GM = MONTH(@D)
IF @GY > 1600 SET @JY = 979 ELSE SET @JY = 0
IF @GY > 1600 SET @GY = @GY - 1600 ELSE SET @GY = @GY - 621
SET @Days = 365 * @GY + (@GY + CASE WHEN @GM > 2 THEN 1 ELSE 0 END + 3) / 4 - (@GY + CASE WHEN @GM > 2 THEN 1 ELSE 0 END + 99) / 100 + (@GY + CASE WHEN @GM > 2 THEN 1 ELSE 0 END + 399) / 400 - 80 + DAY(@D)
 + CASE @GM WHEN 1 THEN 0 WHEN 2 THEN 31 WHEN 3 THEN 59 WHEN 4 THEN 90 WHEN 5 THEN 120 WHEN 6 THEN 151 WHEN 7 THEN 181 WHEN 8 THEN 212 WHEN 9 THEN 243 WHEN 10 THEN 273 WHEN 11 THEN 304 ELSE 334 END
SET @JY = @JY + 33 * (@Days / 12053)
SET @Days = @Days % 12053
SET @JY = @JY + 4 * (@Days / 1461)
SET @Days = @Days % 1461
IF @Days > 365
BEGIN
SET @JY = @JY + (@Days - 1) / 365
SET @Days = (@Days - 1) % 365
END
IF @Days < 186
BEGIN
SET @JM = 1 + @Days / 31
SET @JD = 1 + @Days % 31
END
ELSE
BEGIN
SET @JM = 7 + (@Days - 186) / 30
SET @JD = 1 + (@Days - 186) % 30
END
RETURN LTRIM(STR(@JY)) + '/' + RIGHT('0' + LTRIM(STR(@JM)), 2) + '/' + RIGHT('0' + LTRIM(STR(@JD)), 2)
END
GO
CREATE FUNCTION dbo.ShamsiTOMiladi (@S varchar(10)) RETURNS datetime AS
BEGIN
DECLARE @JY int
DECLARE @JM int
DECLARE @JD int
DECLARE @Days int
IF @S IS NULL OR LEN(@S) < 10 RETURN NULL
SET @JY = CAST(SUBSTRING(@S, 1, 4) AS int) + 1595
SET @JM = CAST(SUBSTRING(@S, 6, 2) AS int)
SET @JD = CAST(SUBSTRING(@S, 9, 2) AS int)
SET @Days = 365 * @JY + (@JY / 33) * 8 + ((@JY % 33) + 3) / 4 + @JD + CASE WHEN @JM < 7 THEN (@JM - 1) * 31 ELSE (@JM - 7) * 30 + 186 END
RETURN DATEADD(day, @Days - 1086232, CAST('2000-03-20' AS datetime))
END
GO
CREATE FUNCTION dbo.Shamsi_Add (@S varchar(10), @Days int) RETURNS char(10) AS
BEGIN
RETURN dbo.MiladiTOShamsi(DATEADD(day, @Days, dbo.ShamsiTOMiladi(@S)))
END
GO
-- functions: next due dates of recurring pledges (last receipt or start date, plus the period in days)
CREATE FUNCTION dbo.DateNext_KM (@Code_KH bigint) RETURNS char(10) AS
BEGIN
DECLARE @Last char(10)
DECLARE @Start char(10)
DECLARE @Modat int
SELECT @Start = Date_KM, @Modat = Modat_K FROM K_Khayer WHERE Code_KH = @Code_KH
SELECT @Last = MAX(Date_K_Ghabz) FROM K_Ghabz WHERE Code_KH = @Code_KH AND Noe_Ghabz = 25 AND BGN <> 10
IF @Last IS NULL RETURN @Start
RETURN dbo.Shamsi_Add(@Last, ISNULL(@Modat, 30))
END
GO
CREATE FUNCTION dbo.DateNext_Aytam (@Code bigint) RETURNS char(10) AS
BEGIN
DECLARE @Last char(10)
DECLARE @Start char(10)
DECLARE @Modat int
SELECT @Start = Date_K_Aytam_Az, @Modat = Modat_Aytam FROM K_Aytam WHERE Code_K_Aytam = @Code
SELECT @Last = MAX(Date_K_Ghabz) FROM K_Ghabz WHERE Code_K_Aytam = @Code AND BGN <> 10
IF @Last IS NULL RETURN @Start
RETURN dbo.Shamsi_Add(@Last, ISNULL(@Modat, 30))
END
GO
CREATE FUNCTION dbo.DateNext_Tahod_M (@Code bigint) RETURNS char(10) AS
BEGIN
DECLARE @Last char(10)
DECLARE @Start char(10)
DECLARE @Modat int
SELECT @Start = Date_K_Tahod_M_Az, @Modat = Modat_Tahod FROM K_Tahod_M WHERE Code_K_Tahod_M = @Code
SELECT @Last = MAX(Date_K_Ghabz) FROM K_Ghabz WHERE Code_K_Tahod_M = @Code AND BGN <> 10
IF @Last IS NULL RETURN @Start
RETURN dbo.Shamsi_Add(@Last, ISNULL(@Modat, 30))
END
GO
-- functions: donor and box ratings (0 to 5) from the number of their donations and emptyings
CREATE FUNCTION dbo.Get_Stars (@Code_KH bigint) RETURNS int AS
BEGIN
DECLARE @N int
SELECT @N = COUNT(*) FROM K_Naghd WHERE Code_KH = @Code_KH
SELECT @N = @N + COUNT(*) FROM K_Havale WHERE Code_KH = @Code_KH
SELECT @N = @N + COUNT(*) FROM K_Other WHERE Code_KH = @Code_KH
SELECT @N = @N + COUNT(*) FROM K_Takhlie T INNER JOIN K_Sandogh S ON T.Code_S = S.Code_S WHERE S.Code_KH = @Code_KH
SET @N = CASE WHEN @N = 0 THEN 0 WHEN @N < 3 THEN 1 WHEN @N < 6 THEN 2 WHEN @N < 12 THEN 3 WHEN @N < 24 THEN 4 ELSE 5 END
RETURN @N
END
GO
CREATE FUNCTION dbo.Get_Stars_S (@Code_S bigint) RETURNS int AS
BEGIN
DECLARE @N int
SELECT @N = COUNT(*) FROM K_Takhlie WHERE Code_S = @Code_S AND Price_Takhlie > 0
SET @N = CASE WHEN @N = 0 THEN 0 WHEN @N < 3 THEN 1 WHEN @N < 6 THEN 2 WHEN @N < 12 THEN 3 WHEN @N < 24 THEN 4 ELSE 5 END
RETURN @N
END
GO
-- functions: secretariat numbers (year and next serial of that year)
CREATE FUNCTION dbo.Get_Dabir_Send (@Date varchar(10), @Security int, @Code_TC bigint, @Code_User bigint) RETURNS varchar(50) AS
BEGIN
DECLARE @N int
SELECT @N = COUNT(*) + 1 FROM AN_Send WHERE LEFT(Date_ANS, 4) = LEFT(@Date, 4)
RETURN LEFT(@Date, 4) + '/' + LTRIM(STR(@N))
END
GO
CREATE FUNCTION dbo.Get_Dabir_Recive (@Date varchar(10), @Security int, @Code_TC bigint, @Code_User bigint) RETURNS varchar(50) AS
BEGIN
DECLARE @N int
SELECT @N = COUNT(*) + 1 FROM AN_Recive WHERE LEFT(Date_ANR, 4) = LEFT(@Date, 4)
RETURN LEFT(@Date, 4) + '/' + LTRIM(STR(@N))
END
GO
-- functions: a picture from the attachment database (ALTERed on every start by Atach_Open_DB)
CREATE FUNCTION dbo.FN_Pic_Load (@Table_Name varchar(50), @Code_Data bigint, @ID_Soft bigint) RETURNS varbinary(max) AS
BEGIN
DECLARE @Image varbinary(max)
IF DB_ID('E_Atachment') IS NOT NULL
BEGIN
SELECT @Image = [Data] FROM E_Atachment.dbo.E_Atach WHERE ID_Data IN (@Code_Data) AND Table_Name = @Table_Name
END
RETURN @Image
END
GO
-- functions: a number in Persian words with its unit
CREATE FUNCTION dbo.Get_AH_3 (@N int) RETURNS nvarchar(200) AS
BEGIN
DECLARE @R nvarchar(200)
DECLARE @T int
SET @R = ''
IF @N >= 100 SET @R = CASE @N / 100 WHEN 1 THEN N'یکصد' WHEN 2 THEN N'دویست' WHEN 3 THEN N'سیصد' WHEN 4 THEN N'چهارصد' WHEN 5 THEN N'پانصد' WHEN 6 THEN N'ششصد' WHEN 7 THEN N'هفتصد' WHEN 8 THEN N'هشتصد' ELSE N'نهصد' END
SET @T = @N % 100
IF @T >= 20
BEGIN
IF @R <> '' SET @R = @R + N' و '
SET @R = @R + CASE @T / 10 WHEN 2 THEN N'بیست' WHEN 3 THEN N'سی' WHEN 4 THEN N'چهل' WHEN 5 THEN N'پنجاه' WHEN 6 THEN N'شصت' WHEN 7 THEN N'هفتاد' WHEN 8 THEN N'هشتاد' ELSE N'نود' END
SET @T = @T % 10
END
IF @T > 0
BEGIN
IF @R <> '' SET @R = @R + N' و '
SET @R = @R + CASE @T WHEN 1 THEN N'یک' WHEN 2 THEN N'دو' WHEN 3 THEN N'سه' WHEN 4 THEN N'چهار' WHEN 5 THEN N'پنج' WHEN 6 THEN N'شش' WHEN 7 THEN N'هفت' WHEN 8 THEN N'هشت' WHEN 9 THEN N'نه' WHEN 10 THEN N'ده' WHEN 11 THEN N'یازده' WHEN 12 THEN N'دوازده' WHEN 13 THEN N'سیزده' WHEN 14 THEN N'چهارده' WHEN 15 THEN N'پانزده' WHEN 16 THEN N'شانزده' WHEN 17 THEN N'هفده' WHEN 18 THEN N'هجده' ELSE N'نوزده' END
END
RETURN @R
END
GO
CREATE FUNCTION dbo.Get_AH_Harf (@Number money, @Unit nvarchar(50)) RETURNS nvarchar(1000) AS
BEGIN
DECLARE @R nvarchar(1000)
DECLARE @N bigint
DECLARE @G int
SET @R = ''
IF @Number IS NULL RETURN NULL
SET @N = ABS(CAST(@Number AS bigint))
IF @N = 0 SET @R = N'صفر'
SET @G = @N / 1000000000000
IF @G > 0 SET @R = dbo.Get_AH_3(@G) + N' تریلیون'
SET @G = (@N / 1000000000) % 1000
IF @G > 0 SET @R = @R + CASE WHEN @R = '' THEN '' ELSE N' و ' END + dbo.Get_AH_3(@G) + N' میلیارد'
SET @G = (@N / 1000000) % 1000
IF @G > 0 SET @R = @R + CASE WHEN @R = '' THEN '' ELSE N' و ' END + dbo.Get_AH_3(@G) + N' میلیون'
SET @G = (@N / 1000) % 1000
IF @G > 0 SET @R = @R + CASE WHEN @R = '' THEN '' ELSE N' و ' END + dbo.Get_AH_3(@G) + N' هزار'
SET @G = @N % 1000
IF @G > 0 SET @R = @R + CASE WHEN @R = '' THEN '' ELSE N' و ' END + dbo.Get_AH_3(@G)
IF @Number < 0 SET @R = N'منفی ' + @R
IF LEN(@Unit) > 0 SET @R = @R + N' ' + @Unit
RETURN @R
END
GO
-- functions: a party's name and account by its kind (0 head, 1 contact, 2 cheques, 3 fund, 4 bank, 5 collector, 6 branch, 7 staff)
CREATE FUNCTION dbo.Get_Name_ACC (@Noe int, @Code bigint) RETURNS nvarchar(300) AS
BEGIN
DECLARE @R nvarchar(300)
IF @Noe = 0 SELECT @R = Name_HS FROM S_Hesab WHERE Code_HS = @Code
IF @Noe = 1 SELECT @R = LTRIM(STR(Code_TC)) + '- ' + Name_TC FROM T_Contact WHERE Code_TC = @Code
IF @Noe = 2 SET @R = N'اسناد دریافتنی'
IF @Noe = 3 SELECT @R = Name_SN FROM S_Sandogh WHERE Code_SN = @Code
IF @Noe = 4 SELECT @R = Name_Bank FROM S_Bank WHERE Code_Bank = @Code
IF @Noe = 5 SELECT @R = Name_KT + ' ' + Fame_KT FROM S_Tahsildar WHERE Code_KT = @Code
IF @Noe = 6 SELECT @R = LTRIM(STR(Code_Shobe)) + '- ' + Name_Shobe FROM S_Shobe_List WHERE Code_Shobe = @Code
IF @Noe = 7 SELECT @R = LTRIM(STR(Code_Personel)) + '- ' + Name_Personel + ' ' + Fame_Personel FROM S_Personel WHERE Code_Personel = @Code
RETURN @R
END
GO
-- views: warehouse (the current period's rows carry Setting.Code_Dore)
CREATE VIEW V_T_Anbar AS SELECT ISNULL((SELECT Code_Dore FROM Setting WHERE Code_Set = 1), 0) AS Code_Dore, Code_AN, Name_AN, Noe_Anbar, Code_A_Masol, Matn, BGN, Code_User, Code_Shobe, Level_U FROM A_T_Anbar
GO
CREATE VIEW V_T_Groh AS SELECT ISNULL((SELECT Code_Dore FROM Setting WHERE Code_Set = 1), 0) AS Code_Dore, Code_A_T_Groh, Name_A_T_Groh, Code_A_GH, NG FROM A_T_Groh
GO
CREATE VIEW V_T_Kala AS SELECT ISNULL((SELECT Code_Dore FROM Setting WHERE Code_Set = 1), 0) AS Code_Dore, K.Code_K, K.Name_K, K.SN_K, K.Name_KE, K.Matn, K.Code_VH, dbo.Get_Child(K.Code_VH) AS Name_VH, K.Code_AT, K.Code_A_KNoe, dbo.Get_Child(K.Code_A_KNoe) AS Name_A_KNoe, K.Code_A_T_Groh, G.Name_A_T_Groh, G.NG, K.Price_Pish, K.Min_K, K.Max_K, K.Had_K, K.BGN
FROM A_T_Kala K LEFT JOIN A_T_Groh G ON K.Code_A_T_Groh = G.Code_A_T_Groh
GO
CREATE VIEW V_S_Faktor AS SELECT ROW_NUMBER() OVER (ORDER BY Date_Komak, Noe_FF DESC, Code_Faktor) AS Radif, Code_Faktor, Code_VH, Date_Komak, Code_K, Code_AN, Num_F, Price, Noe_FF, Noe_F, Code_ACC, Price_Off, Sharh_F FROM (
SELECT E.Code_AE AS Code_Faktor, E.Code_VH, E.Date_EF AS Date_Komak, E.Code_K, E.Code_AN, E.Num_F, E.Price, 1 AS Noe_FF, 10 AS Noe_F, CAST('' AS varchar(50)) AS Code_ACC, CAST(0 AS money) AS Price_Off, CAST(N'موجودی اول دوره' AS nvarchar(500)) AS Sharh_F FROM A_Eftetahie E
UNION ALL SELECT H.Code_KA, D.Code_VH, H.Date_KA, D.Code_K, D.Code_AN, D.Num_F * ISNULL(D.Zarib, 1), D.Price, 1, 11, dbo.Get_ACC_Code(H.Code_HS, 0), 0, D.Sharh_K FROM K_Havale H INNER JOIN K_Havale_DTL D ON H.Code_KA = D.Code_KA
UNION ALL SELECT H.Code_MAH, D.Code_VH, H.Date_MAH, D.Code_K, D.Code_AN, D.Num_F * ISNULL(D.Zarib, 1), D.Price, -1, 21, dbo.Get_ACC_Code(H.Code_HS, 0), 0, D.Sharh_K FROM M_Havale H INNER JOIN M_Havale_DTL D ON H.Code_MAH = D.Code_MAH) F
GO
-- functions: stock of an item in a store (0 = every store) up to a date ('' = every date), leaving out document @ID
CREATE FUNCTION dbo.A_Mojody (@Code_K bigint, @Code_AN bigint, @ID bigint, @Date varchar(10)) RETURNS float AS
BEGIN
DECLARE @R float
SELECT @R = SUM(Num_F * Noe_FF) FROM V_S_Faktor WHERE Code_K = @Code_K AND (@Code_AN = 0 OR Code_AN = @Code_AN) AND (@ID = 0 OR Code_Faktor <> @ID) AND (@Date IS NULL OR @Date = '' OR Date_Komak <= @Date)
RETURN ISNULL(@R, 0)
END
GO
-- views: payments as accounting documents (Bed = from, Bes = to)
CREATE VIEW V_S_Maly AS SELECT Code_S_Pardakht AS Code_Komak, Date_S_Pardakht AS Date_Komak,
CASE Noe_S_Pardakht WHEN 0 THEN N'سند نقدی' WHEN 1 THEN N'سند چک' ELSE N'چک انتظامی' END AS Komak, Matn_S_Pardakht AS Matn, CAST(Price_S_Pardakht AS bigint) AS Price,
LTRIM(STR(Type_Bed)) + LTRIM(STR(Type_Bes)) AS Noe, Noe_S_Pardakht, Type_Bed, Type_Bes,
CASE Type_Bed WHEN 0 THEN Code_HS WHEN 1 THEN Code_TC WHEN 3 THEN Code_SN WHEN 4 THEN Code_Bank WHEN 5 THEN Code_KT WHEN 6 THEN Code_Shobe_Bed WHEN 7 THEN Code_Personel_Bed END AS Code_Bed,
CASE Type_Bes WHEN 0 THEN Code_HS_Bes WHEN 1 THEN Code_TC_Bes WHEN 2 THEN Code_SN_Bes WHEN 3 THEN Code_Bank_Bes WHEN 4 THEN Code_KT_Bes WHEN 5 THEN Code_Shobe_Bes WHEN 6 THEN Code_Personel_Bes END AS Code_Bes,
dbo.Get_ACC_Code(CASE Type_Bed WHEN 0 THEN Code_HS WHEN 1 THEN Code_TC WHEN 3 THEN Code_SN WHEN 4 THEN Code_Bank WHEN 5 THEN Code_KT WHEN 6 THEN Code_Shobe_Bed WHEN 7 THEN Code_Personel_Bed END, Type_Bed) AS ACC_Code_Az,
dbo.Get_ACC_Code(CASE Type_Bes WHEN 0 THEN Code_HS_Bes WHEN 1 THEN Code_TC_Bes WHEN 2 THEN Code_SN_Bes WHEN 3 THEN Code_Bank_Bes WHEN 4 THEN Code_KT_Bes WHEN 5 THEN Code_Shobe_Bes WHEN 6 THEN Code_Personel_Bes END, CASE WHEN Type_Bes >= 2 THEN Type_Bes + 1 ELSE Type_Bes END) AS ACC_Code_Be,
dbo.Get_Name_ACC(Type_Bed, CASE Type_Bed WHEN 0 THEN Code_HS WHEN 1 THEN Code_TC WHEN 3 THEN Code_SN WHEN 4 THEN Code_Bank WHEN 5 THEN Code_KT WHEN 6 THEN Code_Shobe_Bed WHEN 7 THEN Code_Personel_Bed END) AS Name_Bed,
dbo.Get_Name_ACC(CASE WHEN Type_Bes >= 2 THEN Type_Bes + 1 ELSE Type_Bes END, CASE Type_Bes WHEN 0 THEN Code_HS_Bes WHEN 1 THEN Code_TC_Bes WHEN 2 THEN Code_SN_Bes WHEN 3 THEN Code_Bank_Bes WHEN 4 THEN Code_KT_Bes WHEN 5 THEN Code_Shobe_Bes WHEN 6 THEN Code_Personel_Bes END) AS Name_Bes,
Code_HS, Code_SN, Code_Bank, Code_Ghabz, Code_Fish, Date_Fish, Code_Shobe, ACC_BGN, BGN, Code_User, Date_Update FROM S_Pardakht
GO
CREATE VIEW V_S_Mande AS SELECT ROW_NUMBER() OVER (ORDER BY Date_S, Code_S, Bes) AS Radif, * FROM (
SELECT Code_Komak AS Code_S, Date_Komak AS Date_S, Komak AS Type_N, ACC_Code_Be AS Code_H, N'بدهکار' AS Type_Me, Name_Bes AS Name_Me, N'بستانکار' AS Type_Other, Name_Bed AS Name_Other, Price AS Bed, CAST(0 AS bigint) AS Bes, Code_Ghabz, Code_Fish, Matn AS Matn_S, Code_Shobe FROM V_S_Maly WHERE ACC_BGN = 1
UNION ALL SELECT Code_Komak, Date_Komak, Komak, ACC_Code_Az, N'بستانکار', Name_Bed, N'بدهکار', Name_Bes, 0, Price, Code_Ghabz, Code_Fish, Matn, Code_Shobe FROM V_S_Maly WHERE ACC_BGN = 1) M
GO
CREATE VIEW V_S_Khazane_ERROR AS SELECT S.Code_S_Pardakht, S.Date_S_Pardakht AS Date_Komak, C.Date_Check, S.Date_Fish, S.Price_S_Pardakht, S.Code_Shobe FROM S_Pardakht_Check C INNER JOIN S_Pardakht S ON C.Code_S_Pardakht = S.Code_S_Pardakht WHERE C.Date_Check < S.Date_S_Pardakht
GO
CREATE VIEW V_S_Sarfasl_ERROR AS SELECT Code_Komak, Komak AS Noe_Komak, Date_Komak, ISNULL(ACC_Code_Be, ACC_Code_Az) AS Code_H, ACC_Code_Az, Code_Bed, Code_Bes, Price, Matn, Code_Shobe FROM V_S_Maly WHERE ACC_Code_Az IS NULL OR ACC_Code_Be IS NULL
GO
CREATE VIEW V_Check_VV AS SELECT CAST('1' + LTRIM(STR(Code_S_Pardakht)) AS bigint) AS Code_Check_V, Date_S_Pardakht AS Date_Check_V, 1 AS Type_V, Code_S_Pardakht, ISNULL(Price_Check, Price_S_Pardakht) AS Price_Check, Code_Fish, Code_Hesab, Date_Fish, Code_SL_Bank, Bank, Matn_S_Pardakht AS Matn_Check_V, Code_Shobe, BGN FROM S_Pardakht WHERE Noe_S_Pardakht > 0 AND Type_Bes = 2
UNION ALL SELECT CAST('2' + LTRIM(STR(Code_K_Naghd)) AS bigint), Date_K_Naghd, 2, Code_K_Naghd, ISNULL(Price_Check, Price_K_Naghd), Code_Fish, Code_Hesab, Date_Fish, Code_SL_Bank, Bank, Matn_K_Naghd, Code_Shobe, BGN FROM K_Naghd WHERE Noe_Pardakht = 3
GO
CREATE VIEW V_Check_VS AS SELECT Code_S_Pardakht AS Code_Check_S, Date_S_Pardakht AS Date_Check_S, Code_Fish, Date_Fish, ISNULL(Price_Check, Price_S_Pardakht) AS Price_Check, Code_Bank, Matn_S_Pardakht AS Matn_Check_S, Code_Shobe, BGN FROM S_Pardakht WHERE Noe_S_Pardakht > 0 AND Type_Bed = 4
GO
CREATE VIEW S_Sync_Maly AS SELECT S.Code_S_Pardakht, S.Date_S_Pardakht, S.Noe_S_Pardakht, S.Type_Bed, V.Name_Bed AS NAME_BED, S.Type_Bes, V.Name_Bes AS NAME_BES, S.Price_S_Pardakht, S.Code_Ghabz, S.Matn_S_Pardakht, S.Code_Shobe, dbo.Get_Name_Shobe(S.Code_Shobe) AS Name_Shobe, S.BGN FROM S_Pardakht S INNER JOIN V_S_Maly V ON S.Code_S_Pardakht = V.Code_Komak WHERE S.Type_Bed = 6 OR S.Type_Bes = 5
GO
-- views: donors' aid, debts, balances and accounts (Mdl_Setting_Update_Master writes them again from the program's kinds)
CREATE VIEW V_K_Komak AS
SELECT 15 AS Noe_Komak, dbo.Get_Noe_Komak(15) AS Komak, Code_K_Naghd AS Code_Komak, Date_K_Naghd AS Date_Komak, CAST(Price_K_Naghd AS bigint) AS Price, Matn_K_Naghd AS Matn, Code_KH, Code_Shobe, Code_HS, ACC_BGN, Code_User, Date_Update, Code_KT FROM K_Naghd
UNION ALL SELECT 16, dbo.Get_Noe_Komak(16), Code_Takhlie, Date_Takhlie, CAST(Price_Takhlie AS bigint), Matn_Takhlie, S.Code_KH, T.Code_Shobe, S.Code_HS, ACC_BGN, T.Code_User, T.Date_Update, T.Code_KT FROM K_Takhlie T INNER JOIN K_Sandogh S ON T.Code_S = S.Code_S INNER JOIN K_Khayer K ON S.Code_KH = K.Code_KH
UNION ALL SELECT 20, dbo.Get_Noe_Komak(20), Code_K_Other, Date_K_Other, CAST(Price_K_Other AS bigint), Matn_K_Other, Code_KH, Code_Shobe, Code_HS, ACC_BGN, Code_User, Date_Update, Code_KT FROM K_Other
UNION ALL SELECT 18, dbo.Get_Noe_Komak(18), Code_KA, Date_KA, CAST(Price_Kol AS bigint), Sharh_KA, Code_KH, Code_Shobe, Code_HS, ACC_BGN, Code_User, Date_Update, Code_KT FROM K_Havale
GO
CREATE VIEW V_K_Bedehi AS
SELECT 19 AS Noe_Komak, dbo.Get_Noe_Komak(19) AS Komak, Code_K_Tahod AS Code_Komak, Date_K_Tahod AS Date_Komak, CAST(Price_K_Tahod AS bigint) AS Price, Matn_K_Tahod AS Matn, Code_KH, Code_Shobe, Code_HS, ACC_BGN, Code_User, Date_Update, Code_KT FROM K_Tahod
UNION ALL SELECT 23, dbo.Get_Noe_Komak(23), Code_K_Tahod_H, Date_K_Tahod_H, CAST(Price_K_Tahod_H AS bigint), Matn_K_Tahod_H, Code_KH, Code_Shobe, Code_HS, ACC_BGN, Code_User, Date_Update, Code_KT FROM K_Tahod_H
UNION ALL SELECT 21, dbo.Get_Noe_Komak(21), Code_K_Taj, Date_K_Taj, CAST(Price_K_Taj AS bigint), Matn_K_Taj, Code_KH, Code_Shobe, Code_HS, ACC_BGN, Code_User, Date_Update, Code_KT FROM K_Taj
UNION ALL SELECT 24, dbo.Get_Noe_Komak(24), Code_K_Zebh, Date_K_Zebh, CAST(Price_K_Zebh * CASE ISNULL(Zebh_Vazn, 0) WHEN 0 THEN Vazn ELSE Zebh_Vazn END AS bigint), Matn_K_Zebh, Code_KH, Code_Shobe, Code_HS, ACC_BGN, Code_User, Date_Update, Code_KT FROM K_Zebh
UNION ALL SELECT G.Noe_Ghabz, dbo.Get_Noe_Komak(G.Noe_Ghabz), Code_K_Ghabz, Date_K_Ghabz, CAST(Price AS bigint), Babat, G.Code_KH, G.Code_Shobe, Code_HS_K, ACC_BGN, G.Code_User, G.Date_Update, Code_KT FROM K_Ghabz G INNER JOIN K_Khayer K ON G.Code_KH = K.Code_KH WHERE G.Noe_Ghabz IN (27, 28, 29)
UNION ALL SELECT 17, dbo.Get_Noe_Komak(17), Code_KHD, Date_KHD, CAST(Price_Kol AS bigint), Sharh_KHD, Code_KH, Code_Shobe, Code_HS, ACC_BGN, Code_User, Date_Update, Code_KT FROM S_Khadamat
GO
CREATE VIEW V_K_Mande AS
SELECT 19 AS Noe_Komak, dbo.Get_Noe_Komak(19) AS Komak, Code_K_Tahod AS Code_Komak, Date_K_Tahod AS Date_Komak, CAST(Price_K_Tahod AS bigint) AS Price, Matn_K_Tahod AS Matn, Code_KH, Code_Shobe, Code_HS, ACC_BGN, Code_User, Date_Update FROM K_Tahod WHERE Code_K_Tahod NOT IN (SELECT Code_K_Tahod FROM K_Naghd WHERE Code_K_Tahod > 0)
UNION ALL SELECT 23, dbo.Get_Noe_Komak(23), Code_K_Tahod_H, Date_K_Tahod_H, CAST(Price_K_Tahod_H AS bigint), Matn_K_Tahod_H, Code_KH, Code_Shobe, Code_HS, ACC_BGN, Code_User, Date_Update FROM K_Tahod_H
UNION ALL SELECT 21, dbo.Get_Noe_Komak(21), Code_K_Taj, Date_K_Taj, CAST(Price_K_Taj AS bigint), Matn_K_Taj, Code_KH, Code_Shobe, Code_HS, ACC_BGN, Code_User, Date_Update FROM K_Taj WHERE Code_K_Taj NOT IN (SELECT Code_K_Taj FROM K_Naghd WHERE Code_K_Taj > 0)
UNION ALL SELECT 24, dbo.Get_Noe_Komak(24), Code_K_Zebh, Date_K_Zebh, CAST(Price_K_Zebh * CASE ISNULL(Zebh_Vazn, 0) WHEN 0 THEN Vazn ELSE Zebh_Vazn END AS bigint), Matn_K_Zebh, Code_KH, Code_Shobe, Code_HS, ACC_BGN, Code_User, Date_Update FROM K_Zebh WHERE Code_K_Zebh NOT IN (SELECT Code_K_Zebh FROM K_Naghd WHERE Code_K_Zebh > 0)
UNION ALL SELECT G.Noe_Ghabz, dbo.Get_Noe_Komak(G.Noe_Ghabz), Code_K_Ghabz, Date_K_Ghabz, CAST(Price AS bigint), Babat, G.Code_KH, G.Code_Shobe, Code_HS_K, ACC_BGN, G.Code_User, G.Date_Update FROM K_Ghabz G INNER JOIN K_Khayer K ON G.Code_KH = K.Code_KH WHERE Code_K_Ghabz NOT IN (SELECT Code_K_Ghabz FROM K_Naghd WHERE Code_K_Ghabz > 0) AND G.Noe_Ghabz IN (27, 28, 29)
UNION ALL SELECT 17, dbo.Get_Noe_Komak(17), Code_KHD, Date_KHD, CAST(Price_Kol AS bigint), Sharh_KHD, Code_KH, Code_Shobe, Code_HS, ACC_BGN, Code_User, Date_Update FROM S_Khadamat WHERE Code_KHD NOT IN (SELECT Code_KHD FROM K_Naghd WHERE Code_KHD > 0)
GO
CREATE VIEW V_K_ACC AS
SELECT 15 AS Noe_Komak, dbo.Get_Noe_Komak(15) AS Komak, Code_K_Naghd AS Code_Komak, Date_K_Naghd AS Date_Komak, CAST(Price_K_Naghd AS bigint) AS Price, Matn_K_Naghd AS Matn, N.Code_Shobe, N.Code_HS,
 CASE WHEN Noe_Pardakht IN (2, 4) THEN B.Code_HS WHEN Noe_Pardakht = 5 THEN N.Code_HS_HZ ELSE S.Code_HS END AS Code_HS2, N.ACC_BGN, N.Code_User, N.Date_Update, dbo.Get_ACC_Code(N.Code_HS, 0) AS ACC_1,
 CASE WHEN Noe_Pardakht IN (2, 4) THEN dbo.Get_ACC_Code(N.Code_Bank, 4) WHEN Noe_Pardakht = 5 THEN dbo.Get_ACC_Code(N.Code_HS_HZ, 0) ELSE dbo.Get_ACC_Code(N.Code_SN, 3) END AS ACC_2, Code_Ghabz AS Ghabz_Komak
 FROM K_Naghd N LEFT JOIN S_Sandogh S ON N.Code_SN = S.Code_SN LEFT JOIN S_Bank B ON N.Code_Bank = B.Code_Bank
UNION ALL SELECT 16, dbo.Get_Noe_Komak(16), Code_Takhlie, Date_Takhlie, CAST(Price_Takhlie AS bigint), Matn_Takhlie, T.Code_Shobe, S.Code_HS, KT.Code_HS, T.ACC_BGN, T.Code_User, T.Date_Update, dbo.Get_ACC_Code(S.Code_HS, 0), dbo.Get_ACC_Code(KT.Code_KT, 5), SN_Ghabz FROM K_Takhlie T INNER JOIN K_Sandogh S ON T.Code_S = S.Code_S INNER JOIN S_Tahsildar KT ON T.Code_KT = KT.Code_KT
UNION ALL SELECT 30, Komak, Code_Komak, Date_Komak, Price, Matn, S.Code_Shobe, Code_Bed, NULL, S.ACC_BGN, S.Code_User, S.Date_Update, ACC_Code_Az, ACC_Code_Be, Code_Ghabz FROM V_S_Maly S INNER JOIN S_Hesab H ON S.Code_Bed = H.Code_HS WHERE LEFT(Noe, 1) = '0' AND H.Noe_HS IN (1, 3)
GO
-- views: needy's aid
CREATE VIEW V_M_Komak AS
SELECT 110 AS Noe_Komak, dbo.Get_Noe_Komak(110) AS Komak, Code_M_Naghd AS Code_Komak, Date_M_Naghd AS Date_Komak, CAST(Price_M_Naghd AS bigint) AS Price, Matn_M_Naghd AS Matn, Code_MA, Code_Shobe, Code_HS, ACC_BGN, Code_User, Date_Update FROM M_Naghd
UNION ALL SELECT 111, dbo.Get_Noe_Komak(111), Code_MAH, Date_MAH, CAST(Price_Kol AS bigint), Sharh_MAH, Code_MA, Code_Shobe, Code_HS, ACC_BGN, Code_User, Date_Update FROM M_Havale WHERE Code_MA > 0
UNION ALL SELECT 114, dbo.Get_Noe_Komak(114), Code_M_Other, Date_M_Other, CAST(Price_M_Other AS bigint), Matn_M_Other, Code_MA, Code_Shobe, Code_HS, ACC_BGN, Code_User, Date_Update FROM M_Other
UNION ALL SELECT 115, dbo.Get_Noe_Komak(115), Code_M_Darman, Date_M_Darman, CAST(Price_M_Darman2 AS bigint), Matn_M_Darman, Code_MA, Code_Shobe, Code_HS, ACC_BGN, Code_User, Date_Update FROM M_Darman
GO
-- views: phone book and map points (Mdl_Setting_Update_Master writes them again)
CREATE VIEW V_Tel AS
SELECT 1 AS Noe_CRM, 0 AS xNoe, Code_S AS Code_CRM, Name_S + ' ' + Fame_S AS Name_CRM, dbo.Get_Child(Code_SL_Onvan) AS Onvan, Tel, '' AS Tel2, '' AS Fax, Mobile, '' AS Date_Tavalod, N'خیر گرامی' AS Noe_Onvan, '' AS Email, dbo.Get_ADD(ADD_Code, ADD_Desc, ADD_Pelak, ADD_Vahed) AS ADD_CRM, BGN FROM K_Sandogh
UNION ALL SELECT 2, 1, Code_KH, Name_KH + ' ' + Fame_KH, dbo.Get_Child(Code_SL_Onvan), Tel1, Tel2, Fax, Mobile, Date_Kh_Tavalod, N'خیر گرامی', Email_KH, dbo.Get_ADD(ADD_Code, ADD_Desc, ADD_Pelak, ADD_Vahed), BGN FROM K_Khayer
UNION ALL SELECT 3, 2, M.Code_M, Name_M + ' ' + Fame_M, CASE IS_Man WHEN 1 THEN N'جناب آقای' WHEN 0 THEN N'سرکار خانم' END, Tel1_M, Tel2_M, Fax_M, Mobile_M, Date_T, N'مددجوی عزیز', '', dbo.Get_ADD(ADD_Code, ADD_Desc, ADD_Pelak, ADD_Vahed), M.BGN FROM M_Madad M INNER JOIN M_Afrad A ON M.Code_M = A.Code_M
UNION ALL SELECT 4, 3, Code_KT, Name_KT + ' ' + Fame_KT, '', '', '', '', Mobile, Date_Tavalod, N'همکار گرامی ', '', dbo.Get_ADD(ADD_Code, ADD_Desc, ADD_Pelak, ADD_Vahed), BGN FROM S_Tahsildar
UNION ALL SELECT 5, 4, Code_Dr, Name_Dr, '', Tel1, Tel2, '', Mobile, '', N'همکار گرامی ', '', dbo.Get_ADD(ADD_Code, ADD_Desc, ADD_Pelak, ADD_Vahed), BGN FROM M_Doctor
GO
CREATE VIEW V_Map AS
SELECT Code_KH AS Code_Point, CAST(NULL AS float) AS Distance, Code_Shobe, Location, 2 AS Noe_Layer, N'خیرین' AS Name_Layer, Name_KH + ' ' + Fame_KH AS Name_Point, ADD_Code, ADD_Desc, ADD_Pelak, ADD_Vahed FROM K_Khayer WHERE Location IS NOT NULL
UNION ALL SELECT Code_S, NULL, Code_Shobe, Location, 1, N'صندوق صدقات', Name_S + ' ' + Fame_S, ADD_Code, ADD_Desc, ADD_Pelak, ADD_Vahed FROM K_Sandogh WHERE Location IS NOT NULL
UNION ALL SELECT Code_M, NULL, Code_Shobe, Location, 3, N'مددجویان', dbo.Get_Name_M(Code_M), ADD_Code, ADD_Desc, ADD_Pelak, ADD_Vahed FROM M_Madad WHERE Location IS NOT NULL
UNION ALL SELECT Code_K_Taj, NULL, Code_Shobe, Location, 21, N'تاج گل', dbo.Get_Name_KH(Code_KH), ADD_Code, ADD_Desc, ADD_Pelak, ADD_Vahed FROM K_Taj WHERE Location IS NOT NULL
UNION ALL SELECT Code_Shobe, NULL, Code_Shobe, Location, 201, N'شعبات', N'شعبه ' + Name_Shobe, ADD_Code, ADD_Desc, ADD_Pelak, ADD_Vahed FROM S_Shobe WHERE Location IS NOT NULL
GO
-- functions: names by phone number
CREATE FUNCTION dbo.Get_Name_SMS (@Mobile varchar(50)) RETURNS nvarchar(200) AS
BEGIN
DECLARE @R nvarchar(200)
SELECT @R = MIN(Name_CRM) FROM V_Tel WHERE Mobile = @Mobile AND Noe_CRM = (SELECT MIN(Noe_CRM) FROM V_Tel WHERE Mobile = @Mobile)
RETURN @R
END
GO
CREATE FUNCTION dbo.FindSmsNumber (@Code_SMS bigint, @Mobile varchar(50), @Noe_CRM int) RETURNS TABLE AS
RETURN (SELECT TOP 1 Name_CRM AS NameSms FROM V_Tel WHERE (Code_CRM = @Code_SMS AND Noe_CRM = @Noe_CRM) OR Mobile = @Mobile ORDER BY CASE WHEN Code_CRM = @Code_SMS AND Noe_CRM = @Noe_CRM THEN 0 ELSE 1 END)
GO
-- procedures
CREATE PROCEDURE Del_Filde @Name varchar(200) AS
BEGIN
IF OBJECT_ID(@Name, 'V') IS NOT NULL EXEC ('DROP VIEW ' + @Name)
ELSE IF OBJECT_ID(@Name, 'U') IS NOT NULL EXEC ('DROP TABLE ' + @Name)
END
GO
CREATE PROCEDURE SP_ReCode_Madad @Code_M_Old bigint, @Code_M_New bigint AS
BEGIN
UPDATE M_Madad SET Code_M = @Code_M_New WHERE Code_M = @Code_M_Old
UPDATE M_Afrad SET Code_M = @Code_M_New, Code_MA = Code_MA + (@Code_M_New - @Code_M_Old) * 100 WHERE Code_MA / 100 = @Code_M_Old
UPDATE M_HG SET Code_M = @Code_M_New WHERE Code_M = @Code_M_Old
UPDATE M_Transfer SET Code_M = @Code_M_New WHERE Code_M = @Code_M_Old
UPDATE M_Naghd SET Code_MA = Code_MA + (@Code_M_New - @Code_M_Old) * 100 WHERE Code_MA / 100 = @Code_M_Old
UPDATE M_Havale SET Code_MA = Code_MA + (@Code_M_New - @Code_M_Old) * 100 WHERE Code_MA / 100 = @Code_M_Old
UPDATE M_Other SET Code_MA = Code_MA + (@Code_M_New - @Code_M_Old) * 100 WHERE Code_MA / 100 = @Code_M_Old
UPDATE M_Darman SET Code_MA = Code_MA + (@Code_M_New - @Code_M_Old) * 100 WHERE Code_MA / 100 = @Code_M_Old
UPDATE M_Darkhast SET Code_MA = Code_MA + (@Code_M_New - @Code_M_Old) * 100 WHERE Code_MA / 100 = @Code_M_Old
UPDATE M_Mosavabe SET Code_MA = Code_MA + (@Code_M_New - @Code_M_Old) * 100 WHERE Code_MA / 100 = @Code_M_Old
UPDATE M_Madarek SET Code_MA = Code_MA + (@Code_M_New - @Code_M_Old) * 100 WHERE Code_MA / 100 = @Code_M_Old
UPDATE M_Tahghigh SET Code_MA = Code_MA + (@Code_M_New - @Code_M_Old) * 100 WHERE Code_MA / 100 = @Code_M_Old
UPDATE M_Tahsili SET Code_MA = Code_MA + (@Code_M_New - @Code_M_Old) * 100 WHERE Code_MA / 100 = @Code_M_Old
UPDATE M_Kasr SET Code_MA = Code_MA + (@Code_M_New - @Code_M_Old) * 100 WHERE Code_MA / 100 = @Code_M_Old
UPDATE M_Vam SET Code_MA = Code_MA + (@Code_M_New - @Code_M_Old) * 100 WHERE Code_MA / 100 = @Code_M_Old
UPDATE M_Vam_Kasr SET Code_MA = Code_MA + (@Code_M_New - @Code_M_Old) * 100 WHERE Code_MA / 100 = @Code_M_Old
UPDATE M_Class_Item SET Code_MA = Code_MA + (@Code_M_New - @Code_M_Old) * 100 WHERE Code_MA / 100 = @Code_M_Old
UPDATE K_Aytam SET Code_MA = Code_MA + (@Code_M_New - @Code_M_Old) * 100 WHERE Code_MA / 100 = @Code_M_Old
UPDATE K_Naghd SET Code_MA = Code_MA + (@Code_M_New - @Code_M_Old) * 100 WHERE Code_MA / 100 = @Code_M_Old
UPDATE AN_Send SET Code_MA = Code_MA + (@Code_M_New - @Code_M_Old) * 100 WHERE Code_MA / 100 = @Code_M_Old
UPDATE AN_Recive SET Code_MA = Code_MA + (@Code_M_New - @Code_M_Old) * 100 WHERE Code_MA / 100 = @Code_M_Old
UPDATE H_Hamayesh_DTL SET Code_MA = Code_MA + (@Code_M_New - @Code_M_Old) * 100 WHERE Code_MA / 100 = @Code_M_Old
UPDATE AN_Jalase_DTL SET Code_MA = Code_MA + (@Code_M_New - @Code_M_Old) * 100 WHERE Code_MA / 100 = @Code_M_Old
UPDATE C_Rezayat SET Code_MA = Code_MA + (@Code_M_New - @Code_M_Old) * 100 WHERE Code_MA / 100 = @Code_M_Old
END
GO
CREATE PROCEDURE SP_Maly_Check @Code bigint AS
BEGIN
UPDATE S_Pardakht SET Error_Type = (SELECT CASE WHEN V.Price <= 0 AND EXISTS (SELECT * FROM S_Maly_Check WHERE BGN = 1 AND Type_Check = 1) THEN 1 WHEN V.Code_Bed IS NULL AND V.Type_Bed <> 2 AND EXISTS (SELECT * FROM S_Maly_Check WHERE BGN = 1 AND Type_Check = 2) THEN 2 WHEN V.Code_Bes IS NULL AND EXISTS (SELECT * FROM S_Maly_Check WHERE BGN = 1 AND Type_Check = 3) THEN 3 WHEN ((V.ACC_Code_Az IS NULL AND V.Type_Bed <> 2) OR V.ACC_Code_Be IS NULL) AND EXISTS (SELECT * FROM S_Maly_Check WHERE BGN = 1 AND Type_Check = 4) THEN 4 ELSE 0 END FROM V_S_Maly V WHERE V.Code_Komak = @Code) WHERE Code_S_Pardakht = @Code
UPDATE S_Pardakht SET Error_String = CASE Error_Type WHEN 1 THEN N'مبلغ سند صفر است' WHEN 2 THEN N'طرف اول سند مشخص نیست' WHEN 3 THEN N'طرف دوم سند مشخص نیست' WHEN 4 THEN N'کد حساب طرفین سند تعریف نشده است' END WHERE Code_S_Pardakht = @Code
END
GO
CREATE PROCEDURE SP_Maly_Check_END @Noe int AS
BEGIN
IF @Noe >= 2 UPDATE S_Pardakht SET Error_Type = 5, Error_String = N'شماره یا سررسید چک وارد نشده است' WHERE ACC_BGN = 1 AND Noe_S_Pardakht > 0 AND (Error_Type IS NULL OR Error_Type = 0) AND (Code_Fish IS NULL OR Code_Fish = '' OR Date_Fish IS NULL OR Date_Fish = '') AND EXISTS (SELECT * FROM S_Maly_Check WHERE BGN = 1 AND Type_Check = 5)
UPDATE S_Pardakht SET Error_Type = 0 WHERE ACC_BGN = 1 AND Error_Type IS NULL
END
GO
CREATE PROCEDURE PR_Calender @Noe int, @Az varchar(10), @Ta varchar(10) AS
BEGIN
IF @Noe = 1 SELECT Name_Noe_STG AS C1, CONCAT(SUBSTRING(CAST(@Az AS varchar(10)), 1, 5), SUBSTRING(Date_STG, 6, 5)) AS C2 FROM ST_Taghvim WHERE BGN = 1 AND SUBSTRING(Date_STG, 6, 5) BETWEEN SUBSTRING(CAST(@Az AS varchar(10)), 6, 5) AND SUBSTRING(CAST(@Ta AS varchar(10)), 6, 5)
IF @Noe = 2 SELECT LTRIM(STR(COUNT(*))) + N' سالروز تولد' AS C1, CONCAT(SUBSTRING(CAST(@Az AS varchar(10)), 1, 5), SUBSTRING(D, 6, 5)) AS C2 FROM (SELECT Date_Kh_Tavalod AS D FROM K_Khayer WHERE BGN = 1 UNION ALL SELECT Date_T FROM M_Afrad WHERE BGN = 1) X WHERE LEN(D) = 10 AND SUBSTRING(D, 6, 5) BETWEEN SUBSTRING(CAST(@Az AS varchar(10)), 6, 5) AND SUBSTRING(CAST(@Ta AS varchar(10)), 6, 5) GROUP BY SUBSTRING(D, 6, 5)
IF @Noe = 3 SELECT LTRIM(STR(COUNT(*))) + N' یادداشت' AS C1, Date_R_Note AS C2 FROM R_Note WHERE BGN <= 2 AND Date_R_Note BETWEEN CAST(@Az AS varchar(10)) AND CAST(@Ta AS varchar(10)) GROUP BY Date_R_Note
END
GO
CREATE PROCEDURE PR_SMA_Other @Code_User int, @Date varchar(10) AS
BEGIN
SELECT N'تعهد خیر' AS [نوع], Code_K_Tahod AS [کد], Date_Tahvil AS [تاریخ], dbo.Get_Name_KH(Code_KH) + ' ' + COALESCE(Matn_K_Tahod, N'') AS [شرح], 2 AS Fori FROM K_Tahod WHERE ACC_BGN = 1 AND Date_Tahvil <= @Date AND Price_K_Tahod > (SELECT ISNULL(SUM(Price_K_Naghd), 0) FROM K_Naghd WHERE K_Naghd.Code_K_Tahod = K_Tahod.Code_K_Tahod)
UNION ALL SELECT N'سفارش تاج گل', Code_K_Taj, Date_Marasem, dbo.Get_Name_KH(Code_KH) + ' ' + COALESCE(Name_Taj, N''), 1 FROM K_Taj WHERE ACC_BGN = 1 AND Date_Marasem = @Date
UNION ALL SELECT N'ذبح قربانی', Code_K_Zebh, Date_K_Zebh, dbo.Get_Name_KH(Code_KH) + ' ' + COALESCE(Niat, N''), 0 FROM K_Zebh WHERE ACC_BGN = 1 AND Zebh_Date IS NULL AND Date_K_Zebh <= @Date
END
GO
CREATE PROCEDURE PR_HG_Avamel @Sal_Mah varchar(7), @Name varchar(100), @Hoghogh int, @Kasr int, @Aytam int, @Avamel int AS
BEGIN
DECLARE @S nvarchar(max)
SET @S = 'SELECT * INTO ' + @Name + ' FROM ('
 + 'SELECT M.Code_M, Z.Name_Zakhire AS Title_HG, CAST(NULL AS int) AS Code_HS_M, Z.Price_Zakhire AS Price, 0 AS Code_M_Kasr, 0 AS Code_K_Aytam, 0 AS Code_M_Avamel, Z.Code_Zakhire FROM ' + @Name + '_M M INNER JOIN M_HG_Zakhire Z ON Z.Aele_Zakhire = dbo.Get_Afrad(M.Code_M) WHERE ' + LTRIM(STR(@Hoghogh)) + ' = 1 AND Z.BGN = 1'
 + ' UNION ALL SELECT M.Code_M, A.Name_M_Avamel, A.Code_HS, A.Price_M_Avamel, 0, 0, A.Code_M_Avamel, 0 FROM ' + @Name + '_M M INNER JOIN M_Madad D ON M.Code_M = D.Code_M INNER JOIN M_Avamel A ON dbo.Get_Afrad(M.Code_M) BETWEEN ISNULL(A.Num_Aele_Az, 0) AND ISNULL(A.Num_Aele_Ta, 99) WHERE ' + LTRIM(STR(@Avamel)) + ' = 1 AND A.BGN = 1 AND ''' + @Sal_Mah + ''' BETWEEN LEFT(A.Date_M_Avamel_AZ, 7) AND LEFT(A.Date_M_Avamel_TA, 7) AND (A.Z_List_Sahm IS NULL OR A.Z_List_Sahm IN ('''', ''()'') OR '','' + REPLACE(REPLACE(A.Z_List_Sahm, ''('', ''''), '')'', '''') + '','' LIKE ''%,'' + LTRIM(STR(D.Code_SL_Sahm)) + '',%'')'
 + ' UNION ALL SELECT A.Code_M, COALESCE(dbo.Get_Child(K.Code_SL_Kasr), N''کسر و اضافات''), K.Code_HS, CASE K.Noe_Kasr WHEN 0 THEN K.Price_M_Kasr ELSE -K.Price_M_Kasr END, K.Code_M_Kasr, 0, 0, 0 FROM M_Kasr K INNER JOIN M_Afrad A ON K.Code_MA = A.Code_MA WHERE ' + LTRIM(STR(@Kasr)) + ' = 1 AND K.BGN = 1 AND A.Code_M IN (SELECT Code_M FROM ' + @Name + '_M) AND ''' + @Sal_Mah + ''' BETWEEN LEFT(K.Date_M_Kasr_AZ, 7) AND LEFT(K.Date_M_Kasr_TA, 7)'
 + ' UNION ALL SELECT A.Code_M, N''حامیان ایتام'', Y.Code_HS_H, Y.Price_K_Aytam, 0, Y.Code_K_Aytam, 0, 0 FROM K_Aytam Y INNER JOIN M_Afrad A ON Y.Code_MA = A.Code_MA WHERE ' + LTRIM(STR(@Aytam)) + ' = 1 AND Y.BGN = 1 AND A.Code_M IN (SELECT Code_M FROM ' + @Name + '_M) AND ''' + @Sal_Mah + ''' BETWEEN LEFT(Y.Date_K_Aytam_Az, 7) AND LEFT(Y.Date_K_Aytam_Ta, 7)'
 + ') H'
EXEC (@S)
END
GO
-- rows to start: settings, the current period, the main branch, tree roots, base-list kinds
INSERT INTO Setting (Code_Set, Titr_Report, Company_Desc, Company_ADD, Code_Dore, Ghabz_K_Naghd, Ghabz_K_Havale, Ghabz_S_Khadamat, Bank_Melat_SH, Bank_Meli_SH, Bank_Saderat_SH, IS_Sandogh_SS, IS_Editable, IS_Wait, IS_Finger, IS_Shobe, IS_CodeMelli, IS_Naghd_GS, IS_Log_New, IS_Date_Riali, Noe_SN_Takhlie, Voip_hostname, Voip_port, Voip_username, Voip_password, Voip_City, Voip_Code, Voip_SIPType, Back_Dir, Back_Auto, Back_Sub, Back_Client, Back_Enc, Back_Pass) VALUES (1, N'', N'', N'', 0, 0, 0, 0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 1, 0, 0, '', 0, '', '', '', '', 'SIP', N'', 0, 0, 0, 0, '')
GO
INSERT INTO A_T_Dore (Code_Dore, Name_Dore, Data_Dore, BGN) VALUES (0, N'دوره جاری', N'ESH_Renbeno', 1)
GO
INSERT INTO S_Shobe (Code_Shobe, Name_Shobe, Noe_Shobe, BGN) VALUES (100, N'دفتر مرکزی', 0, 1)
GO
INSERT INTO S_Shobe_List (Code_Shobe, Name_Shobe, BGN) VALUES (100, N'دفتر مرکزی', 1)
GO
INSERT INTO Android_Setting (ID_AS, Last_Version, Minimum_Version, CharityID) VALUES (1, 0, 0, '')
GO
INSERT INTO A_T_Groh (Code_A_T_Groh, Name_A_T_Groh, Code_A_GH, NG) VALUES (0, N'گروهها', 0, '0-0')
GO
INSERT INTO K_Groh (Code_K_Groh, Name_K_Groh, Code_K_GH, NG) VALUES (0, N'گروههای خیرین', 0, '0-0')
GO
INSERT INTO ST_ADD (Code_ST_ADD, Name_ST_ADD, Code_ST_GH, NG) VALUES (0, N'آدرسها', 0, '0-0')
GO
INSERT INTO ST_Child (Code_ST_Child, Name_ST_Child, Code_ST_GH) VALUES (102, N'نوع کمک خیرین', 0), (104, N'نوع صندوق', 0), (105, N'محل صندوق', 0), (106, N'جذب کننده', 0), (109, N'نوع ذبح', 0), (110, N'محل ذبح', 0), (112, N'قصاب', 0), (135, N'نوع همایش', 0), (200, N'سهم', 0), (205, N'محقق', 0), (206, N'نتیجه تحقیق', 0), (220, N'تخصص', 0), (222, N'نوع درخواست', 0), (223, N'نوع کمک مددجو', 0), (224, N'پایه تحصیلی', 0), (225, N'رشته تحصیلی', 0), (227, N'موضوع درخواست', 0), (228, N'نوع کلاس', 0), (229, N'درمانگاه/بیمارستان', 0), (250, N'نوع مدرک', 0), (251, N'محل نگهداری مدرک', 0), (255, N'مافوق', 0), (256, N'نوع تحقیق', 0), (257, N'علت تحقیق', 0), (260, N'نوع کسر و اضافه', 0), (270, N'علت انتقال', 0), (300, N'عنوان', 0), (301, N'علت بایگانی', 0), (304, N'شهر', 0), (305, N'مسیر', 0), (306, N'واحد شمارش', 0), (308, N'مناسبت', 0), (309, N'بانک', 0), (311, N'شیوه پرداخت', 0), (312, N'نوع کالا', 0), (350, N'نحوه ارسال', 0), (351, N'موضوع نامه', 0), (352, N'محل بایگانی', 0), (353, N'نوع مخاطب', 0), (357, N'نوع جلسه', 0)
GO
INSERT INTO ST_Child (Code_ST_Child, Name_ST_Child, Code_ST_GH) VALUES (119, N'نوع تماس', 0), (120, N'علت تماس', 0), (121, N'نتیجه تماس', 0)
GO
-- the financial error-check formulas: one of each fault kind; SP_Maly_Check and SP_Maly_Check_END check a kind while an active one of it is here
INSERT INTO S_Maly_Check (Code_Check, Name_Check, Type_Check, BGN, Code_User, Code_Shobe) VALUES (1, N'مبلغ سند صفر است', 1, 1, 1, 100), (2, N'طرف اول سند مشخص نیست', 2, 1, 1, 100), (3, N'طرف دوم سند مشخص نیست', 3, 1, 1, 100), (4, N'کد حساب طرفین سند تعریف نشده است', 4, 1, 1, 100), (5, N'شماره یا سررسید چک وارد نشده است', 5, 1, 1, 100)
GO
-- the first user: code 1, password "1"; ID_S, LVU (level 1) and the rights (every slot of the shortcut catalogue and every right the program checks) are ESH.Public.Poblic.Mdl_EncryptStr texts
INSERT INTO User_Setting (Code_User, Name_User, ID_S, LVU, En_K, EN_M, EN_A, EN_S, EN_E, PLW, EN_X, IS_M, Code_User_S, IS_Private_Edit, IS_Private_Delete, IS_Mobile_View_K, BGN, Code_Shobe, Level_U) VALUES (1, N'مدیر سیستم', '6blafVGRcbW0+v5XIUa9Ig==', 'qPoxEwIzbgiOGJovkbLbbA==', 'h8VQ6NAV/0GLGJrej2/uoTgfkw3nmL9Bfk6gmBdct1464wHpXxGIBH4f1EpjSYDkuXi8NGYb60FRJOlfnbcbzFiH8/eOMfeau5FUAurdiP4Bqwhg/1VIbFNUYzfHTnV61gLfESVXA1WT7z7fs0vnGc1Xc/wwCMuMPKc+08oC2/GzwNcl7jkYkOokMZT3eLlvFZGzX6mJkQMDk0wW00/o1aZxeNmlTQGZ6xm7mDJcdKY=', 'RgVENRqStk9xWnJecE94/589KkHiDhLcRUQIRF3sF6iVxoBCr+wzXzdV8C4GcOo4t837U/U+zHZr/X0tvjHw4dzRXi+fOyg7CA9adfytshX+Hscpo3nMFmlesqjOGmmDsiSPQHYM2c4eSs5mLepvzSceuA3xpGVu6xvp9VjtjY1SF6OH+K6FuRbYtwSv0J8vS2zpR64uMRAP9ueX+fO1eQMh/watZ3YiEG9pmusqe2vLf73MXInhjIjSj6WunnZY1OGJCGmE8AitcenAZN4SQ1TvDjWcI1hePiD4TQWM/qXDNNi8W5/coGvwQQYunh51zzkvHxgfPnVuN6I4OUEQJ2kATmxrxddL11TI7ZS723nFYPYbQYlfQO258UoOqVYR', 'u361rvlfvq3/MIv/YFu2i4o/e+Llk8W0o2Jb2RgX7nhjxHVvP12RXtwy6leLGsPVFpzG1JQgT2LDQlmQmzKpAg==', 'XRelJrpZ7D6nyrr2IIvXFRgfJSkB1YdUrfoh6x0M+AtlPHOEQmkj+21Kuq+VJiBgMQF4nHKSX7nblZEhES8vMr8Y9VfzkMLjT0iXEbMormML6aR2G+umsfzLruQwIu53KOkXxVqBhRKzmVJY4Fs04/P5xLNm9zKzcBdfexLFKNw=', 'QAeZp9O4hh4t6yFNmPtN3tTgxE30mmEvwpyvHxgjB9rHVvzgfUtMGytU1OW9NdKK9MOAGTgrq3VX2Kq0KSVRRF5gQJdmYYTeFEIwwpTUx3s=', 'NCrDgTh6krrkOxTEp5R8o3UfZdEk/nLYfqXulDU5HXo4m2b3TWudPbjxGzcQwlkWWsbYUYnEuTSdSYh1OSpdLykYrYoBbJA+PBJYkk7ZaO4CUFSb5q52qx//KkNmfGVmvRKPwhJic8uLOQBtHQhp2MezZkzJMh584gtGFwJkgSpTKHFqL9KvrffDe9ZORU1O9EJ/MNfKqROJXZmvMNBfKw==', 'uefraUr2rHc65ssZMZYZ8J/VXq2DBfEVNL7buonphHNKaaSLFVz8r9iKGdk8cgwwQeDPHSfKiGfbMYP5/N/i9Fp9FjOqZ+lH2xL80T+zoNNr3lDJGYvHSBG0s5SrCjEKLZjdvMuYv9xPbxUzpQxyrp/UrJSBy21lzAcPVLNum4/wsjvWuF7FgKXNmhMfhJIeTRp+f8gHadYmrkmw+rm5FeHs4K6uKfNZeD4imu/qViHw5zjxuJ7GAVYnHTeKK+GGZjOiHigfTiV6Tua15ONs1s0BWM7RpEUN/yXWAiPOVkJxxdicTFlFUmjxVJKdJ5FcMXZNg+u8fFHAQ0AoTdLx+ZUG4LvtrDIZOX2frKi0WXgnqA6lQ8z2RCy500fa+LJd7Lp5qoitVSZ8L9V0po4ZGp1XQQ5S0WR0NPgXfcyuw9Pqri2o5id4cZ0K59DvqmNtVp9qz1WTO/PoXH7wjpXnFXcjvLldbFXPmoxNwly4XblxTy4kl8VPsSI3qzf2NEvIx6NwsYsEJWxJIU6fOAXEnJ7rYS+Y+AFRYWR/It9abZGMneB1UqNvPn3Nzw1qUtwZVMrYdIwCcg/fNhecUZVbVq+aZKrn3t9yAyCx1DfneuXZk3QGid4xSekZgQFWLPB8LGukJojQjglaOZGFoDX5D21qVXI3V/TMY0++u9/+YssqugcwQiVDSdDYItjslTG0pg/yeaK0iALoGUYh1o0yKkLg+etui2KjbOIjME2ZZ8aQuh15BdNiBbtHiYMnGVnwJsRy+PN+pW/OTpYN+3Scq56DJWCjE7I5jfRHgxqjcArmdPYeX/tmS6ygBeJdOkytm7BjiD6bPtnYxEn4Q9r0X9zkc6zU6ZpcZR24gDrM2zVDGZcYdZfB6nhhWyAlRbuY6K7RVIp2uyN1HVbxCfzaprXGb9LuB/wgXHv+vTH4PkGRqQyKyqeuYLVJD/WjJe8EMZLrR93Gj80XTP1NaDuh20haIDplf/lpLkOiA6TqwciuBZ3hBKl15kIuBFrkiaDJiXKp0xi9QkpBjDeNI49ZWkw70rYXfaTxscRZ8tdOmk6m/BMQvGBk56mAKOxeRWH9/hoHu3TS3rt4EyYbbQGS0ST4afr26Fs6LL2bW3/qBBtNhyh+Ix8NXLMsR/4TMXO/XOFmiMw8I6GA08U0ANjs9N8UEAkgrW7mGg4ifp6ZQo08oPxSwcFzTHPFpZfK4sGMWHn87bJ1/Chd7nbahWEN+fgrGp17qO3a3xFWlAlNlZe5zKsvwHzYTjdZuujpLMwoOkkrbADRv9Ex9/nbxiMYEsAa7GiQb6bmrgqHZ1WqowBOY5ScX40A33ddS0JKfhAlYijXyvJSMGnPMc2RgvB+1TpXSTffa9gmTOmUtL+gai9iXxrnCLnBmHoRuBZwsYWr88KS9HaShme7qla2ovIzxwIwkaV+6xxoXHshoQzU4Frf4MZ4ke0pTX1ngZ3KpGtHjDizexFiQijE6Mc8ShGmlxwKtw6aRocjnZeIzqteUgjshccPPREpY75ycEYf3WIHY6BHsAfwbCzOMWyNOzahGLiEEtMX4YaIMXm0cpFzt396gOotg9HNEAn37YEGF/LAQoYXl9o0zpX7TmBlpcoXI2wRI+m3vXdfCbCZhuk6M6szaJSMimRwuwzzqmZgQIt+bDL/oWicynM40RdgnZiEvOauw1rq105DTzDeYQb3eHD0IncMQ3QExvywzZrrgkUdTDrgBFdilydzLOmK3Nt2Tnn7C2FJw9aXMSfaP6kfWrOty9JLDMSHQt45Yws/u6p0spYwy9WmCTmplaOU95wVcsJSFmKrir9hp+bvEAT1bD8qp/3T1awXuVjuxgJL0en0MbyuIZHitjI7PIwJxMMf2ATvEY+GOczaf9ULv9TfL8xWw0uNBkunKHsQhUNfiIgCyXD6To6hrVP3G9Ih7XpB6llkpb7qph7Ao5a2BGzPuUrl1tCMsSh41uGC3R5WtugfDPWy/V+Ml5/3CH79uI8XCwrXdkcY4yXmEouaMWGHsV1RKFK59BafaSg0xSgLvU2euO17+cPCBT0JcYk/5KYVLoIKFHDHAyGqXxAlfX+UyUS8/KpVJLpzV9poqQ4rxr+4ZtEcg/mpSI/5zKmpI3fEHTqZV+YPARm7GqpFsTm0IJH+t8F6xm3R4PBPhVgB1c+14mPaM+Md3Ph5BRPbvrI8+iFfXQGeBiFenyd/r1uox8BYpk3zWLxegeczFNAdymKmnSPp/p6pbzolC01BSaDDJw+2m4rNDShWowarCdrZ4FSYK8ucGyLUwl07r9Stz+T9WV2ei4Wwj2uukW3Rz4lRegb4v/OBWdjvw4uLt2KFkVV2SEFPN4Mrx2skrWCm+ufJ1nbADlXsZzYJJo4H5uS/7z53o0mMaI0aAw0EZuzp3XR9xILPiebO2dvSfgLqju3aUDV+XNCFJ1Xmju0xJbsY6RBon2KZ/3WBEFqA6cYGyz4AXJ74b449Xq7DccPIAHJ3s4rKBqQkv0+L7PDQbEUMnZCqEsUYQPRWFS07FQ3uUbWVCSEOlsc37xfSTRAQ2Ouk6LvfHijkKQX9dFb2cUv6f6XVsWqh+FzepE0rPGPGJ723JVwIUCLueLzcil5HqS9W7gyCcyvuEms6KSOEnDaHt1RSnN0dezzPnWRlK+QgTxGJ4yOdZ0DDqOpSz4Il390GvVXvMAni82EcMHbpYEG2wQL6oOPCeb14wQP6V7eyQiL7gLz7u0WENok9TUXtLcV4+LRWmaHe2d2YwRp7OoDzFHvEmAkDYHus0eex5WIgn0Z0J+IR/+5cwlYVOLqbV9cKZo8Nvm9qlckmQWi/5SKg/UHu7X1pawbyGAbp2DaS3DVugR/7mA8xk2Ea+yClA6XQvsi8fZlwCROvCUk9FPZtvDkTiGJd2T3ts1dn3dYwRdC0x9BOKgHfDHGqv47n1PhNAUhAP04HlR2otD4wnWW+UYkGRmiKaKgyx1RgwlOkaKhQTOxh1XvtKm3TngRNFAjTKAbkkcC3KmPASQDobIrXjjmBZxdAb6nlZS7fs8m3i2yQXGWt7fp8LYA25jzT1dpedSBBKeUXCKxCAb0aEJI9YjifE7ovbOXO7nVs7L0ElIEiDLKeM9DlsALaN2PitwTtzJRW1cgL0Q6nTOint9hliy/EqGkXR0HtdH0Z+VwgCv+mCX6CMKnszbQ3YB5sDW/IQOVq1DdP+HAtNI+EoHrXGR5J33RkEuxfzJC8XPSHlOFC38c6u8sYx1gSfIk1Qr6mC+5553IwQU5JDPYIrm6uVioFFWsw0Lp4Ik5d1H7CR/S3SDIthotDxPUOn9QjKVmdC+AxtFFZbSoT7My1IvyEQDIPg3hxJ75Gap6RokWxg3jC/pYuVcvOitJ1P9FXHZNUJ7l1tqJaJdalRP3ndugn0ysoftiBNz/HSKI6orolKSLZOTvf5SMNIeHZvY3NvrdkQ7+N7QmUdJ425qiZu6Nk/2eAwRjAIWIoE6AjXgnzTD5kr2lRnL3FNmbzMeYQRzWxjlMA7tkAnpLdA00JjktkJ5OupQRkesHJ9cbwVwcQ0RFdbNavywqRaXYRiEPkLp93pOj1WyJJb2OT8uSkW61BHc9W7CjZMkIVYnt4PFCdMdJkpAXEgQFjx2kwahoUkIlQo+vtc6rq9T6hWFqmIDQf0OsQtP4fdVql9RiRCQ0bypSK06p8tu4dbt7AOkoMWvyemqEOVV9S2pGcCqlpdCuvyqerEYWoA62ZhQRQ9oa5EkwWXKj07GOp1dHaEWXILZd+/kIHtBNAfIel7OHgsx3Hs16F653oPepakyA+C9kyKkkgIcMfc75+Bx9E/+f3O9E9T+Uu1ddJYphK+DLovSep/BH7teYAJfN2fJwZVTYNtIH+Jdx2E1PWWjvj/iQ7sh0F+F8OE5WxywSHGSAEGVWYQJ5g/ZD6ltXl9TfeZ3nA2mY3ONXKJRfmhLoA+GpdBrIFUfdoQ59XlNqbRFdX5xoIG3SSl2f0WmZuhTK9V/tWTiwaazSeJuknODf5YAL/EsD2kXe7OY/ZY+AuwZzqbTbDmQ6zJ7mBDk433B0D2NCiGOrCydE4nY+VwWRqmMnZgv+G6yXUjsOloasymDjYcuknJWne/9OgQc3JxJFb5arhPIvsngPUwNqdSt9fFdqP5eLYcvWdUIrYpOEdyvhpKO4ExO8RB9Oj1xLY/bS+6kbm+HaJSWHZd94EAkvy13G+2eNq79jDhLp/9s0G75QiOgBkj14X57cCvThBE09TtEs1JRB1+/KtAABcZJJldquaMwxCj2Ygm/gG6ylTz/mzUwycLoUVPW+z3zSvoRLASsJXD9Y=', 1, 0, 0, 0, 1, 1, 100, 1)
GO

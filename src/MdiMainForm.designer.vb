Partial Class MdiMainForm
    Inherits ESH.Tools.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Z_Asterisk1 As ESH.VOIP.Z_Asterisk = New ESH.VOIP.Z_Asterisk
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MdiMainForm))
        Me.TimTime = New System.Windows.Forms.Timer(Me.components)
        Me.CMS_Shortcut = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CmM_Delete = New System.Windows.Forms.ToolStripMenuItem
        Me.CmM_Edit = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.تعاریفToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.تعاریفToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.Mt_K_Khayer = New System.Windows.Forms.ToolStripMenuItem
        Me.Mt_K_Khayer_Edit = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.Mt_K_Sandogh = New System.Windows.Forms.ToolStripMenuItem
        Me.Mt_K_Sandogh_Edit = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator56 = New System.Windows.Forms.ToolStripSeparator
        Me.Mt_K_Edgham = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator
        Me.کمکهاینقدیToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MT_K_Naghd = New System.Windows.Forms.ToolStripMenuItem
        Me.MT_K_Naghd_Edit = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.MT_K_Tahod = New System.Windows.Forms.ToolStripMenuItem
        Me.MT_K_Tahod_Edit = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator42 = New System.Windows.Forms.ToolStripSeparator
        Me.MT_K_Tahod_M = New System.Windows.Forms.ToolStripMenuItem
        Me.MT_K_Tahod_M_Edit = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator38 = New System.Windows.Forms.ToolStripSeparator
        Me.MT_K_Ghabz = New System.Windows.Forms.ToolStripMenuItem
        Me.MT_K_Vosol = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator51 = New System.Windows.Forms.ToolStripSeparator
        Me.MT_K_Barcode = New System.Windows.Forms.ToolStripMenuItem
        Me.تخلیهصندوقهاToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MT_S_Takhlie = New System.Windows.Forms.ToolStripMenuItem
        Me.MT_S_Takhlie_Edit = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator39 = New System.Windows.Forms.ToolStripSeparator
        Me.MT_S_Sodor = New System.Windows.Forms.ToolStripMenuItem
        Me.MT_S_Vosol = New System.Windows.Forms.ToolStripMenuItem
        Me.قبوضچاپیToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Mt_KD_Daste = New System.Windows.Forms.ToolStripMenuItem
        Me.Mt_KD_Daste_List = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator52 = New System.Windows.Forms.ToolStripSeparator
        Me.Mt_KD_Tahvil = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator53 = New System.Windows.Forms.ToolStripSeparator
        Me.Mt_KD_Ghabz = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.حامیانایتامToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Mt_K_Aytam = New System.Windows.Forms.ToolStripMenuItem
        Me.Mt_K_Aytam_Edit = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator
        Me.کمکهایغیرنقدیToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Mt_K_Havale = New System.Windows.Forms.ToolStripMenuItem
        Me.Mt_K_Havale_Edit = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator
        Me.MT_K_Tahod_H = New System.Windows.Forms.ToolStripMenuItem
        Me.MT_K_Tahod_Edit_H = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator36 = New System.Windows.Forms.ToolStripSeparator
        Me.Mt_K_Zebh = New System.Windows.Forms.ToolStripMenuItem
        Me.Mt_K_Zebh_Edit = New System.Windows.Forms.ToolStripMenuItem
        Me.انجامخدماتبرایخیرینToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Mt_K_Khadamat = New System.Windows.Forms.ToolStripMenuItem
        Me.Mt_K_Khadamat_Edit = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator
        Me.Mt_K_Taj = New System.Windows.Forms.ToolStripMenuItem
        Me.Mt_K_Taj_Edit = New System.Windows.Forms.ToolStripMenuItem
        Me.سایرکمکهاToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Mt_K_Other = New System.Windows.Forms.ToolStripMenuItem
        Me.Mt_K_Other_Edit = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator
        Me.گزارشاتToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.Mt_K_Report = New System.Windows.Forms.ToolStripMenuItem
        Me.Mt_S_Report = New System.Windows.Forms.ToolStripMenuItem
        Me.Mt_Report_K_Aytam = New System.Windows.Forms.ToolStripMenuItem
        Me.مددکاریToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.تعریفمددجویانToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Mt_M_Madad = New System.Windows.Forms.ToolStripMenuItem
        Me.Mt_M_Madad_Edit = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator49 = New System.Windows.Forms.ToolStripSeparator
        Me.Mt_M_Sabad = New System.Windows.Forms.ToolStripMenuItem
        Me.Mt_M_Sabad_Edit = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator63 = New System.Windows.Forms.ToolStripSeparator
        Me.Mt_M_Recode = New System.Windows.Forms.ToolStripMenuItem
        Me.Mt_M_Transfer = New System.Windows.Forms.ToolStripMenuItem
        Me.Mt_M_Transfer_Get = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator65 = New System.Windows.Forms.ToolStripSeparator
        Me.Mt_M_Paziresh = New System.Windows.Forms.ToolStripMenuItem
        Me.Mt_M_Paziresh_Edit = New System.Windows.Forms.ToolStripMenuItem
        Me.کمکهاینقدیوغیرنقدیToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Mt_M_Naghd = New System.Windows.Forms.ToolStripMenuItem
        Me.Mt_M_Naghd_Edit = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator
        Me.Mt_M_Havale = New System.Windows.Forms.ToolStripMenuItem
        Me.Mt_M_Havale_Edit = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator50 = New System.Windows.Forms.ToolStripSeparator
        Me.Mt_M_Havale_Groh = New System.Windows.Forms.ToolStripMenuItem
        Me.Mt_M_TG = New System.Windows.Forms.ToolStripMenuItem
        Me.کمکهایمتفرقهToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Mt_M_Other = New System.Windows.Forms.ToolStripMenuItem
        Me.Mt_M_Other_Edit = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator23 = New System.Windows.Forms.ToolStripSeparator
        Me.Mt_M_Darkhast = New System.Windows.Forms.ToolStripMenuItem
        Me.Mt_M_Darkhast_Edit = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator25 = New System.Windows.Forms.ToolStripSeparator
        Me.Mt_M_Mosavabe = New System.Windows.Forms.ToolStripMenuItem
        Me.Mt_M_Mosavabe_Edit = New System.Windows.Forms.ToolStripMenuItem
        Me.MT_Darman = New System.Windows.Forms.ToolStripMenuItem
        Me.Mt_M_Doctor = New System.Windows.Forms.ToolStripMenuItem
        Me.Mt_M_Doctor_Edit = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator
        Me.Mt_M_Darman = New System.Windows.Forms.ToolStripMenuItem
        Me.Mt_M_Darman_Edit = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator22 = New System.Windows.Forms.ToolStripSeparator
        Me.حقوقومستمریToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Mt_HG_Avamel = New System.Windows.Forms.ToolStripMenuItem
        Me.Mt_HG_Avamel_Edit = New System.Windows.Forms.ToolStripMenuItem
        Me.Mt_HG_Zakhire = New System.Windows.Forms.ToolStripMenuItem
        Me.Mt_HG_Zakhire_Edit = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator44 = New System.Windows.Forms.ToolStripSeparator
        Me.Mt_HG_Kasr = New System.Windows.Forms.ToolStripMenuItem
        Me.Mt_HG_Kasr_Edit = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator45 = New System.Windows.Forms.ToolStripSeparator
        Me.Mt_HG_Sodor = New System.Windows.Forms.ToolStripMenuItem
        Me.Mt_HG_Vosol = New System.Windows.Forms.ToolStripMenuItem
        Me.مدارکوسوابقToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Mt_M_Madarek = New System.Windows.Forms.ToolStripMenuItem
        Me.Mt_M_Madarek_Edit = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator46 = New System.Windows.Forms.ToolStripSeparator
        Me.Mt_M_Tahghigh = New System.Windows.Forms.ToolStripMenuItem
        Me.Mt_M_Tahghigh_Edit = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator47 = New System.Windows.Forms.ToolStripSeparator
        Me.Mt_M_Tahsili = New System.Windows.Forms.ToolStripMenuItem
        Me.Mt_M_Tahsili_Edit = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator62 = New System.Windows.Forms.ToolStripSeparator
        Me.Mt_M_Class = New System.Windows.Forms.ToolStripMenuItem
        Me.Mt_M_Class_Edit = New System.Windows.Forms.ToolStripMenuItem
        Me.Mt_M_Class_Attendance = New System.Windows.Forms.ToolStripMenuItem
        Me.Mt_M_Class_Attendance_Edit = New System.Windows.Forms.ToolStripMenuItem
        Me.وامقرضالحسنهToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Mt_MV_Vam = New System.Windows.Forms.ToolStripMenuItem
        Me.Mt_MV_Vam_List = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator48 = New System.Windows.Forms.ToolStripSeparator
        Me.Mt_MV_Kasr = New System.Windows.Forms.ToolStripMenuItem
        Me.Mt_MV_Kasr_List = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator28 = New System.Windows.Forms.ToolStripSeparator
        Me.گزارشاتToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MT_M_Reprot = New System.Windows.Forms.ToolStripMenuItem
        Me.MT_M_Reprot_Paziresh = New System.Windows.Forms.ToolStripMenuItem
        Me.MT_M_Reprot_Class = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator55 = New System.Windows.Forms.ToolStripSeparator
        Me.دبیرخانهToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Mt_AN_Recive = New System.Windows.Forms.ToolStripMenuItem
        Me.Mt_AN_Recive_E = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.Mt_AN_Send = New System.Windows.Forms.ToolStripMenuItem
        Me.Mt_AN_Send_E = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator40 = New System.Windows.Forms.ToolStripSeparator
        Me.Mt_AN_Tamas = New System.Windows.Forms.ToolStripMenuItem
        Me.Mt_AN_Tamas_E = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator41 = New System.Windows.Forms.ToolStripSeparator
        Me.Mt_AN_Note = New System.Windows.Forms.ToolStripMenuItem
        Me.Mt_AN_Note_E = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator58 = New System.Windows.Forms.ToolStripSeparator
        Me.Mt_AN_Report = New System.Windows.Forms.ToolStripMenuItem
        Me.مالیToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.S_SEND_Khayer = New System.Windows.Forms.ToolStripMenuItem
        Me.Mt_K_Sanad = New System.Windows.Forms.ToolStripMenuItem
        Me.Mt_K_Faktor = New System.Windows.Forms.ToolStripMenuItem
        Me.S_SEND_Madad = New System.Windows.Forms.ToolStripMenuItem
        Me.Mt_M_Sanad = New System.Windows.Forms.ToolStripMenuItem
        Me.Mt_M_Faktor = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator61 = New System.Windows.Forms.ToolStripSeparator
        Me.TS_CH = New System.Windows.Forms.ToolStripMenuItem
        Me.TS_S_Check_Daste = New System.Windows.Forms.ToolStripMenuItem
        Me.TS_S_Pardakht_Check = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator69 = New System.Windows.Forms.ToolStripSeparator
        Me.TS_S_Check_VS = New System.Windows.Forms.ToolStripMenuItem
        Me.TS_S_Check_VV = New System.Windows.Forms.ToolStripMenuItem
        Me.TS_S_Pardakht = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator64 = New System.Windows.Forms.ToolStripSeparator
        Me.TS_S_Maly_Check = New System.Windows.Forms.ToolStripMenuItem
        Me.TS_S_Maly_Error = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator66 = New System.Windows.Forms.ToolStripSeparator
        Me.TS_S_Send_Sanad = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator67 = New System.Windows.Forms.ToolStripSeparator
        Me.TS_S_Report_Pardakht = New System.Windows.Forms.ToolStripMenuItem
        Me.TS_S_Report_Anbar = New System.Windows.Forms.ToolStripMenuItem
        Me.TS_S_Report_Maly = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator70 = New System.Windows.Forms.ToolStripSeparator
        Me.TS_S_Shobe_Sync = New System.Windows.Forms.ToolStripMenuItem
        Me.TS_S_Shobe_Sync_P = New System.Windows.Forms.ToolStripMenuItem
        Me.TS_S_Shobe_Sync_KH = New System.Windows.Forms.ToolStripMenuItem
        Me.TS_S_Shobe_Sync_MH = New System.Windows.Forms.ToolStripMenuItem
        Me.سامانهپيامكToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.سامانهپيامكToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Mt_SMS_Setting = New System.Windows.Forms.ToolStripMenuItem
        Me.Mt_SMS_Modem_Setting = New System.Windows.Forms.ToolStripMenuItem
        Me.Mt_SMS_Setting_Send = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator24 = New System.Windows.Forms.ToolStripSeparator
        Me.Mt_SMS_SendOne = New System.Windows.Forms.ToolStripMenuItem
        Me.Mt_SMS_USSD = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator29 = New System.Windows.Forms.ToolStripSeparator
        Me.Mt_SMS_SendList = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator30 = New System.Windows.Forms.ToolStripSeparator
        Me.Mt_SMS_SendBGN = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator31 = New System.Windows.Forms.ToolStripSeparator
        Me.Mt_SMS_Recive = New System.Windows.Forms.ToolStripMenuItem
        Me.Mt_SMS_Recive_List = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator34 = New System.Windows.Forms.ToolStripSeparator
        Me.Mt_SMS_Send_List = New System.Windows.Forms.ToolStripMenuItem
        Me.Mt_SMS_G_Send = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator37 = New System.Windows.Forms.ToolStripSeparator
        Me.Mt_SMS_Send_All = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.ایمیلToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Mt_Email_Setting = New System.Windows.Forms.ToolStripMenuItem
        Me.Mt_Email_User = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator33 = New System.Windows.Forms.ToolStripSeparator
        Me.Mt_Email_Recive = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator35 = New System.Windows.Forms.ToolStripSeparator
        Me.Mt_Email_Send = New System.Windows.Forms.ToolStripMenuItem
        Me.Mt_Email_Reciv_List = New System.Windows.Forms.ToolStripMenuItem
        Me.Mt_Email_Send_List = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator59 = New System.Windows.Forms.ToolStripSeparator
        Me.برگزاریهمایشهاToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Mt_H_Hamayesh = New System.Windows.Forms.ToolStripMenuItem
        Me.Mt_H_Hamayesh_Edit = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator60 = New System.Windows.Forms.ToolStripSeparator
        Me.Mt_H_Hamayesh_OPR = New System.Windows.Forms.ToolStripMenuItem
        Me.پزشکانToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Mt_S_Hesab = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.Mt_S_Sandogh = New System.Windows.Forms.ToolStripMenuItem
        Me.Mt_S_Tahsildar = New System.Windows.Forms.ToolStripMenuItem
        Me.Mt_S_Bank = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.Mt_S_Shobe = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator
        Me.Mt_khadamat = New System.Windows.Forms.ToolStripMenuItem
        Me.Mt_T_Anbar = New System.Windows.Forms.ToolStripMenuItem
        Me.Mt_T_Kala = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator
        Me.Mt_S_ADD_Edit = New System.Windows.Forms.ToolStripMenuItem
        Me.Mt_S_ADD_Convert = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator54 = New System.Windows.Forms.ToolStripSeparator
        Me.Mt_S_Contact = New System.Windows.Forms.ToolStripMenuItem
        Me.Mt_S_Personel = New System.Windows.Forms.ToolStripMenuItem
        Me.سامانهاندرویدToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MT_Android_Users = New System.Windows.Forms.ToolStripMenuItem
        Me.MT_Android_GPS = New System.Windows.Forms.ToolStripMenuItem
        Me.MT_Android_Message = New System.Windows.Forms.ToolStripMenuItem
        Me.MT_Android_Login = New System.Windows.Forms.ToolStripMenuItem
        Me.MT_Android_Invalid = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator68 = New System.Windows.Forms.ToolStripSeparator
        Me.MT_Android_Setting = New System.Windows.Forms.ToolStripMenuItem
        Me.مديريتToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.کاربرانToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Mt_ST_U_Tarif = New System.Windows.Forms.ToolStripMenuItem
        Me.Mt_ST_U_Setting = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator27 = New System.Windows.Forms.ToolStripSeparator
        Me.Mt_ST_U_Report = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.Mt_ST_Setting = New System.Windows.Forms.ToolStripMenuItem
        Me.بانكاطلاعاتيToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Mt_S_B_BackDore = New System.Windows.Forms.ToolStripMenuItem
        Me.Mt_S_B_BackFTP = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.Mt_S_B_Restore = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.Mt_S_B_Setting = New System.Windows.Forms.ToolStripMenuItem
        Me.Mt_S_B_SQL = New System.Windows.Forms.ToolStripMenuItem
        Me.Mt_S_B_Import = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator26 = New System.Windows.Forms.ToolStripSeparator
        Me.Mt_ST_WebSend = New System.Windows.Forms.ToolStripMenuItem
        Me.Mt_ST_Server = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator57 = New System.Windows.Forms.ToolStripSeparator
        Me.Mt_ST_Update = New System.Windows.Forms.ToolStripMenuItem
        Me.Mt_ST_About = New System.Windows.Forms.ToolStripMenuItem
        Me.داشبوردمدیریتیToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Mt_D_Designer = New System.Windows.Forms.ToolStripMenuItem
        Me.MT_FM = New System.Windows.Forms.ToolStripMenuItem
        Me.خروجToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.MT_Exit = New System.Windows.Forms.ToolStripMenuItem
        Me.TS_Time = New System.Windows.Forms.ToolStripTextBox
        Me.TSL_Update = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator32 = New System.Windows.Forms.ToolStripSeparator
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripDropDownButton
        Me.TL_Short_New = New System.Windows.Forms.ToolStripMenuItem
        Me.TL_Short_Save = New System.Windows.Forms.ToolStripMenuItem
        Me.TL_Short_Edit = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator43 = New System.Windows.Forms.ToolStripSeparator
        Me.مدیریتToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TL_SMA_Short_Save = New System.Windows.Forms.ToolStripMenuItem
        Me.TL_SMA_Short_Edit = New System.Windows.Forms.ToolStripMenuItem
        Me.TL_SMA_Short_Reset = New System.Windows.Forms.ToolStripMenuItem
        Me.TssTime = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel
        Me.TslUser = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel6 = New System.Windows.Forms.ToolStripStatusLabel
        Me.TslDate = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel
        Me.Tsl_Tavalod_Other = New System.Windows.Forms.ToolStripStatusLabel
        Me.Tsl_Tavalod_MA = New System.Windows.Forms.ToolStripStatusLabel
        Me.Tsl_Tavalod_KH = New System.Windows.Forms.ToolStripStatusLabel
        Me.Tsl_Calender = New System.Windows.Forms.ToolStripStatusLabel
        Me.Z_SMS1 = New ESH.SMS.Z_SMS
        Me.Show_Panel_Report = New System.Windows.Forms.Button
        Me.Report_Panel = New System.Windows.Forms.Panel
        Me.CMS_Report = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TS_SR_Del = New System.Windows.Forms.ToolStripMenuItem
        Me.TS_SR_Edit = New System.Windows.Forms.ToolStripMenuItem
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.GR_Other = New System.Windows.Forms.GroupBox
        Me.Z_Date1 = New Z_Date
        Me.cmdRefresh = New System.Windows.Forms.Button
        Me.cmdPrint = New System.Windows.Forms.Button
        Me.Label16 = New System.Windows.Forms.Label
        Me.DGW_Other = New System.Windows.Forms.DataGridView
        Me.GR_Note = New System.Windows.Forms.GroupBox
        Me.DGW_Note = New System.Windows.Forms.DataGridView
        Me.GR_Erja = New System.Windows.Forms.GroupBox
        Me.DGW_Erja = New System.Windows.Forms.DataGridView
        Me.Show_Panel = New System.Windows.Forms.Button
        Me.Time_Event = New System.Windows.Forms.Timer(Me.components)
        Me.Tim_Panel = New System.Windows.Forms.Timer(Me.components)
        Me.Tim_SMA = New System.Windows.Forms.Timer(Me.components)
        Me.Time_First_Load = New System.Windows.Forms.Timer(Me.components)
        Me.CallLine1 = New ESH.VOIP.CallLine()
        Me.Z_Email1 = New ESH.Email.Z_Email
        Me.Z_Chart1 = New Z_Chart
        Me.Cmd_test = New System.Windows.Forms.Button
        Me.Timer_Update = New System.Windows.Forms.Timer(Me.components)
        Me.Cmd_Test2 = New System.Windows.Forms.Button
        Me.Mt_S_B_CV = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator71 = New System.Windows.Forms.ToolStripSeparator
        Me.CMS_Shortcut.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.CMS_Report.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GR_Other.SuspendLayout()
        CType(Me.DGW_Other, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GR_Note.SuspendLayout()
        CType(Me.DGW_Note, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GR_Erja.SuspendLayout()
        CType(Me.DGW_Erja, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TimTime
        '
        Me.TimTime.Enabled = True
        Me.TimTime.Interval = 1000
        '
        'CMS_Shortcut
        '
        Me.CMS_Shortcut.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CmM_Delete, Me.CmM_Edit})
        Me.CMS_Shortcut.Name = "ContextMenuStrip1"
        Me.CMS_Shortcut.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CMS_Shortcut.Size = New System.Drawing.Size(134, 48)
        '
        'CmM_Delete
        '
        Me.CmM_Delete.Name = "CmM_Delete"
        Me.CmM_Delete.Size = New System.Drawing.Size(133, 22)
        Me.CmM_Delete.Text = "حذف ميانبر"
        '
        'CmM_Edit
        '
        Me.CmM_Edit.Name = "CmM_Edit"
        Me.CmM_Edit.Size = New System.Drawing.Size(133, 22)
        Me.CmM_Edit.Text = "اصلاح ميانبر"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.AutoSize = False
        Me.MenuStrip1.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.MenuStrip1.Font = New System.Drawing.Font("B Titr", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.تعاریفToolStripMenuItem, Me.مددکاریToolStripMenuItem, Me.دبیرخانهToolStripMenuItem, Me.مالیToolStripMenuItem, Me.سامانهپيامكToolStripMenuItem1, Me.پزشکانToolStripMenuItem, Me.سامانهاندرویدToolStripMenuItem, Me.مديريتToolStripMenuItem, Me.داشبوردمدیریتیToolStripMenuItem, Me.MT_FM, Me.خروجToolStripMenuItem1, Me.TS_Time})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1068, 30)
        Me.MenuStrip1.Stretch = False
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'تعاریفToolStripMenuItem
        '
        Me.تعاریفToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.تعاریفToolStripMenuItem1, Me.ToolStripSeparator12, Me.کمکهاینقدیToolStripMenuItem, Me.تخلیهصندوقهاToolStripMenuItem, Me.قبوضچاپیToolStripMenuItem, Me.ToolStripSeparator6, Me.حامیانایتامToolStripMenuItem, Me.ToolStripSeparator18, Me.کمکهایغیرنقدیToolStripMenuItem, Me.انجامخدماتبرایخیرینToolStripMenuItem, Me.سایرکمکهاToolStripMenuItem, Me.ToolStripSeparator11, Me.گزارشاتToolStripMenuItem1})
        Me.تعاریفToolStripMenuItem.Name = "تعاریفToolStripMenuItem"
        Me.تعاریفToolStripMenuItem.Size = New System.Drawing.Size(49, 26)
        Me.تعاریفToolStripMenuItem.Text = "خیرین"
        '
        'تعاریفToolStripMenuItem1
        '
        Me.تعاریفToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mt_K_Khayer, Me.Mt_K_Khayer_Edit, Me.ToolStripSeparator2, Me.Mt_K_Sandogh, Me.Mt_K_Sandogh_Edit, Me.ToolStripSeparator56, Me.Mt_K_Edgham})
        Me.تعاریفToolStripMenuItem1.Name = "تعاریفToolStripMenuItem1"
        Me.تعاریفToolStripMenuItem1.Size = New System.Drawing.Size(155, 26)
        Me.تعاریفToolStripMenuItem1.Text = "تعاریف"
        '
        'Mt_K_Khayer
        '
        Me.Mt_K_Khayer.Name = "Mt_K_Khayer"
        Me.Mt_K_Khayer.ShortcutKeys = System.Windows.Forms.Keys.F3
        Me.Mt_K_Khayer.Size = New System.Drawing.Size(235, 26)
        Me.Mt_K_Khayer.Text = "تعریف خیرین"
        '
        'Mt_K_Khayer_Edit
        '
        Me.Mt_K_Khayer_Edit.Name = "Mt_K_Khayer_Edit"
        Me.Mt_K_Khayer_Edit.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F3), System.Windows.Forms.Keys)
        Me.Mt_K_Khayer_Edit.Size = New System.Drawing.Size(235, 26)
        Me.Mt_K_Khayer_Edit.Text = "حذف و اصلاح خیرین"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(232, 6)
        '
        'Mt_K_Sandogh
        '
        Me.Mt_K_Sandogh.Name = "Mt_K_Sandogh"
        Me.Mt_K_Sandogh.ShortcutKeys = System.Windows.Forms.Keys.F4
        Me.Mt_K_Sandogh.Size = New System.Drawing.Size(235, 26)
        Me.Mt_K_Sandogh.Text = "تعریف صندوق صدقات"
        '
        'Mt_K_Sandogh_Edit
        '
        Me.Mt_K_Sandogh_Edit.Name = "Mt_K_Sandogh_Edit"
        Me.Mt_K_Sandogh_Edit.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F4), System.Windows.Forms.Keys)
        Me.Mt_K_Sandogh_Edit.Size = New System.Drawing.Size(235, 26)
        Me.Mt_K_Sandogh_Edit.Text = "حدف و اصلاح صندوقها"
        '
        'ToolStripSeparator56
        '
        Me.ToolStripSeparator56.Name = "ToolStripSeparator56"
        Me.ToolStripSeparator56.Size = New System.Drawing.Size(232, 6)
        '
        'Mt_K_Edgham
        '
        Me.Mt_K_Edgham.Name = "Mt_K_Edgham"
        Me.Mt_K_Edgham.Size = New System.Drawing.Size(235, 26)
        Me.Mt_K_Edgham.Text = "ادغام اطلاعات خیرین"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(152, 6)
        '
        'کمکهاینقدیToolStripMenuItem
        '
        Me.کمکهاینقدیToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MT_K_Naghd, Me.MT_K_Naghd_Edit, Me.ToolStripSeparator5, Me.MT_K_Tahod, Me.MT_K_Tahod_Edit, Me.ToolStripSeparator42, Me.MT_K_Tahod_M, Me.MT_K_Tahod_M_Edit, Me.ToolStripSeparator38, Me.MT_K_Ghabz, Me.MT_K_Vosol, Me.ToolStripSeparator51, Me.MT_K_Barcode})
        Me.کمکهاینقدیToolStripMenuItem.Name = "کمکهاینقدیToolStripMenuItem"
        Me.کمکهاینقدیToolStripMenuItem.Size = New System.Drawing.Size(155, 26)
        Me.کمکهاینقدیToolStripMenuItem.Text = "کمکهای نقدی"
        '
        'MT_K_Naghd
        '
        Me.MT_K_Naghd.Name = "MT_K_Naghd"
        Me.MT_K_Naghd.Size = New System.Drawing.Size(228, 26)
        Me.MT_K_Naghd.Text = "ثبت کمک نقدی از خیرین"
        '
        'MT_K_Naghd_Edit
        '
        Me.MT_K_Naghd_Edit.Name = "MT_K_Naghd_Edit"
        Me.MT_K_Naghd_Edit.Size = New System.Drawing.Size(228, 26)
        Me.MT_K_Naghd_Edit.Text = "حذف و اصلاح کمکهای نقدی خیرین"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(225, 6)
        '
        'MT_K_Tahod
        '
        Me.MT_K_Tahod.Name = "MT_K_Tahod"
        Me.MT_K_Tahod.Size = New System.Drawing.Size(228, 26)
        Me.MT_K_Tahod.Text = "ثبت تعهدات خیرین"
        '
        'MT_K_Tahod_Edit
        '
        Me.MT_K_Tahod_Edit.Name = "MT_K_Tahod_Edit"
        Me.MT_K_Tahod_Edit.Size = New System.Drawing.Size(228, 26)
        Me.MT_K_Tahod_Edit.Text = "حذف و اصلاح تعهدات خیرین"
        '
        'ToolStripSeparator42
        '
        Me.ToolStripSeparator42.Name = "ToolStripSeparator42"
        Me.ToolStripSeparator42.Size = New System.Drawing.Size(225, 6)
        '
        'MT_K_Tahod_M
        '
        Me.MT_K_Tahod_M.Name = "MT_K_Tahod_M"
        Me.MT_K_Tahod_M.Size = New System.Drawing.Size(228, 26)
        Me.MT_K_Tahod_M.Text = "ثبت تعهدات مستمر خیرین"
        '
        'MT_K_Tahod_M_Edit
        '
        Me.MT_K_Tahod_M_Edit.Name = "MT_K_Tahod_M_Edit"
        Me.MT_K_Tahod_M_Edit.Size = New System.Drawing.Size(228, 26)
        Me.MT_K_Tahod_M_Edit.Text = "لیست تعهدات مستمر خیرین"
        '
        'ToolStripSeparator38
        '
        Me.ToolStripSeparator38.Name = "ToolStripSeparator38"
        Me.ToolStripSeparator38.Size = New System.Drawing.Size(225, 6)
        '
        'MT_K_Ghabz
        '
        Me.MT_K_Ghabz.Name = "MT_K_Ghabz"
        Me.MT_K_Ghabz.Size = New System.Drawing.Size(228, 26)
        Me.MT_K_Ghabz.Text = "صدور قبوض مشارکت"
        '
        'MT_K_Vosol
        '
        Me.MT_K_Vosol.Name = "MT_K_Vosol"
        Me.MT_K_Vosol.Size = New System.Drawing.Size(228, 26)
        Me.MT_K_Vosol.Text = "وصول قبوض مشارکت"
        '
        'ToolStripSeparator51
        '
        Me.ToolStripSeparator51.Name = "ToolStripSeparator51"
        Me.ToolStripSeparator51.Size = New System.Drawing.Size(225, 6)
        '
        'MT_K_Barcode
        '
        Me.MT_K_Barcode.Name = "MT_K_Barcode"
        Me.MT_K_Barcode.Size = New System.Drawing.Size(228, 26)
        Me.MT_K_Barcode.Text = "عملیات قبوض مشارکت"
        '
        'تخلیهصندوقهاToolStripMenuItem
        '
        Me.تخلیهصندوقهاToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MT_S_Takhlie, Me.MT_S_Takhlie_Edit, Me.ToolStripSeparator39, Me.MT_S_Sodor, Me.MT_S_Vosol})
        Me.تخلیهصندوقهاToolStripMenuItem.Name = "تخلیهصندوقهاToolStripMenuItem"
        Me.تخلیهصندوقهاToolStripMenuItem.Size = New System.Drawing.Size(155, 26)
        Me.تخلیهصندوقهاToolStripMenuItem.Text = "صندوق صدقات"
        '
        'MT_S_Takhlie
        '
        Me.MT_S_Takhlie.Name = "MT_S_Takhlie"
        Me.MT_S_Takhlie.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.MT_S_Takhlie.Size = New System.Drawing.Size(234, 26)
        Me.MT_S_Takhlie.Text = "تخلیه صندوق صدقات"
        '
        'MT_S_Takhlie_Edit
        '
        Me.MT_S_Takhlie_Edit.Name = "MT_S_Takhlie_Edit"
        Me.MT_S_Takhlie_Edit.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F5), System.Windows.Forms.Keys)
        Me.MT_S_Takhlie_Edit.Size = New System.Drawing.Size(234, 26)
        Me.MT_S_Takhlie_Edit.Text = "حذف و اصلاح تخلیه ها"
        '
        'ToolStripSeparator39
        '
        Me.ToolStripSeparator39.Name = "ToolStripSeparator39"
        Me.ToolStripSeparator39.Size = New System.Drawing.Size(231, 6)
        '
        'MT_S_Sodor
        '
        Me.MT_S_Sodor.Name = "MT_S_Sodor"
        Me.MT_S_Sodor.Size = New System.Drawing.Size(234, 26)
        Me.MT_S_Sodor.Text = "صدور قبوض تخلیه صندوق"
        '
        'MT_S_Vosol
        '
        Me.MT_S_Vosol.Name = "MT_S_Vosol"
        Me.MT_S_Vosol.Size = New System.Drawing.Size(234, 26)
        Me.MT_S_Vosol.Text = "وصول قبوض تخلیه صندوق"
        '
        'قبوضچاپیToolStripMenuItem
        '
        Me.قبوضچاپیToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mt_KD_Daste, Me.Mt_KD_Daste_List, Me.ToolStripSeparator52, Me.Mt_KD_Tahvil, Me.ToolStripSeparator53, Me.Mt_KD_Ghabz})
        Me.قبوضچاپیToolStripMenuItem.Name = "قبوضچاپیToolStripMenuItem"
        Me.قبوضچاپیToolStripMenuItem.Size = New System.Drawing.Size(155, 26)
        Me.قبوضچاپیToolStripMenuItem.Text = "قبوض چاپی"
        '
        'Mt_KD_Daste
        '
        Me.Mt_KD_Daste.Name = "Mt_KD_Daste"
        Me.Mt_KD_Daste.Size = New System.Drawing.Size(179, 26)
        Me.Mt_KD_Daste.Text = "تعریف قبوض چاپی"
        '
        'Mt_KD_Daste_List
        '
        Me.Mt_KD_Daste_List.Name = "Mt_KD_Daste_List"
        Me.Mt_KD_Daste_List.Size = New System.Drawing.Size(179, 26)
        Me.Mt_KD_Daste_List.Text = "لیست دسته قبوض چاپی"
        '
        'ToolStripSeparator52
        '
        Me.ToolStripSeparator52.Name = "ToolStripSeparator52"
        Me.ToolStripSeparator52.Size = New System.Drawing.Size(176, 6)
        '
        'Mt_KD_Tahvil
        '
        Me.Mt_KD_Tahvil.Name = "Mt_KD_Tahvil"
        Me.Mt_KD_Tahvil.Size = New System.Drawing.Size(179, 26)
        Me.Mt_KD_Tahvil.Text = "تحویل قبوض چاپی"
        '
        'ToolStripSeparator53
        '
        Me.ToolStripSeparator53.Name = "ToolStripSeparator53"
        Me.ToolStripSeparator53.Size = New System.Drawing.Size(176, 6)
        '
        'Mt_KD_Ghabz
        '
        Me.Mt_KD_Ghabz.Name = "Mt_KD_Ghabz"
        Me.Mt_KD_Ghabz.Size = New System.Drawing.Size(179, 26)
        Me.Mt_KD_Ghabz.Text = "عملیات قبوض چاپی"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(152, 6)
        '
        'حامیانایتامToolStripMenuItem
        '
        Me.حامیانایتامToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mt_K_Aytam, Me.Mt_K_Aytam_Edit})
        Me.حامیانایتامToolStripMenuItem.Name = "حامیانایتامToolStripMenuItem"
        Me.حامیانایتامToolStripMenuItem.Size = New System.Drawing.Size(155, 26)
        Me.حامیانایتامToolStripMenuItem.Text = "حامیان ایتام"
        '
        'Mt_K_Aytam
        '
        Me.Mt_K_Aytam.Name = "Mt_K_Aytam"
        Me.Mt_K_Aytam.Size = New System.Drawing.Size(192, 26)
        Me.Mt_K_Aytam.Text = "ثبت حامیان ایتام"
        '
        'Mt_K_Aytam_Edit
        '
        Me.Mt_K_Aytam_Edit.Name = "Mt_K_Aytam_Edit"
        Me.Mt_K_Aytam_Edit.Size = New System.Drawing.Size(192, 26)
        Me.Mt_K_Aytam_Edit.Text = "حذف و اصلاح حامیان ایتام"
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(152, 6)
        '
        'کمکهایغیرنقدیToolStripMenuItem
        '
        Me.کمکهایغیرنقدیToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mt_K_Havale, Me.Mt_K_Havale_Edit, Me.ToolStripSeparator20, Me.MT_K_Tahod_H, Me.MT_K_Tahod_Edit_H, Me.ToolStripSeparator36, Me.Mt_K_Zebh, Me.Mt_K_Zebh_Edit})
        Me.کمکهایغیرنقدیToolStripMenuItem.Name = "کمکهایغیرنقدیToolStripMenuItem"
        Me.کمکهایغیرنقدیToolStripMenuItem.Size = New System.Drawing.Size(155, 26)
        Me.کمکهایغیرنقدیToolStripMenuItem.Text = "کمکهای غیر نقدی"
        '
        'Mt_K_Havale
        '
        Me.Mt_K_Havale.Name = "Mt_K_Havale"
        Me.Mt_K_Havale.Size = New System.Drawing.Size(244, 26)
        Me.Mt_K_Havale.Text = "دریافت کمک غیر نقدی از خیرین"
        '
        'Mt_K_Havale_Edit
        '
        Me.Mt_K_Havale_Edit.Name = "Mt_K_Havale_Edit"
        Me.Mt_K_Havale_Edit.Size = New System.Drawing.Size(244, 26)
        Me.Mt_K_Havale_Edit.Text = "حذف و اصلاح کمکهای غیر نقدی خیرین"
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        Me.ToolStripSeparator20.Size = New System.Drawing.Size(241, 6)
        '
        'MT_K_Tahod_H
        '
        Me.MT_K_Tahod_H.Name = "MT_K_Tahod_H"
        Me.MT_K_Tahod_H.Size = New System.Drawing.Size(244, 26)
        Me.MT_K_Tahod_H.Text = "تعهدات غیر نقدی خیرین"
        '
        'MT_K_Tahod_Edit_H
        '
        Me.MT_K_Tahod_Edit_H.Name = "MT_K_Tahod_Edit_H"
        Me.MT_K_Tahod_Edit_H.Size = New System.Drawing.Size(244, 26)
        Me.MT_K_Tahod_Edit_H.Text = "حذف و اصلاح تعهدات غیر نقدی"
        '
        'ToolStripSeparator36
        '
        Me.ToolStripSeparator36.Name = "ToolStripSeparator36"
        Me.ToolStripSeparator36.Size = New System.Drawing.Size(241, 6)
        '
        'Mt_K_Zebh
        '
        Me.Mt_K_Zebh.Name = "Mt_K_Zebh"
        Me.Mt_K_Zebh.Size = New System.Drawing.Size(244, 26)
        Me.Mt_K_Zebh.Text = "ثبت سفارشات ذبح قربانی"
        '
        'Mt_K_Zebh_Edit
        '
        Me.Mt_K_Zebh_Edit.Name = "Mt_K_Zebh_Edit"
        Me.Mt_K_Zebh_Edit.Size = New System.Drawing.Size(244, 26)
        Me.Mt_K_Zebh_Edit.Text = "حذف و اصلاح سفارشات ذبح قربانی"
        '
        'انجامخدماتبرایخیرینToolStripMenuItem
        '
        Me.انجامخدماتبرایخیرینToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mt_K_Khadamat, Me.Mt_K_Khadamat_Edit, Me.ToolStripSeparator14, Me.Mt_K_Taj, Me.Mt_K_Taj_Edit})
        Me.انجامخدماتبرایخیرینToolStripMenuItem.Name = "انجامخدماتبرایخیرینToolStripMenuItem"
        Me.انجامخدماتبرایخیرینToolStripMenuItem.Size = New System.Drawing.Size(155, 26)
        Me.انجامخدماتبرایخیرینToolStripMenuItem.Text = "خدمات"
        '
        'Mt_K_Khadamat
        '
        Me.Mt_K_Khadamat.Name = "Mt_K_Khadamat"
        Me.Mt_K_Khadamat.Size = New System.Drawing.Size(212, 26)
        Me.Mt_K_Khadamat.Text = "ثبت خدمات به خیرین"
        '
        'Mt_K_Khadamat_Edit
        '
        Me.Mt_K_Khadamat_Edit.Name = "Mt_K_Khadamat_Edit"
        Me.Mt_K_Khadamat_Edit.Size = New System.Drawing.Size(212, 26)
        Me.Mt_K_Khadamat_Edit.Text = "حذف و اصلاح خدمات به خیرین"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(209, 6)
        '
        'Mt_K_Taj
        '
        Me.Mt_K_Taj.Name = "Mt_K_Taj"
        Me.Mt_K_Taj.Size = New System.Drawing.Size(212, 26)
        Me.Mt_K_Taj.Text = "ثبت سفارش تاج گل"
        '
        'Mt_K_Taj_Edit
        '
        Me.Mt_K_Taj_Edit.Name = "Mt_K_Taj_Edit"
        Me.Mt_K_Taj_Edit.Size = New System.Drawing.Size(212, 26)
        Me.Mt_K_Taj_Edit.Text = "حذف و اصلاح سفارش تاج گل"
        '
        'سایرکمکهاToolStripMenuItem
        '
        Me.سایرکمکهاToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mt_K_Other, Me.Mt_K_Other_Edit})
        Me.سایرکمکهاToolStripMenuItem.Name = "سایرکمکهاToolStripMenuItem"
        Me.سایرکمکهاToolStripMenuItem.Size = New System.Drawing.Size(155, 26)
        Me.سایرکمکهاToolStripMenuItem.Text = "سایر کمکها"
        '
        'Mt_K_Other
        '
        Me.Mt_K_Other.Name = "Mt_K_Other"
        Me.Mt_K_Other.Size = New System.Drawing.Size(233, 26)
        Me.Mt_K_Other.Text = "ثبت کمکهای متفرقه خیرین"
        '
        'Mt_K_Other_Edit
        '
        Me.Mt_K_Other_Edit.Name = "Mt_K_Other_Edit"
        Me.Mt_K_Other_Edit.Size = New System.Drawing.Size(233, 26)
        Me.Mt_K_Other_Edit.Text = "حذف و اصلاح کمکهای متفرقه خیرین"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(152, 6)
        '
        'گزارشاتToolStripMenuItem1
        '
        Me.گزارشاتToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mt_K_Report, Me.Mt_S_Report, Me.Mt_Report_K_Aytam})
        Me.گزارشاتToolStripMenuItem1.Name = "گزارشاتToolStripMenuItem1"
        Me.گزارشاتToolStripMenuItem1.Size = New System.Drawing.Size(155, 26)
        Me.گزارشاتToolStripMenuItem1.Text = "گزارشات"
        '
        'Mt_K_Report
        '
        Me.Mt_K_Report.Name = "Mt_K_Report"
        Me.Mt_K_Report.Size = New System.Drawing.Size(176, 26)
        Me.Mt_K_Report.Text = "گزارش کل خیرین"
        '
        'Mt_S_Report
        '
        Me.Mt_S_Report.Name = "Mt_S_Report"
        Me.Mt_S_Report.Size = New System.Drawing.Size(176, 26)
        Me.Mt_S_Report.Text = "گزارش صندوق صدقات"
        '
        'Mt_Report_K_Aytam
        '
        Me.Mt_Report_K_Aytam.Name = "Mt_Report_K_Aytam"
        Me.Mt_Report_K_Aytam.Size = New System.Drawing.Size(176, 26)
        Me.Mt_Report_K_Aytam.Text = "گزارش حامیان ایتام"
        '
        'مددکاریToolStripMenuItem
        '
        Me.مددکاریToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.تعریفمددجویانToolStripMenuItem, Me.کمکهاینقدیوغیرنقدیToolStripMenuItem, Me.کمکهایمتفرقهToolStripMenuItem, Me.MT_Darman, Me.حقوقومستمریToolStripMenuItem, Me.مدارکوسوابقToolStripMenuItem, Me.وامقرضالحسنهToolStripMenuItem, Me.ToolStripSeparator28, Me.گزارشاتToolStripMenuItem, Me.ToolStripSeparator55})
        Me.مددکاریToolStripMenuItem.Name = "مددکاریToolStripMenuItem"
        Me.مددکاریToolStripMenuItem.Size = New System.Drawing.Size(63, 26)
        Me.مددکاریToolStripMenuItem.Text = "مددکاری"
        '
        'تعریفمددجویانToolStripMenuItem
        '
        Me.تعریفمددجویانToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mt_M_Madad, Me.Mt_M_Madad_Edit, Me.ToolStripSeparator49, Me.Mt_M_Sabad, Me.Mt_M_Sabad_Edit, Me.ToolStripSeparator63, Me.Mt_M_Recode, Me.Mt_M_Transfer, Me.Mt_M_Transfer_Get, Me.ToolStripSeparator65, Me.Mt_M_Paziresh, Me.Mt_M_Paziresh_Edit})
        Me.تعریفمددجویانToolStripMenuItem.Name = "تعریفمددجویانToolStripMenuItem"
        Me.تعریفمددجویانToolStripMenuItem.Size = New System.Drawing.Size(187, 26)
        Me.تعریفمددجویانToolStripMenuItem.Text = "تعاریف"
        '
        'Mt_M_Madad
        '
        Me.Mt_M_Madad.Name = "Mt_M_Madad"
        Me.Mt_M_Madad.ShortcutKeys = System.Windows.Forms.Keys.F7
        Me.Mt_M_Madad.Size = New System.Drawing.Size(246, 26)
        Me.Mt_M_Madad.Text = "تعریف مددجویان"
        '
        'Mt_M_Madad_Edit
        '
        Me.Mt_M_Madad_Edit.Name = "Mt_M_Madad_Edit"
        Me.Mt_M_Madad_Edit.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F7), System.Windows.Forms.Keys)
        Me.Mt_M_Madad_Edit.Size = New System.Drawing.Size(246, 26)
        Me.Mt_M_Madad_Edit.Text = "حذف و اصلاح مددجویان"
        '
        'ToolStripSeparator49
        '
        Me.ToolStripSeparator49.Name = "ToolStripSeparator49"
        Me.ToolStripSeparator49.Size = New System.Drawing.Size(243, 6)
        '
        'Mt_M_Sabad
        '
        Me.Mt_M_Sabad.Name = "Mt_M_Sabad"
        Me.Mt_M_Sabad.Size = New System.Drawing.Size(246, 26)
        Me.Mt_M_Sabad.Text = "تعریف سبد کالا"
        '
        'Mt_M_Sabad_Edit
        '
        Me.Mt_M_Sabad_Edit.Name = "Mt_M_Sabad_Edit"
        Me.Mt_M_Sabad_Edit.Size = New System.Drawing.Size(246, 26)
        Me.Mt_M_Sabad_Edit.Text = "حذف و اصلاح سبد کالا"
        '
        'ToolStripSeparator63
        '
        Me.ToolStripSeparator63.Name = "ToolStripSeparator63"
        Me.ToolStripSeparator63.Size = New System.Drawing.Size(243, 6)
        '
        'Mt_M_Recode
        '
        Me.Mt_M_Recode.Name = "Mt_M_Recode"
        Me.Mt_M_Recode.Size = New System.Drawing.Size(246, 26)
        Me.Mt_M_Recode.Text = "تغییر شماره پرونده مددجویان"
        '
        'Mt_M_Transfer
        '
        Me.Mt_M_Transfer.Name = "Mt_M_Transfer"
        Me.Mt_M_Transfer.Size = New System.Drawing.Size(246, 26)
        Me.Mt_M_Transfer.Text = "انتقال پرونده به شعبه دیگر"
        '
        'Mt_M_Transfer_Get
        '
        Me.Mt_M_Transfer_Get.Name = "Mt_M_Transfer_Get"
        Me.Mt_M_Transfer_Get.Size = New System.Drawing.Size(246, 26)
        Me.Mt_M_Transfer_Get.Text = "پرونده های انتقالی"
        '
        'ToolStripSeparator65
        '
        Me.ToolStripSeparator65.Name = "ToolStripSeparator65"
        Me.ToolStripSeparator65.Size = New System.Drawing.Size(243, 6)
        '
        'Mt_M_Paziresh
        '
        Me.Mt_M_Paziresh.Name = "Mt_M_Paziresh"
        Me.Mt_M_Paziresh.Size = New System.Drawing.Size(246, 26)
        Me.Mt_M_Paziresh.Text = "پذیرش مددجو"
        '
        'Mt_M_Paziresh_Edit
        '
        Me.Mt_M_Paziresh_Edit.Name = "Mt_M_Paziresh_Edit"
        Me.Mt_M_Paziresh_Edit.Size = New System.Drawing.Size(246, 26)
        Me.Mt_M_Paziresh_Edit.Text = "حذف و اصلاح پذیرشها"
        '
        'کمکهاینقدیوغیرنقدیToolStripMenuItem
        '
        Me.کمکهاینقدیوغیرنقدیToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mt_M_Naghd, Me.Mt_M_Naghd_Edit, Me.ToolStripSeparator19, Me.Mt_M_Havale, Me.Mt_M_Havale_Edit, Me.ToolStripSeparator50, Me.Mt_M_Havale_Groh, Me.Mt_M_TG})
        Me.کمکهاینقدیوغیرنقدیToolStripMenuItem.Name = "کمکهاینقدیوغیرنقدیToolStripMenuItem"
        Me.کمکهاینقدیوغیرنقدیToolStripMenuItem.Size = New System.Drawing.Size(187, 26)
        Me.کمکهاینقدیوغیرنقدیToolStripMenuItem.Text = "کمکهای نقدی و غیر نقدی"
        '
        'Mt_M_Naghd
        '
        Me.Mt_M_Naghd.Name = "Mt_M_Naghd"
        Me.Mt_M_Naghd.Size = New System.Drawing.Size(261, 26)
        Me.Mt_M_Naghd.Text = "کمک نقدی به مددجویان"
        '
        'Mt_M_Naghd_Edit
        '
        Me.Mt_M_Naghd_Edit.Name = "Mt_M_Naghd_Edit"
        Me.Mt_M_Naghd_Edit.Size = New System.Drawing.Size(261, 26)
        Me.Mt_M_Naghd_Edit.Text = "حذف و اصلاح کمکهای نقدی به مددجویان"
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(258, 6)
        '
        'Mt_M_Havale
        '
        Me.Mt_M_Havale.Name = "Mt_M_Havale"
        Me.Mt_M_Havale.Size = New System.Drawing.Size(261, 26)
        Me.Mt_M_Havale.Text = "کمک غیر نقدی به مددجویان"
        '
        'Mt_M_Havale_Edit
        '
        Me.Mt_M_Havale_Edit.Name = "Mt_M_Havale_Edit"
        Me.Mt_M_Havale_Edit.Size = New System.Drawing.Size(261, 26)
        Me.Mt_M_Havale_Edit.Text = "حذف و اصلاح کمک غیر نقدی به مددجویان"
        '
        'ToolStripSeparator50
        '
        Me.ToolStripSeparator50.Name = "ToolStripSeparator50"
        Me.ToolStripSeparator50.Size = New System.Drawing.Size(258, 6)
        '
        'Mt_M_Havale_Groh
        '
        Me.Mt_M_Havale_Groh.Name = "Mt_M_Havale_Groh"
        Me.Mt_M_Havale_Groh.Size = New System.Drawing.Size(261, 26)
        Me.Mt_M_Havale_Groh.Text = "حواله گروهی کالا"
        '
        'Mt_M_TG
        '
        Me.Mt_M_TG.Name = "Mt_M_TG"
        Me.Mt_M_TG.Size = New System.Drawing.Size(261, 26)
        Me.Mt_M_TG.Text = "تقویم توزیع"
        '
        'کمکهایمتفرقهToolStripMenuItem
        '
        Me.کمکهایمتفرقهToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mt_M_Other, Me.Mt_M_Other_Edit, Me.ToolStripSeparator23, Me.Mt_M_Darkhast, Me.Mt_M_Darkhast_Edit, Me.ToolStripSeparator25, Me.Mt_M_Mosavabe, Me.Mt_M_Mosavabe_Edit})
        Me.کمکهایمتفرقهToolStripMenuItem.Name = "کمکهایمتفرقهToolStripMenuItem"
        Me.کمکهایمتفرقهToolStripMenuItem.Size = New System.Drawing.Size(187, 26)
        Me.کمکهایمتفرقهToolStripMenuItem.Text = "کمکهای متفرقه"
        '
        'Mt_M_Other
        '
        Me.Mt_M_Other.Name = "Mt_M_Other"
        Me.Mt_M_Other.Size = New System.Drawing.Size(242, 26)
        Me.Mt_M_Other.Text = "کمک متفرقه به مددجویان"
        '
        'Mt_M_Other_Edit
        '
        Me.Mt_M_Other_Edit.Name = "Mt_M_Other_Edit"
        Me.Mt_M_Other_Edit.Size = New System.Drawing.Size(242, 26)
        Me.Mt_M_Other_Edit.Text = "حذف و اصلاح کمکهای متفرقه"
        '
        'ToolStripSeparator23
        '
        Me.ToolStripSeparator23.Name = "ToolStripSeparator23"
        Me.ToolStripSeparator23.Size = New System.Drawing.Size(239, 6)
        '
        'Mt_M_Darkhast
        '
        Me.Mt_M_Darkhast.Name = "Mt_M_Darkhast"
        Me.Mt_M_Darkhast.Size = New System.Drawing.Size(242, 26)
        Me.Mt_M_Darkhast.Text = "ثبت درخواستهای مددجویان"
        '
        'Mt_M_Darkhast_Edit
        '
        Me.Mt_M_Darkhast_Edit.Name = "Mt_M_Darkhast_Edit"
        Me.Mt_M_Darkhast_Edit.Size = New System.Drawing.Size(242, 26)
        Me.Mt_M_Darkhast_Edit.Text = "حذف و اصلاح درخواستهای مددجویان"
        '
        'ToolStripSeparator25
        '
        Me.ToolStripSeparator25.Name = "ToolStripSeparator25"
        Me.ToolStripSeparator25.Size = New System.Drawing.Size(239, 6)
        '
        'Mt_M_Mosavabe
        '
        Me.Mt_M_Mosavabe.Name = "Mt_M_Mosavabe"
        Me.Mt_M_Mosavabe.Size = New System.Drawing.Size(242, 26)
        Me.Mt_M_Mosavabe.Text = "ثبت مصوبات درخواست مددجویان"
        '
        'Mt_M_Mosavabe_Edit
        '
        Me.Mt_M_Mosavabe_Edit.Name = "Mt_M_Mosavabe_Edit"
        Me.Mt_M_Mosavabe_Edit.Size = New System.Drawing.Size(242, 26)
        Me.Mt_M_Mosavabe_Edit.Text = "حذف و اصلاح مصوبات مددجویان"
        '
        'MT_Darman
        '
        Me.MT_Darman.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mt_M_Doctor, Me.Mt_M_Doctor_Edit, Me.ToolStripSeparator21, Me.Mt_M_Darman, Me.Mt_M_Darman_Edit, Me.ToolStripSeparator22})
        Me.MT_Darman.Name = "MT_Darman"
        Me.MT_Darman.Size = New System.Drawing.Size(187, 26)
        Me.MT_Darman.Text = "درمان"
        '
        'Mt_M_Doctor
        '
        Me.Mt_M_Doctor.Name = "Mt_M_Doctor"
        Me.Mt_M_Doctor.Size = New System.Drawing.Size(215, 26)
        Me.Mt_M_Doctor.Text = "تعریف پزشکان"
        '
        'Mt_M_Doctor_Edit
        '
        Me.Mt_M_Doctor_Edit.Name = "Mt_M_Doctor_Edit"
        Me.Mt_M_Doctor_Edit.Size = New System.Drawing.Size(215, 26)
        Me.Mt_M_Doctor_Edit.Text = "حذف و اصلاح پزشکان"
        '
        'ToolStripSeparator21
        '
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        Me.ToolStripSeparator21.Size = New System.Drawing.Size(212, 6)
        '
        'Mt_M_Darman
        '
        Me.Mt_M_Darman.Name = "Mt_M_Darman"
        Me.Mt_M_Darman.Size = New System.Drawing.Size(215, 26)
        Me.Mt_M_Darman.Text = "معرفی به پزشکان"
        '
        'Mt_M_Darman_Edit
        '
        Me.Mt_M_Darman_Edit.Name = "Mt_M_Darman_Edit"
        Me.Mt_M_Darman_Edit.Size = New System.Drawing.Size(215, 26)
        Me.Mt_M_Darman_Edit.Text = "حذف و اصلاح معرفی به پزشکان"
        '
        'ToolStripSeparator22
        '
        Me.ToolStripSeparator22.Name = "ToolStripSeparator22"
        Me.ToolStripSeparator22.Size = New System.Drawing.Size(212, 6)
        '
        'حقوقومستمریToolStripMenuItem
        '
        Me.حقوقومستمریToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mt_HG_Avamel, Me.Mt_HG_Avamel_Edit, Me.Mt_HG_Zakhire, Me.Mt_HG_Zakhire_Edit, Me.ToolStripSeparator44, Me.Mt_HG_Kasr, Me.Mt_HG_Kasr_Edit, Me.ToolStripSeparator45, Me.Mt_HG_Sodor, Me.Mt_HG_Vosol})
        Me.حقوقومستمریToolStripMenuItem.Name = "حقوقومستمریToolStripMenuItem"
        Me.حقوقومستمریToolStripMenuItem.Size = New System.Drawing.Size(187, 26)
        Me.حقوقومستمریToolStripMenuItem.Text = "حقوق و مستمری"
        '
        'Mt_HG_Avamel
        '
        Me.Mt_HG_Avamel.Name = "Mt_HG_Avamel"
        Me.Mt_HG_Avamel.Size = New System.Drawing.Size(215, 26)
        Me.Mt_HG_Avamel.Text = "تعریف عوامل پرداخت مستمری"
        '
        'Mt_HG_Avamel_Edit
        '
        Me.Mt_HG_Avamel_Edit.Name = "Mt_HG_Avamel_Edit"
        Me.Mt_HG_Avamel_Edit.Size = New System.Drawing.Size(215, 26)
        Me.Mt_HG_Avamel_Edit.Text = "لیست عوامل پرداخت مستمری"
        '
        'Mt_HG_Zakhire
        '
        Me.Mt_HG_Zakhire.Name = "Mt_HG_Zakhire"
        Me.Mt_HG_Zakhire.Size = New System.Drawing.Size(215, 26)
        Me.Mt_HG_Zakhire.Text = "تعریف ذخایر مستمری"
        '
        'Mt_HG_Zakhire_Edit
        '
        Me.Mt_HG_Zakhire_Edit.Name = "Mt_HG_Zakhire_Edit"
        Me.Mt_HG_Zakhire_Edit.Size = New System.Drawing.Size(215, 26)
        Me.Mt_HG_Zakhire_Edit.Text = "لیست ذخایر مستمری"
        '
        'ToolStripSeparator44
        '
        Me.ToolStripSeparator44.Name = "ToolStripSeparator44"
        Me.ToolStripSeparator44.Size = New System.Drawing.Size(212, 6)
        '
        'Mt_HG_Kasr
        '
        Me.Mt_HG_Kasr.Name = "Mt_HG_Kasr"
        Me.Mt_HG_Kasr.Size = New System.Drawing.Size(215, 26)
        Me.Mt_HG_Kasr.Text = "تعریف کسر و اضافات مستمری"
        '
        'Mt_HG_Kasr_Edit
        '
        Me.Mt_HG_Kasr_Edit.Name = "Mt_HG_Kasr_Edit"
        Me.Mt_HG_Kasr_Edit.Size = New System.Drawing.Size(215, 26)
        Me.Mt_HG_Kasr_Edit.Text = "لیست کسر و اضافات مستمری"
        '
        'ToolStripSeparator45
        '
        Me.ToolStripSeparator45.Name = "ToolStripSeparator45"
        Me.ToolStripSeparator45.Size = New System.Drawing.Size(212, 6)
        '
        'Mt_HG_Sodor
        '
        Me.Mt_HG_Sodor.Name = "Mt_HG_Sodor"
        Me.Mt_HG_Sodor.Size = New System.Drawing.Size(215, 26)
        Me.Mt_HG_Sodor.Text = "صدور فیش مستمری مددجویان"
        '
        'Mt_HG_Vosol
        '
        Me.Mt_HG_Vosol.Name = "Mt_HG_Vosol"
        Me.Mt_HG_Vosol.Size = New System.Drawing.Size(215, 26)
        Me.Mt_HG_Vosol.Text = "عملیات فیش مستمری مددجویان"
        '
        'مدارکوسوابقToolStripMenuItem
        '
        Me.مدارکوسوابقToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mt_M_Madarek, Me.Mt_M_Madarek_Edit, Me.ToolStripSeparator46, Me.Mt_M_Tahghigh, Me.Mt_M_Tahghigh_Edit, Me.ToolStripSeparator47, Me.Mt_M_Tahsili, Me.Mt_M_Tahsili_Edit, Me.ToolStripSeparator62, Me.Mt_M_Class, Me.Mt_M_Class_Edit, Me.Mt_M_Class_Attendance, Me.Mt_M_Class_Attendance_Edit})
        Me.مدارکوسوابقToolStripMenuItem.Name = "مدارکوسوابقToolStripMenuItem"
        Me.مدارکوسوابقToolStripMenuItem.Size = New System.Drawing.Size(187, 26)
        Me.مدارکوسوابقToolStripMenuItem.Text = "مدارک و سوابق"
        '
        'Mt_M_Madarek
        '
        Me.Mt_M_Madarek.Name = "Mt_M_Madarek"
        Me.Mt_M_Madarek.Size = New System.Drawing.Size(204, 26)
        Me.Mt_M_Madarek.Text = "ثبت مدارک و الصاقات پرونده"
        '
        'Mt_M_Madarek_Edit
        '
        Me.Mt_M_Madarek_Edit.Name = "Mt_M_Madarek_Edit"
        Me.Mt_M_Madarek_Edit.Size = New System.Drawing.Size(204, 26)
        Me.Mt_M_Madarek_Edit.Text = "لیست مدارک و الصاقات"
        '
        'ToolStripSeparator46
        '
        Me.ToolStripSeparator46.Name = "ToolStripSeparator46"
        Me.ToolStripSeparator46.Size = New System.Drawing.Size(201, 6)
        '
        'Mt_M_Tahghigh
        '
        Me.Mt_M_Tahghigh.Name = "Mt_M_Tahghigh"
        Me.Mt_M_Tahghigh.Size = New System.Drawing.Size(204, 26)
        Me.Mt_M_Tahghigh.Text = "ثبت تحقیقات پرونده"
        '
        'Mt_M_Tahghigh_Edit
        '
        Me.Mt_M_Tahghigh_Edit.Name = "Mt_M_Tahghigh_Edit"
        Me.Mt_M_Tahghigh_Edit.Size = New System.Drawing.Size(204, 26)
        Me.Mt_M_Tahghigh_Edit.Text = "لیست تحقیقات پرونده"
        '
        'ToolStripSeparator47
        '
        Me.ToolStripSeparator47.Name = "ToolStripSeparator47"
        Me.ToolStripSeparator47.Size = New System.Drawing.Size(201, 6)
        '
        'Mt_M_Tahsili
        '
        Me.Mt_M_Tahsili.Name = "Mt_M_Tahsili"
        Me.Mt_M_Tahsili.Size = New System.Drawing.Size(204, 26)
        Me.Mt_M_Tahsili.Text = "ثبت سوابق آموزشی"
        '
        'Mt_M_Tahsili_Edit
        '
        Me.Mt_M_Tahsili_Edit.Name = "Mt_M_Tahsili_Edit"
        Me.Mt_M_Tahsili_Edit.Size = New System.Drawing.Size(204, 26)
        Me.Mt_M_Tahsili_Edit.Text = "لیست سوابق آموزشی"
        '
        'ToolStripSeparator62
        '
        Me.ToolStripSeparator62.Name = "ToolStripSeparator62"
        Me.ToolStripSeparator62.Size = New System.Drawing.Size(201, 6)
        '
        'Mt_M_Class
        '
        Me.Mt_M_Class.Name = "Mt_M_Class"
        Me.Mt_M_Class.Size = New System.Drawing.Size(204, 26)
        Me.Mt_M_Class.Text = "برگزاری کلاس"
        '
        'Mt_M_Class_Edit
        '
        Me.Mt_M_Class_Edit.Name = "Mt_M_Class_Edit"
        Me.Mt_M_Class_Edit.Size = New System.Drawing.Size(204, 26)
        Me.Mt_M_Class_Edit.Text = "لیست برگزارس کلاس"
        '
        'Mt_M_Class_Attendance
        '
        Me.Mt_M_Class_Attendance.Name = "Mt_M_Class_Attendance"
        Me.Mt_M_Class_Attendance.Size = New System.Drawing.Size(204, 26)
        Me.Mt_M_Class_Attendance.Text = "حضور و غیاب کلاس"
        '
        'Mt_M_Class_Attendance_Edit
        '
        Me.Mt_M_Class_Attendance_Edit.Name = "Mt_M_Class_Attendance_Edit"
        Me.Mt_M_Class_Attendance_Edit.Size = New System.Drawing.Size(204, 26)
        Me.Mt_M_Class_Attendance_Edit.Text = "لیست حضور و غیاب کلاس"
        '
        'وامقرضالحسنهToolStripMenuItem
        '
        Me.وامقرضالحسنهToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mt_MV_Vam, Me.Mt_MV_Vam_List, Me.ToolStripSeparator48, Me.Mt_MV_Kasr, Me.Mt_MV_Kasr_List})
        Me.وامقرضالحسنهToolStripMenuItem.Name = "وامقرضالحسنهToolStripMenuItem"
        Me.وامقرضالحسنهToolStripMenuItem.Size = New System.Drawing.Size(187, 26)
        Me.وامقرضالحسنهToolStripMenuItem.Text = "وام قرض الحسنه"
        '
        'Mt_MV_Vam
        '
        Me.Mt_MV_Vam.Name = "Mt_MV_Vam"
        Me.Mt_MV_Vam.Size = New System.Drawing.Size(175, 26)
        Me.Mt_MV_Vam.Text = "وام قرض الحسنه"
        '
        'Mt_MV_Vam_List
        '
        Me.Mt_MV_Vam_List.Name = "Mt_MV_Vam_List"
        Me.Mt_MV_Vam_List.Size = New System.Drawing.Size(175, 26)
        Me.Mt_MV_Vam_List.Text = "لیست وام قرض الحسنه"
        '
        'ToolStripSeparator48
        '
        Me.ToolStripSeparator48.Name = "ToolStripSeparator48"
        Me.ToolStripSeparator48.Size = New System.Drawing.Size(172, 6)
        '
        'Mt_MV_Kasr
        '
        Me.Mt_MV_Kasr.Name = "Mt_MV_Kasr"
        Me.Mt_MV_Kasr.Size = New System.Drawing.Size(175, 26)
        Me.Mt_MV_Kasr.Text = "عملیات سپرده وام"
        '
        'Mt_MV_Kasr_List
        '
        Me.Mt_MV_Kasr_List.Name = "Mt_MV_Kasr_List"
        Me.Mt_MV_Kasr_List.Size = New System.Drawing.Size(175, 26)
        Me.Mt_MV_Kasr_List.Text = "لیست سپرده های وام"
        '
        'ToolStripSeparator28
        '
        Me.ToolStripSeparator28.Name = "ToolStripSeparator28"
        Me.ToolStripSeparator28.Size = New System.Drawing.Size(184, 6)
        '
        'گزارشاتToolStripMenuItem
        '
        Me.گزارشاتToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MT_M_Reprot, Me.MT_M_Reprot_Paziresh, Me.MT_M_Reprot_Class})
        Me.گزارشاتToolStripMenuItem.Name = "گزارشاتToolStripMenuItem"
        Me.گزارشاتToolStripMenuItem.Size = New System.Drawing.Size(187, 26)
        Me.گزارشاتToolStripMenuItem.Text = "گزارشات"
        '
        'MT_M_Reprot
        '
        Me.MT_M_Reprot.Name = "MT_M_Reprot"
        Me.MT_M_Reprot.Size = New System.Drawing.Size(177, 26)
        Me.MT_M_Reprot.Text = "گزارش مددجویان"
        '
        'MT_M_Reprot_Paziresh
        '
        Me.MT_M_Reprot_Paziresh.Name = "MT_M_Reprot_Paziresh"
        Me.MT_M_Reprot_Paziresh.Size = New System.Drawing.Size(177, 26)
        Me.MT_M_Reprot_Paziresh.Text = "گزارش پذیرش"
        '
        'MT_M_Reprot_Class
        '
        Me.MT_M_Reprot_Class.Name = "MT_M_Reprot_Class"
        Me.MT_M_Reprot_Class.Size = New System.Drawing.Size(177, 26)
        Me.MT_M_Reprot_Class.Text = "گزارش کلاس آموزشی"
        '
        'ToolStripSeparator55
        '
        Me.ToolStripSeparator55.Name = "ToolStripSeparator55"
        Me.ToolStripSeparator55.Size = New System.Drawing.Size(184, 6)
        '
        'دبیرخانهToolStripMenuItem
        '
        Me.دبیرخانهToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mt_AN_Recive, Me.Mt_AN_Recive_E, Me.ToolStripSeparator1, Me.Mt_AN_Send, Me.Mt_AN_Send_E, Me.ToolStripSeparator40, Me.Mt_AN_Tamas, Me.Mt_AN_Tamas_E, Me.ToolStripSeparator41, Me.Mt_AN_Note, Me.Mt_AN_Note_E, Me.ToolStripSeparator58, Me.Mt_AN_Report})
        Me.دبیرخانهToolStripMenuItem.Name = "دبیرخانهToolStripMenuItem"
        Me.دبیرخانهToolStripMenuItem.Size = New System.Drawing.Size(60, 26)
        Me.دبیرخانهToolStripMenuItem.Text = "دبیرخانه"
        '
        'Mt_AN_Recive
        '
        Me.Mt_AN_Recive.Name = "Mt_AN_Recive"
        Me.Mt_AN_Recive.Size = New System.Drawing.Size(208, 26)
        Me.Mt_AN_Recive.Text = "نامه های وارده"
        '
        'Mt_AN_Recive_E
        '
        Me.Mt_AN_Recive_E.Name = "Mt_AN_Recive_E"
        Me.Mt_AN_Recive_E.Size = New System.Drawing.Size(208, 26)
        Me.Mt_AN_Recive_E.Text = "حذف و اصلاح نامه های وارده"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(205, 6)
        '
        'Mt_AN_Send
        '
        Me.Mt_AN_Send.Name = "Mt_AN_Send"
        Me.Mt_AN_Send.Size = New System.Drawing.Size(208, 26)
        Me.Mt_AN_Send.Text = "نامه های صادره"
        '
        'Mt_AN_Send_E
        '
        Me.Mt_AN_Send_E.Name = "Mt_AN_Send_E"
        Me.Mt_AN_Send_E.Size = New System.Drawing.Size(208, 26)
        Me.Mt_AN_Send_E.Text = "حذف و اصلاح نامه های صادره"
        '
        'ToolStripSeparator40
        '
        Me.ToolStripSeparator40.Name = "ToolStripSeparator40"
        Me.ToolStripSeparator40.Size = New System.Drawing.Size(205, 6)
        '
        'Mt_AN_Tamas
        '
        Me.Mt_AN_Tamas.Name = "Mt_AN_Tamas"
        Me.Mt_AN_Tamas.Size = New System.Drawing.Size(208, 26)
        Me.Mt_AN_Tamas.Text = "ثبت تماسها"
        '
        'Mt_AN_Tamas_E
        '
        Me.Mt_AN_Tamas_E.Name = "Mt_AN_Tamas_E"
        Me.Mt_AN_Tamas_E.Size = New System.Drawing.Size(208, 26)
        Me.Mt_AN_Tamas_E.Text = "لیست تماسها"
        '
        'ToolStripSeparator41
        '
        Me.ToolStripSeparator41.Name = "ToolStripSeparator41"
        Me.ToolStripSeparator41.Size = New System.Drawing.Size(205, 6)
        '
        'Mt_AN_Note
        '
        Me.Mt_AN_Note.Name = "Mt_AN_Note"
        Me.Mt_AN_Note.Size = New System.Drawing.Size(208, 26)
        Me.Mt_AN_Note.Text = "ثبت یادداشت"
        '
        'Mt_AN_Note_E
        '
        Me.Mt_AN_Note_E.Name = "Mt_AN_Note_E"
        Me.Mt_AN_Note_E.Size = New System.Drawing.Size(208, 26)
        Me.Mt_AN_Note_E.Text = "لیست یادداشتها"
        '
        'ToolStripSeparator58
        '
        Me.ToolStripSeparator58.Name = "ToolStripSeparator58"
        Me.ToolStripSeparator58.Size = New System.Drawing.Size(205, 6)
        '
        'Mt_AN_Report
        '
        Me.Mt_AN_Report.Name = "Mt_AN_Report"
        Me.Mt_AN_Report.Size = New System.Drawing.Size(208, 26)
        Me.Mt_AN_Report.Text = "گزارش تماسها"
        '
        'مالیToolStripMenuItem
        '
        Me.مالیToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.S_SEND_Khayer, Me.S_SEND_Madad, Me.ToolStripSeparator61, Me.TS_CH, Me.TS_S_Pardakht, Me.ToolStripSeparator64, Me.TS_S_Maly_Check, Me.TS_S_Maly_Error, Me.ToolStripSeparator66, Me.TS_S_Send_Sanad, Me.ToolStripSeparator67, Me.TS_S_Report_Pardakht, Me.TS_S_Report_Anbar, Me.TS_S_Report_Maly, Me.ToolStripSeparator70, Me.TS_S_Shobe_Sync})
        Me.مالیToolStripMenuItem.Name = "مالیToolStripMenuItem"
        Me.مالیToolStripMenuItem.Size = New System.Drawing.Size(43, 26)
        Me.مالیToolStripMenuItem.Text = "مالی"
        '
        'S_SEND_Khayer
        '
        Me.S_SEND_Khayer.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mt_K_Sanad, Me.Mt_K_Faktor})
        Me.S_SEND_Khayer.Name = "S_SEND_Khayer"
        Me.S_SEND_Khayer.Size = New System.Drawing.Size(212, 26)
        Me.S_SEND_Khayer.Text = "خیرین"
        '
        'Mt_K_Sanad
        '
        Me.Mt_K_Sanad.Name = "Mt_K_Sanad"
        Me.Mt_K_Sanad.Size = New System.Drawing.Size(186, 26)
        Me.Mt_K_Sanad.Text = "صدور اسناد به حسابداری"
        '
        'Mt_K_Faktor
        '
        Me.Mt_K_Faktor.Name = "Mt_K_Faktor"
        Me.Mt_K_Faktor.Size = New System.Drawing.Size(186, 26)
        Me.Mt_K_Faktor.Text = "صدور حواله ها به انبار"
        '
        'S_SEND_Madad
        '
        Me.S_SEND_Madad.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mt_M_Sanad, Me.Mt_M_Faktor})
        Me.S_SEND_Madad.Name = "S_SEND_Madad"
        Me.S_SEND_Madad.Size = New System.Drawing.Size(212, 26)
        Me.S_SEND_Madad.Text = "مددکاری"
        '
        'Mt_M_Sanad
        '
        Me.Mt_M_Sanad.Name = "Mt_M_Sanad"
        Me.Mt_M_Sanad.Size = New System.Drawing.Size(186, 26)
        Me.Mt_M_Sanad.Text = "صدور اسناد به حسابداری"
        '
        'Mt_M_Faktor
        '
        Me.Mt_M_Faktor.Name = "Mt_M_Faktor"
        Me.Mt_M_Faktor.Size = New System.Drawing.Size(186, 26)
        Me.Mt_M_Faktor.Text = "صدور حواله ها به انبار"
        '
        'ToolStripSeparator61
        '
        Me.ToolStripSeparator61.Name = "ToolStripSeparator61"
        Me.ToolStripSeparator61.Size = New System.Drawing.Size(209, 6)
        '
        'TS_CH
        '
        Me.TS_CH.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TS_S_Check_Daste, Me.TS_S_Pardakht_Check, Me.ToolStripSeparator69, Me.TS_S_Check_VS, Me.TS_S_Check_VV})
        Me.TS_CH.Name = "TS_CH"
        Me.TS_CH.Size = New System.Drawing.Size(212, 26)
        Me.TS_CH.Text = "چک"
        '
        'TS_S_Check_Daste
        '
        Me.TS_S_Check_Daste.Name = "TS_S_Check_Daste"
        Me.TS_S_Check_Daste.Size = New System.Drawing.Size(165, 26)
        Me.TS_S_Check_Daste.Text = "تعریف دسته چک"
        '
        'TS_S_Pardakht_Check
        '
        Me.TS_S_Pardakht_Check.Name = "TS_S_Pardakht_Check"
        Me.TS_S_Pardakht_Check.Size = New System.Drawing.Size(165, 26)
        Me.TS_S_Pardakht_Check.Text = "عملیات چک"
        '
        'ToolStripSeparator69
        '
        Me.ToolStripSeparator69.Name = "ToolStripSeparator69"
        Me.ToolStripSeparator69.Size = New System.Drawing.Size(162, 6)
        '
        'TS_S_Check_VS
        '
        Me.TS_S_Check_VS.Name = "TS_S_Check_VS"
        Me.TS_S_Check_VS.Size = New System.Drawing.Size(165, 26)
        Me.TS_S_Check_VS.Text = "لیست چکهای صادره"
        '
        'TS_S_Check_VV
        '
        Me.TS_S_Check_VV.Name = "TS_S_Check_VV"
        Me.TS_S_Check_VV.Size = New System.Drawing.Size(165, 26)
        Me.TS_S_Check_VV.Text = "لیست چکهای وارده"
        '
        'TS_S_Pardakht
        '
        Me.TS_S_Pardakht.Name = "TS_S_Pardakht"
        Me.TS_S_Pardakht.Size = New System.Drawing.Size(212, 26)
        Me.TS_S_Pardakht.Text = "سند دریافت و پرداخت مالی"
        '
        'ToolStripSeparator64
        '
        Me.ToolStripSeparator64.Name = "ToolStripSeparator64"
        Me.ToolStripSeparator64.Size = New System.Drawing.Size(209, 6)
        '
        'TS_S_Maly_Check
        '
        Me.TS_S_Maly_Check.Name = "TS_S_Maly_Check"
        Me.TS_S_Maly_Check.Size = New System.Drawing.Size(212, 26)
        Me.TS_S_Maly_Check.Text = "تعریف فرمول خطایابی مالی"
        '
        'TS_S_Maly_Error
        '
        Me.TS_S_Maly_Error.Name = "TS_S_Maly_Error"
        Me.TS_S_Maly_Error.Size = New System.Drawing.Size(212, 26)
        Me.TS_S_Maly_Error.Text = "خطایابی پرداختها"
        '
        'ToolStripSeparator66
        '
        Me.ToolStripSeparator66.Name = "ToolStripSeparator66"
        Me.ToolStripSeparator66.Size = New System.Drawing.Size(209, 6)
        '
        'TS_S_Send_Sanad
        '
        Me.TS_S_Send_Sanad.Name = "TS_S_Send_Sanad"
        Me.TS_S_Send_Sanad.Size = New System.Drawing.Size(212, 26)
        Me.TS_S_Send_Sanad.Text = "ارسال اسناد مالی به حسابداری"
        '
        'ToolStripSeparator67
        '
        Me.ToolStripSeparator67.Name = "ToolStripSeparator67"
        Me.ToolStripSeparator67.Size = New System.Drawing.Size(209, 6)
        '
        'TS_S_Report_Pardakht
        '
        Me.TS_S_Report_Pardakht.Name = "TS_S_Report_Pardakht"
        Me.TS_S_Report_Pardakht.Size = New System.Drawing.Size(212, 26)
        Me.TS_S_Report_Pardakht.Text = "گزارش دریافت و پرداخت مالی"
        '
        'TS_S_Report_Anbar
        '
        Me.TS_S_Report_Anbar.Name = "TS_S_Report_Anbar"
        Me.TS_S_Report_Anbar.Size = New System.Drawing.Size(212, 26)
        Me.TS_S_Report_Anbar.Text = "گزارش انبار"
        '
        'TS_S_Report_Maly
        '
        Me.TS_S_Report_Maly.Name = "TS_S_Report_Maly"
        Me.TS_S_Report_Maly.Size = New System.Drawing.Size(212, 26)
        Me.TS_S_Report_Maly.Text = "گزارش مالی"
        '
        'ToolStripSeparator70
        '
        Me.ToolStripSeparator70.Name = "ToolStripSeparator70"
        Me.ToolStripSeparator70.Size = New System.Drawing.Size(209, 6)
        '
        'TS_S_Shobe_Sync
        '
        Me.TS_S_Shobe_Sync.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TS_S_Shobe_Sync_P, Me.TS_S_Shobe_Sync_KH, Me.TS_S_Shobe_Sync_MH})
        Me.TS_S_Shobe_Sync.Name = "TS_S_Shobe_Sync"
        Me.TS_S_Shobe_Sync.Size = New System.Drawing.Size(212, 26)
        Me.TS_S_Shobe_Sync.Text = "مشاهده اسناد بین شعب"
        '
        'TS_S_Shobe_Sync_P
        '
        Me.TS_S_Shobe_Sync_P.Name = "TS_S_Shobe_Sync_P"
        Me.TS_S_Shobe_Sync_P.Size = New System.Drawing.Size(180, 26)
        Me.TS_S_Shobe_Sync_P.Text = "اسناد دریافت و پرداخت"
        '
        'TS_S_Shobe_Sync_KH
        '
        Me.TS_S_Shobe_Sync_KH.Name = "TS_S_Shobe_Sync_KH"
        Me.TS_S_Shobe_Sync_KH.Size = New System.Drawing.Size(180, 26)
        Me.TS_S_Shobe_Sync_KH.Text = "حواله های ورودی"
        '
        'TS_S_Shobe_Sync_MH
        '
        Me.TS_S_Shobe_Sync_MH.Name = "TS_S_Shobe_Sync_MH"
        Me.TS_S_Shobe_Sync_MH.Size = New System.Drawing.Size(180, 26)
        Me.TS_S_Shobe_Sync_MH.Text = "حواله های خروجی"
        '
        'سامانهپيامكToolStripMenuItem1
        '
        Me.سامانهپيامكToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.سامانهپيامكToolStripMenuItem, Me.ToolStripSeparator4, Me.ایمیلToolStripMenuItem, Me.ToolStripSeparator59, Me.برگزاریهمایشهاToolStripMenuItem})
        Me.سامانهپيامكToolStripMenuItem1.Name = "سامانهپيامكToolStripMenuItem1"
        Me.سامانهپيامكToolStripMenuItem1.Size = New System.Drawing.Size(107, 26)
        Me.سامانهپيامكToolStripMenuItem1.Text = "سامانه اطلاع رسانی"
        '
        'سامانهپيامكToolStripMenuItem
        '
        Me.سامانهپيامكToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mt_SMS_Setting, Me.Mt_SMS_Modem_Setting, Me.Mt_SMS_Setting_Send, Me.ToolStripSeparator24, Me.Mt_SMS_SendOne, Me.Mt_SMS_USSD, Me.ToolStripSeparator29, Me.Mt_SMS_SendList, Me.ToolStripSeparator30, Me.Mt_SMS_SendBGN, Me.ToolStripSeparator31, Me.Mt_SMS_Recive, Me.Mt_SMS_Recive_List, Me.ToolStripSeparator34, Me.Mt_SMS_Send_List, Me.Mt_SMS_G_Send, Me.ToolStripSeparator37, Me.Mt_SMS_Send_All})
        Me.سامانهپيامكToolStripMenuItem.Name = "سامانهپيامكToolStripMenuItem"
        Me.سامانهپيامكToolStripMenuItem.Size = New System.Drawing.Size(180, 26)
        Me.سامانهپيامكToolStripMenuItem.Text = "پیامک (SMS)"
        '
        'Mt_SMS_Setting
        '
        Me.Mt_SMS_Setting.Name = "Mt_SMS_Setting"
        Me.Mt_SMS_Setting.Size = New System.Drawing.Size(247, 26)
        Me.Mt_SMS_Setting.Text = "تنظيمات سامانه اينترنتي"
        '
        'Mt_SMS_Modem_Setting
        '
        Me.Mt_SMS_Modem_Setting.Name = "Mt_SMS_Modem_Setting"
        Me.Mt_SMS_Modem_Setting.Size = New System.Drawing.Size(247, 26)
        Me.Mt_SMS_Modem_Setting.Text = "تنظیمات مودم پیامک"
        '
        'Mt_SMS_Setting_Send
        '
        Me.Mt_SMS_Setting_Send.Name = "Mt_SMS_Setting_Send"
        Me.Mt_SMS_Setting_Send.Size = New System.Drawing.Size(247, 26)
        Me.Mt_SMS_Setting_Send.Text = "تنظيمات پیامک هوشمند"
        '
        'ToolStripSeparator24
        '
        Me.ToolStripSeparator24.Name = "ToolStripSeparator24"
        Me.ToolStripSeparator24.Size = New System.Drawing.Size(244, 6)
        '
        'Mt_SMS_SendOne
        '
        Me.Mt_SMS_SendOne.Name = "Mt_SMS_SendOne"
        Me.Mt_SMS_SendOne.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.M), System.Windows.Forms.Keys)
        Me.Mt_SMS_SendOne.Size = New System.Drawing.Size(247, 26)
        Me.Mt_SMS_SendOne.Text = "ارسال پيام فوري"
        '
        'Mt_SMS_USSD
        '
        Me.Mt_SMS_USSD.Name = "Mt_SMS_USSD"
        Me.Mt_SMS_USSD.Size = New System.Drawing.Size(247, 26)
        Me.Mt_SMS_USSD.Text = "ارسال فرمان USSD به مودم"
        '
        'ToolStripSeparator29
        '
        Me.ToolStripSeparator29.Name = "ToolStripSeparator29"
        Me.ToolStripSeparator29.Size = New System.Drawing.Size(244, 6)
        '
        'Mt_SMS_SendList
        '
        Me.Mt_SMS_SendList.Name = "Mt_SMS_SendList"
        Me.Mt_SMS_SendList.Size = New System.Drawing.Size(247, 26)
        Me.Mt_SMS_SendList.Text = "صندوق ارسال پيامها"
        '
        'ToolStripSeparator30
        '
        Me.ToolStripSeparator30.Name = "ToolStripSeparator30"
        Me.ToolStripSeparator30.Size = New System.Drawing.Size(244, 6)
        '
        'Mt_SMS_SendBGN
        '
        Me.Mt_SMS_SendBGN.Name = "Mt_SMS_SendBGN"
        Me.Mt_SMS_SendBGN.Size = New System.Drawing.Size(247, 26)
        Me.Mt_SMS_SendBGN.Text = "بررسي وضيعت پيامها"
        '
        'ToolStripSeparator31
        '
        Me.ToolStripSeparator31.Name = "ToolStripSeparator31"
        Me.ToolStripSeparator31.Size = New System.Drawing.Size(244, 6)
        '
        'Mt_SMS_Recive
        '
        Me.Mt_SMS_Recive.Name = "Mt_SMS_Recive"
        Me.Mt_SMS_Recive.Size = New System.Drawing.Size(247, 26)
        Me.Mt_SMS_Recive.Text = "دریافت پیامکها از سامانه"
        '
        'Mt_SMS_Recive_List
        '
        Me.Mt_SMS_Recive_List.Name = "Mt_SMS_Recive_List"
        Me.Mt_SMS_Recive_List.Size = New System.Drawing.Size(247, 26)
        Me.Mt_SMS_Recive_List.Text = "صندوق پیامهای دریافتی"
        '
        'ToolStripSeparator34
        '
        Me.ToolStripSeparator34.Name = "ToolStripSeparator34"
        Me.ToolStripSeparator34.Size = New System.Drawing.Size(244, 6)
        '
        'Mt_SMS_Send_List
        '
        Me.Mt_SMS_Send_List.Name = "Mt_SMS_Send_List"
        Me.Mt_SMS_Send_List.Size = New System.Drawing.Size(247, 26)
        Me.Mt_SMS_Send_List.Text = "پیامهای ارسالی"
        '
        'Mt_SMS_G_Send
        '
        Me.Mt_SMS_G_Send.Name = "Mt_SMS_G_Send"
        Me.Mt_SMS_G_Send.Size = New System.Drawing.Size(247, 26)
        Me.Mt_SMS_G_Send.Text = "گزارش پيامهاي ارسالي"
        '
        'ToolStripSeparator37
        '
        Me.ToolStripSeparator37.Name = "ToolStripSeparator37"
        Me.ToolStripSeparator37.Size = New System.Drawing.Size(244, 6)
        '
        'Mt_SMS_Send_All
        '
        Me.Mt_SMS_Send_All.Name = "Mt_SMS_Send_All"
        Me.Mt_SMS_Send_All.Size = New System.Drawing.Size(247, 26)
        Me.Mt_SMS_Send_All.Text = "ارسال گروهی پیامک از فایل اکسل"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(177, 6)
        '
        'ایمیلToolStripMenuItem
        '
        Me.ایمیلToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mt_Email_Setting, Me.Mt_Email_User, Me.ToolStripSeparator33, Me.Mt_Email_Recive, Me.ToolStripSeparator35, Me.Mt_Email_Send, Me.Mt_Email_Reciv_List, Me.Mt_Email_Send_List})
        Me.ایمیلToolStripMenuItem.Name = "ایمیلToolStripMenuItem"
        Me.ایمیلToolStripMenuItem.Size = New System.Drawing.Size(180, 26)
        Me.ایمیلToolStripMenuItem.Text = "ایمیل (Email)"
        '
        'Mt_Email_Setting
        '
        Me.Mt_Email_Setting.Name = "Mt_Email_Setting"
        Me.Mt_Email_Setting.Size = New System.Drawing.Size(225, 26)
        Me.Mt_Email_Setting.Text = "تنظیمات عمومی ایمیل"
        '
        'Mt_Email_User
        '
        Me.Mt_Email_User.Name = "Mt_Email_User"
        Me.Mt_Email_User.Size = New System.Drawing.Size(225, 26)
        Me.Mt_Email_User.Text = "تنظيمات ايميل كاربران"
        '
        'ToolStripSeparator33
        '
        Me.ToolStripSeparator33.Name = "ToolStripSeparator33"
        Me.ToolStripSeparator33.Size = New System.Drawing.Size(222, 6)
        '
        'Mt_Email_Recive
        '
        Me.Mt_Email_Recive.Name = "Mt_Email_Recive"
        Me.Mt_Email_Recive.Size = New System.Drawing.Size(225, 26)
        Me.Mt_Email_Recive.Text = "دریافت ایمیلها از سرور"
        '
        'ToolStripSeparator35
        '
        Me.ToolStripSeparator35.Name = "ToolStripSeparator35"
        Me.ToolStripSeparator35.Size = New System.Drawing.Size(222, 6)
        '
        'Mt_Email_Send
        '
        Me.Mt_Email_Send.Name = "Mt_Email_Send"
        Me.Mt_Email_Send.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.E), System.Windows.Forms.Keys)
        Me.Mt_Email_Send.Size = New System.Drawing.Size(225, 26)
        Me.Mt_Email_Send.Text = "ارسال ايميل"
        '
        'Mt_Email_Reciv_List
        '
        Me.Mt_Email_Reciv_List.Name = "Mt_Email_Reciv_List"
        Me.Mt_Email_Reciv_List.Size = New System.Drawing.Size(225, 26)
        Me.Mt_Email_Reciv_List.Text = "ایمیلهای دریافتی"
        '
        'Mt_Email_Send_List
        '
        Me.Mt_Email_Send_List.Name = "Mt_Email_Send_List"
        Me.Mt_Email_Send_List.Size = New System.Drawing.Size(225, 26)
        Me.Mt_Email_Send_List.Text = "ایمیلهای ارسالی"
        '
        'ToolStripSeparator59
        '
        Me.ToolStripSeparator59.Name = "ToolStripSeparator59"
        Me.ToolStripSeparator59.Size = New System.Drawing.Size(177, 6)
        '
        'برگزاریهمایشهاToolStripMenuItem
        '
        Me.برگزاریهمایشهاToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mt_H_Hamayesh, Me.Mt_H_Hamayesh_Edit, Me.ToolStripSeparator60, Me.Mt_H_Hamayesh_OPR})
        Me.برگزاریهمایشهاToolStripMenuItem.Name = "برگزاریهمایشهاToolStripMenuItem"
        Me.برگزاریهمایشهاToolStripMenuItem.Size = New System.Drawing.Size(180, 26)
        Me.برگزاریهمایشهاToolStripMenuItem.Text = "برگزاری همایشها"
        '
        'Mt_H_Hamayesh
        '
        Me.Mt_H_Hamayesh.Name = "Mt_H_Hamayesh"
        Me.Mt_H_Hamayesh.Size = New System.Drawing.Size(174, 26)
        Me.Mt_H_Hamayesh.Text = "تعریف همایشها"
        '
        'Mt_H_Hamayesh_Edit
        '
        Me.Mt_H_Hamayesh_Edit.Name = "Mt_H_Hamayesh_Edit"
        Me.Mt_H_Hamayesh_Edit.Size = New System.Drawing.Size(174, 26)
        Me.Mt_H_Hamayesh_Edit.Text = "حذف و اصلاح همایشها"
        '
        'ToolStripSeparator60
        '
        Me.ToolStripSeparator60.Name = "ToolStripSeparator60"
        Me.ToolStripSeparator60.Size = New System.Drawing.Size(171, 6)
        '
        'Mt_H_Hamayesh_OPR
        '
        Me.Mt_H_Hamayesh_OPR.Name = "Mt_H_Hamayesh_OPR"
        Me.Mt_H_Hamayesh_OPR.Size = New System.Drawing.Size(174, 26)
        Me.Mt_H_Hamayesh_OPR.Text = "عملیات اجرایی همایش"
        '
        'پزشکانToolStripMenuItem
        '
        Me.پزشکانToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mt_S_Hesab, Me.ToolStripSeparator10, Me.Mt_S_Sandogh, Me.Mt_S_Tahsildar, Me.Mt_S_Bank, Me.ToolStripSeparator7, Me.Mt_S_Shobe, Me.ToolStripSeparator13, Me.Mt_khadamat, Me.Mt_T_Anbar, Me.Mt_T_Kala, Me.ToolStripSeparator17, Me.Mt_S_ADD_Edit, Me.Mt_S_ADD_Convert, Me.ToolStripSeparator54, Me.Mt_S_Contact, Me.Mt_S_Personel})
        Me.پزشکانToolStripMenuItem.Name = "پزشکانToolStripMenuItem"
        Me.پزشکانToolStripMenuItem.Size = New System.Drawing.Size(52, 26)
        Me.پزشکانToolStripMenuItem.Text = "تعاریف"
        '
        'Mt_S_Hesab
        '
        Me.Mt_S_Hesab.Name = "Mt_S_Hesab"
        Me.Mt_S_Hesab.Size = New System.Drawing.Size(207, 26)
        Me.Mt_S_Hesab.Text = "تعریف حسابها و سرفصلها"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(204, 6)
        '
        'Mt_S_Sandogh
        '
        Me.Mt_S_Sandogh.Name = "Mt_S_Sandogh"
        Me.Mt_S_Sandogh.Size = New System.Drawing.Size(207, 26)
        Me.Mt_S_Sandogh.Text = "تعریف صندوق"
        '
        'Mt_S_Tahsildar
        '
        Me.Mt_S_Tahsildar.Name = "Mt_S_Tahsildar"
        Me.Mt_S_Tahsildar.Size = New System.Drawing.Size(207, 26)
        Me.Mt_S_Tahsildar.Text = "تعریف تحصیلداران"
        '
        'Mt_S_Bank
        '
        Me.Mt_S_Bank.Name = "Mt_S_Bank"
        Me.Mt_S_Bank.Size = New System.Drawing.Size(207, 26)
        Me.Mt_S_Bank.Text = "تعریف حسابهای بانکی موسسه"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(204, 6)
        '
        'Mt_S_Shobe
        '
        Me.Mt_S_Shobe.Name = "Mt_S_Shobe"
        Me.Mt_S_Shobe.Size = New System.Drawing.Size(207, 26)
        Me.Mt_S_Shobe.Text = "تعریف شعب"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(204, 6)
        '
        'Mt_khadamat
        '
        Me.Mt_khadamat.Name = "Mt_khadamat"
        Me.Mt_khadamat.Size = New System.Drawing.Size(207, 26)
        Me.Mt_khadamat.Text = "تعریف خدمات"
        '
        'Mt_T_Anbar
        '
        Me.Mt_T_Anbar.Name = "Mt_T_Anbar"
        Me.Mt_T_Anbar.Size = New System.Drawing.Size(207, 26)
        Me.Mt_T_Anbar.Text = "تعریف انبارها"
        '
        'Mt_T_Kala
        '
        Me.Mt_T_Kala.Name = "Mt_T_Kala"
        Me.Mt_T_Kala.Size = New System.Drawing.Size(207, 26)
        Me.Mt_T_Kala.Text = "تعریف کالاها"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(204, 6)
        '
        'Mt_S_ADD_Edit
        '
        Me.Mt_S_ADD_Edit.Name = "Mt_S_ADD_Edit"
        Me.Mt_S_ADD_Edit.Size = New System.Drawing.Size(207, 26)
        Me.Mt_S_ADD_Edit.Text = "مدیریت آدرسها"
        '
        'Mt_S_ADD_Convert
        '
        Me.Mt_S_ADD_Convert.Name = "Mt_S_ADD_Convert"
        Me.Mt_S_ADD_Convert.Size = New System.Drawing.Size(207, 26)
        Me.Mt_S_ADD_Convert.Text = "جابجایی آدرسها"
        '
        'ToolStripSeparator54
        '
        Me.ToolStripSeparator54.Name = "ToolStripSeparator54"
        Me.ToolStripSeparator54.Size = New System.Drawing.Size(204, 6)
        '
        'Mt_S_Contact
        '
        Me.Mt_S_Contact.Name = "Mt_S_Contact"
        Me.Mt_S_Contact.Size = New System.Drawing.Size(207, 26)
        Me.Mt_S_Contact.Text = "تعریف مخاطبین"
        '
        'Mt_S_Personel
        '
        Me.Mt_S_Personel.Name = "Mt_S_Personel"
        Me.Mt_S_Personel.Size = New System.Drawing.Size(207, 26)
        Me.Mt_S_Personel.Text = "لیست پرسنل"
        '
        'سامانهاندرویدToolStripMenuItem
        '
        Me.سامانهاندرویدToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MT_Android_Users, Me.MT_Android_GPS, Me.MT_Android_Message, Me.MT_Android_Login, Me.MT_Android_Invalid, Me.ToolStripSeparator68, Me.MT_Android_Setting})
        Me.سامانهاندرویدToolStripMenuItem.Name = "سامانهاندرویدToolStripMenuItem"
        Me.سامانهاندرویدToolStripMenuItem.Size = New System.Drawing.Size(85, 26)
        Me.سامانهاندرویدToolStripMenuItem.Text = "سامانه اندروید"
        '
        'MT_Android_Users
        '
        Me.MT_Android_Users.Name = "MT_Android_Users"
        Me.MT_Android_Users.Size = New System.Drawing.Size(229, 26)
        Me.MT_Android_Users.Text = "تعریف کاربران اندروید"
        '
        'MT_Android_GPS
        '
        Me.MT_Android_GPS.Name = "MT_Android_GPS"
        Me.MT_Android_GPS.Size = New System.Drawing.Size(229, 26)
        Me.MT_Android_GPS.Text = "موقعیت تحصیلداران روی نقشه"
        '
        'MT_Android_Message
        '
        Me.MT_Android_Message.Name = "MT_Android_Message"
        Me.MT_Android_Message.Size = New System.Drawing.Size(229, 26)
        Me.MT_Android_Message.Text = "ارسال پیام به تحصیلداران"
        '
        'MT_Android_Login
        '
        Me.MT_Android_Login.Name = "MT_Android_Login"
        Me.MT_Android_Login.Size = New System.Drawing.Size(229, 26)
        Me.MT_Android_Login.Text = "لیست ورود کاربران اندروید"
        '
        'MT_Android_Invalid
        '
        Me.MT_Android_Invalid.Name = "MT_Android_Invalid"
        Me.MT_Android_Invalid.Size = New System.Drawing.Size(229, 26)
        Me.MT_Android_Invalid.Text = "لیست ورود ناموفق کاربران اندروید"
        '
        'ToolStripSeparator68
        '
        Me.ToolStripSeparator68.Name = "ToolStripSeparator68"
        Me.ToolStripSeparator68.Size = New System.Drawing.Size(226, 6)
        '
        'MT_Android_Setting
        '
        Me.MT_Android_Setting.Name = "MT_Android_Setting"
        Me.MT_Android_Setting.Size = New System.Drawing.Size(229, 26)
        Me.MT_Android_Setting.Text = "تنظیمات سامانه اندروید"
        '
        'مديريتToolStripMenuItem
        '
        Me.مديريتToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.کاربرانToolStripMenuItem, Me.ToolStripSeparator3, Me.Mt_ST_Setting, Me.بانكاطلاعاتيToolStripMenuItem, Me.ToolStripSeparator26, Me.Mt_ST_WebSend, Me.Mt_ST_Server, Me.ToolStripSeparator57, Me.Mt_ST_Update, Me.Mt_ST_About})
        Me.مديريتToolStripMenuItem.Name = "مديريتToolStripMenuItem"
        Me.مديريتToolStripMenuItem.Size = New System.Drawing.Size(56, 26)
        Me.مديريتToolStripMenuItem.Text = "مديريت"
        '
        'کاربرانToolStripMenuItem
        '
        Me.کاربرانToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mt_ST_U_Tarif, Me.Mt_ST_U_Setting, Me.ToolStripSeparator27, Me.Mt_ST_U_Report})
        Me.کاربرانToolStripMenuItem.Name = "کاربرانToolStripMenuItem"
        Me.کاربرانToolStripMenuItem.Size = New System.Drawing.Size(213, 26)
        Me.کاربرانToolStripMenuItem.Text = "کاربران"
        '
        'Mt_ST_U_Tarif
        '
        Me.Mt_ST_U_Tarif.Name = "Mt_ST_U_Tarif"
        Me.Mt_ST_U_Tarif.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.U), System.Windows.Forms.Keys)
        Me.Mt_ST_U_Tarif.Size = New System.Drawing.Size(198, 26)
        Me.Mt_ST_U_Tarif.Text = "تعريف كاربران"
        '
        'Mt_ST_U_Setting
        '
        Me.Mt_ST_U_Setting.Name = "Mt_ST_U_Setting"
        Me.Mt_ST_U_Setting.Size = New System.Drawing.Size(198, 26)
        Me.Mt_ST_U_Setting.Text = "تغيير مشخصات كاربر"
        '
        'ToolStripSeparator27
        '
        Me.ToolStripSeparator27.Name = "ToolStripSeparator27"
        Me.ToolStripSeparator27.Size = New System.Drawing.Size(195, 6)
        '
        'Mt_ST_U_Report
        '
        Me.Mt_ST_U_Report.Name = "Mt_ST_U_Report"
        Me.Mt_ST_U_Report.Size = New System.Drawing.Size(198, 26)
        Me.Mt_ST_U_Report.Text = "گزارشات كاربران"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(210, 6)
        '
        'Mt_ST_Setting
        '
        Me.Mt_ST_Setting.Name = "Mt_ST_Setting"
        Me.Mt_ST_Setting.Size = New System.Drawing.Size(213, 26)
        Me.Mt_ST_Setting.Text = "تنظيمات نرم افزار"
        '
        'بانكاطلاعاتيToolStripMenuItem
        '
        Me.بانكاطلاعاتيToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mt_S_B_BackDore, Me.Mt_S_B_BackFTP, Me.ToolStripSeparator8, Me.Mt_S_B_Restore, Me.ToolStripSeparator9, Me.Mt_S_B_Setting, Me.Mt_S_B_SQL, Me.Mt_S_B_Import, Me.ToolStripSeparator71, Me.Mt_S_B_CV})
        Me.بانكاطلاعاتيToolStripMenuItem.Name = "بانكاطلاعاتيToolStripMenuItem"
        Me.بانكاطلاعاتيToolStripMenuItem.Size = New System.Drawing.Size(213, 26)
        Me.بانكاطلاعاتيToolStripMenuItem.Text = "بانك اطلاعاتي"
        '
        'Mt_S_B_BackDore
        '
        Me.Mt_S_B_BackDore.Name = "Mt_S_B_BackDore"
        Me.Mt_S_B_BackDore.Size = New System.Drawing.Size(217, 26)
        Me.Mt_S_B_BackDore.Text = "پشتيبانگيري از اطلاعات"
        '
        'Mt_S_B_BackFTP
        '
        Me.Mt_S_B_BackFTP.Name = "Mt_S_B_BackFTP"
        Me.Mt_S_B_BackFTP.Size = New System.Drawing.Size(217, 26)
        Me.Mt_S_B_BackFTP.Text = "پشتیبانگیری بر روی سرور FTP"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(214, 6)
        '
        'Mt_S_B_Restore
        '
        Me.Mt_S_B_Restore.Name = "Mt_S_B_Restore"
        Me.Mt_S_B_Restore.Size = New System.Drawing.Size(217, 26)
        Me.Mt_S_B_Restore.Text = "بازيابي اطلاعات"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(214, 6)
        '
        'Mt_S_B_Setting
        '
        Me.Mt_S_B_Setting.Name = "Mt_S_B_Setting"
        Me.Mt_S_B_Setting.Size = New System.Drawing.Size(217, 26)
        Me.Mt_S_B_Setting.Text = "تنظيمات بانك اطلاعاتي"
        '
        'Mt_S_B_SQL
        '
        Me.Mt_S_B_SQL.Name = "Mt_S_B_SQL"
        Me.Mt_S_B_SQL.Size = New System.Drawing.Size(217, 26)
        Me.Mt_S_B_SQL.Text = "پردازشگر فرامين SQL"
        '
        'Mt_S_B_Import
        '
        Me.Mt_S_B_Import.Name = "Mt_S_B_Import"
        Me.Mt_S_B_Import.Size = New System.Drawing.Size(217, 26)
        Me.Mt_S_B_Import.Text = "دریافت از روی اکسل"
        '
        'ToolStripSeparator26
        '
        Me.ToolStripSeparator26.Name = "ToolStripSeparator26"
        Me.ToolStripSeparator26.Size = New System.Drawing.Size(210, 6)
        '
        'Mt_ST_WebSend
        '
        Me.Mt_ST_WebSend.Name = "Mt_ST_WebSend"
        Me.Mt_ST_WebSend.Size = New System.Drawing.Size(213, 26)
        Me.Mt_ST_WebSend.Text = "ارسال به سامانه ملی مددجویان"
        '
        'Mt_ST_Server
        '
        Me.Mt_ST_Server.Name = "Mt_ST_Server"
        Me.Mt_ST_Server.Size = New System.Drawing.Size(213, 26)
        Me.Mt_ST_Server.Text = "دریافت اطلاعات از سرور"
        '
        'ToolStripSeparator57
        '
        Me.ToolStripSeparator57.Name = "ToolStripSeparator57"
        Me.ToolStripSeparator57.Size = New System.Drawing.Size(210, 6)
        '
        'Mt_ST_Update
        '
        Me.Mt_ST_Update.Name = "Mt_ST_Update"
        Me.Mt_ST_Update.Size = New System.Drawing.Size(213, 26)
        Me.Mt_ST_Update.Text = "بروزرسانی از سایت"
        '
        'Mt_ST_About
        '
        Me.Mt_ST_About.Name = "Mt_ST_About"
        Me.Mt_ST_About.Size = New System.Drawing.Size(213, 26)
        Me.Mt_ST_About.Text = "دریاره ما"
        '
        'داشبوردمدیریتیToolStripMenuItem
        '
        Me.داشبوردمدیریتیToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mt_D_Designer})
        Me.داشبوردمدیریتیToolStripMenuItem.Name = "داشبوردمدیریتیToolStripMenuItem"
        Me.داشبوردمدیریتیToolStripMenuItem.Size = New System.Drawing.Size(59, 26)
        Me.داشبوردمدیریتیToolStripMenuItem.Text = "داشبورد "
        '
        'Mt_D_Designer
        '
        Me.Mt_D_Designer.Name = "Mt_D_Designer"
        Me.Mt_D_Designer.Size = New System.Drawing.Size(151, 26)
        Me.Mt_D_Designer.Text = "داشبورد مدیریت"
        '
        'MT_FM
        '
        Me.MT_FM.Name = "MT_FM"
        Me.MT_FM.Size = New System.Drawing.Size(95, 26)
        Me.MT_FM.Text = "فرم های سفارشی"
        '
        'خروجToolStripMenuItem1
        '
        Me.خروجToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MT_Exit})
        Me.خروجToolStripMenuItem1.Name = "خروجToolStripMenuItem1"
        Me.خروجToolStripMenuItem1.Size = New System.Drawing.Size(48, 26)
        Me.خروجToolStripMenuItem1.Text = "خروج"
        '
        'MT_Exit
        '
        Me.MT_Exit.Name = "MT_Exit"
        Me.MT_Exit.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F12), System.Windows.Forms.Keys)
        Me.MT_Exit.Size = New System.Drawing.Size(170, 26)
        Me.MT_Exit.Text = "خروج"
        '
        'TS_Time
        '
        Me.TS_Time.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TS_Time.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.TS_Time.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TS_Time.Font = New System.Drawing.Font("NI7SEG", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TS_Time.Name = "TS_Time"
        Me.TS_Time.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TS_Time.Size = New System.Drawing.Size(150, 26)
        Me.TS_Time.Text = "08:01:01"
        Me.TS_Time.TextBoxTextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TSL_Update
        '
        Me.TSL_Update.BackColor = System.Drawing.Color.Red
        Me.TSL_Update.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TSL_Update.ForeColor = System.Drawing.Color.Black
        Me.TSL_Update.Name = "TSL_Update"
        Me.TSL_Update.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TSL_Update.Size = New System.Drawing.Size(62, 45)
        Me.TSL_Update.Text = "524110"
        Me.TSL_Update.Visible = False
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(277, 6)
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(254, 6)
        '
        'ToolStripSeparator32
        '
        Me.ToolStripSeparator32.Name = "ToolStripSeparator32"
        Me.ToolStripSeparator32.Size = New System.Drawing.Size(149, 6)
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel2, Me.TssTime, Me.ToolStripStatusLabel3, Me.TslUser, Me.ToolStripStatusLabel6, Me.TslDate, Me.ToolStripStatusLabel1, Me.TSL_Update, Me.ToolStripStatusLabel4, Me.Tsl_Tavalod_Other, Me.Tsl_Tavalod_MA, Me.Tsl_Tavalod_KH, Me.Tsl_Calender})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 623)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StatusStrip1.Size = New System.Drawing.Size(1068, 50)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 6
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripStatusLabel2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TL_Short_New, Me.TL_Short_Save, Me.TL_Short_Edit, Me.ToolStripSeparator43, Me.مدیریتToolStripMenuItem})
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(98, 48)
        Me.ToolStripStatusLabel2.Text = "مديريت ميانبرها"
        '
        'TL_Short_New
        '
        Me.TL_Short_New.Enabled = False
        Me.TL_Short_New.Name = "TL_Short_New"
        Me.TL_Short_New.Size = New System.Drawing.Size(187, 22)
        Me.TL_Short_New.Text = "كليد جديد"
        '
        'TL_Short_Save
        '
        Me.TL_Short_Save.Enabled = False
        Me.TL_Short_Save.Name = "TL_Short_Save"
        Me.TL_Short_Save.Size = New System.Drawing.Size(187, 22)
        Me.TL_Short_Save.Text = "ذخيره اصلاحات"
        '
        'TL_Short_Edit
        '
        Me.TL_Short_Edit.Name = "TL_Short_Edit"
        Me.TL_Short_Edit.Size = New System.Drawing.Size(187, 22)
        Me.TL_Short_Edit.Text = "اصلاح و جابجايي كليدها"
        '
        'ToolStripSeparator43
        '
        Me.ToolStripSeparator43.Name = "ToolStripSeparator43"
        Me.ToolStripSeparator43.Size = New System.Drawing.Size(184, 6)
        '
        'مدیریتToolStripMenuItem
        '
        Me.مدیریتToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TL_SMA_Short_Save, Me.TL_SMA_Short_Edit, Me.TL_SMA_Short_Reset})
        Me.مدیریتToolStripMenuItem.Name = "مدیریتToolStripMenuItem"
        Me.مدیریتToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.مدیریتToolStripMenuItem.Text = "مدیریت  لیستها"
        '
        'TL_SMA_Short_Save
        '
        Me.TL_SMA_Short_Save.Enabled = False
        Me.TL_SMA_Short_Save.Name = "TL_SMA_Short_Save"
        Me.TL_SMA_Short_Save.Size = New System.Drawing.Size(197, 22)
        Me.TL_SMA_Short_Save.Text = "ذخيره اصلاحات"
        '
        'TL_SMA_Short_Edit
        '
        Me.TL_SMA_Short_Edit.Name = "TL_SMA_Short_Edit"
        Me.TL_SMA_Short_Edit.Size = New System.Drawing.Size(197, 22)
        Me.TL_SMA_Short_Edit.Text = "اصلاح و جابجايي لیستها"
        '
        'TL_SMA_Short_Reset
        '
        Me.TL_SMA_Short_Reset.Name = "TL_SMA_Short_Reset"
        Me.TL_SMA_Short_Reset.Size = New System.Drawing.Size(197, 22)
        Me.TL_SMA_Short_Reset.Text = "بازگشت به تنظيمات اوليه"
        '
        'TssTime
        '
        Me.TssTime.AutoSize = False
        Me.TssTime.Font = New System.Drawing.Font("Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TssTime.ForeColor = System.Drawing.Color.White
        Me.TssTime.Name = "TssTime"
        Me.TssTime.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TssTime.Size = New System.Drawing.Size(102, 45)
        Me.TssTime.Text = "08:45:10 ق.ظ"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(40, 45)
        Me.ToolStripStatusLabel3.Text = "           "
        '
        'TslUser
        '
        Me.TslUser.Font = New System.Drawing.Font("Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TslUser.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.TslUser.Name = "TslUser"
        Me.TslUser.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TslUser.Size = New System.Drawing.Size(89, 45)
        Me.TslUser.Text = "كاربر: سارا"
        '
        'ToolStripStatusLabel6
        '
        Me.ToolStripStatusLabel6.Name = "ToolStripStatusLabel6"
        Me.ToolStripStatusLabel6.Size = New System.Drawing.Size(40, 45)
        Me.ToolStripStatusLabel6.Text = "           "
        '
        'TslDate
        '
        Me.TslDate.Font = New System.Drawing.Font("Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TslDate.ForeColor = System.Drawing.Color.LightBlue
        Me.TslDate.Name = "TslDate"
        Me.TslDate.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TslDate.Size = New System.Drawing.Size(150, 45)
        Me.TslDate.Text = "دوشنبه 25 مرداد 1385"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(0, 45)
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(489, 45)
        Me.ToolStripStatusLabel4.Spring = True
        Me.ToolStripStatusLabel4.Text = "               "
        '
        'Tsl_Tavalod_Other
        '
        Me.Tsl_Tavalod_Other.BackColor = System.Drawing.Color.IndianRed
        Me.Tsl_Tavalod_Other.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Tsl_Tavalod_Other.ForeColor = System.Drawing.Color.White
        Me.Tsl_Tavalod_Other.Name = "Tsl_Tavalod_Other"
        Me.Tsl_Tavalod_Other.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Tsl_Tavalod_Other.Size = New System.Drawing.Size(37, 45)
        Me.Tsl_Tavalod_Other.Text = "تولد"
        Me.Tsl_Tavalod_Other.Visible = False
        '
        'Tsl_Tavalod_MA
        '
        Me.Tsl_Tavalod_MA.BackColor = System.Drawing.Color.DarkOrchid
        Me.Tsl_Tavalod_MA.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Tsl_Tavalod_MA.ForeColor = System.Drawing.Color.White
        Me.Tsl_Tavalod_MA.Name = "Tsl_Tavalod_MA"
        Me.Tsl_Tavalod_MA.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Tsl_Tavalod_MA.Size = New System.Drawing.Size(164, 45)
        Me.Tsl_Tavalod_MA.Text = "سالروز تولد برای 6 مددجو"
        Me.Tsl_Tavalod_MA.Visible = False
        '
        'Tsl_Tavalod_KH
        '
        Me.Tsl_Tavalod_KH.ActiveLinkColor = System.Drawing.Color.Red
        Me.Tsl_Tavalod_KH.BackColor = System.Drawing.Color.Indigo
        Me.Tsl_Tavalod_KH.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Tsl_Tavalod_KH.ForeColor = System.Drawing.Color.White
        Me.Tsl_Tavalod_KH.Name = "Tsl_Tavalod_KH"
        Me.Tsl_Tavalod_KH.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Tsl_Tavalod_KH.Size = New System.Drawing.Size(147, 45)
        Me.Tsl_Tavalod_KH.Text = "سالروز تولد برای 6 خیر"
        Me.Tsl_Tavalod_KH.Visible = False
        '
        'Tsl_Calender
        '
        Me.Tsl_Calender.AutoSize = False
        Me.Tsl_Calender.Image = My.Resources.Resources.cal
        Me.Tsl_Calender.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Tsl_Calender.Name = "Tsl_Calender"
        Me.Tsl_Calender.Size = New System.Drawing.Size(45, 45)
        '
        'Z_SMS1
        '
        Me.Z_SMS1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_SMS1.Location = New System.Drawing.Point(738, 174)
        Me.Z_SMS1.Name = "Z_SMS1"
        Me.Z_SMS1.Size = New System.Drawing.Size(318, 120)
        Me.Z_SMS1.SQL_User_List = "Select Code_User,Name_User From User_Setting Where BGN = 1"
        Me.Z_SMS1.TabIndex = 19
        Me.Z_SMS1.Z_Progress_Value = -1
        '
        'Show_Panel_Report
        '
        Me.Show_Panel_Report.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.Show_Panel_Report.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Show_Panel_Report.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Show_Panel_Report.Location = New System.Drawing.Point(-1, 547)
        Me.Show_Panel_Report.Name = "Show_Panel_Report"
        Me.Show_Panel_Report.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Show_Panel_Report.Size = New System.Drawing.Size(28, 56)
        Me.Show_Panel_Report.TabIndex = 22
        Me.Show_Panel_Report.Text = ">" & ChrW(13) & ChrW(10)
        Me.Show_Panel_Report.UseVisualStyleBackColor = False
        Me.Show_Panel_Report.Visible = False
        '
        'Report_Panel
        '
        Me.Report_Panel.BackColor = System.Drawing.Color.LightSlateGray
        Me.Report_Panel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Report_Panel.Location = New System.Drawing.Point(-1, 441)
        Me.Report_Panel.Name = "Report_Panel"
        Me.Report_Panel.Size = New System.Drawing.Size(210, 100)
        Me.Report_Panel.TabIndex = 21
        '
        'CMS_Report
        '
        Me.CMS_Report.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TS_SR_Del, Me.TS_SR_Edit})
        Me.CMS_Report.Name = "ContextMenuStrip1"
        Me.CMS_Report.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CMS_Report.Size = New System.Drawing.Size(138, 48)
        '
        'TS_SR_Del
        '
        Me.TS_SR_Del.Name = "TS_SR_Del"
        Me.TS_SR_Del.Size = New System.Drawing.Size(137, 22)
        Me.TS_SR_Del.Text = "حذف گزارش"
        '
        'TS_SR_Edit
        '
        Me.TS_SR_Edit.Name = "TS_SR_Edit"
        Me.TS_SR_Edit.Size = New System.Drawing.Size(137, 22)
        Me.TS_SR_Edit.Text = "اصلاح گزارش"
        '
        'Timer1
        '
        Me.Timer1.Interval = 10
        '
        'Panel1
        '
        Me.Panel1.BackColor = My.MySettings.Default.Cmd_BackColor
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.GR_Other)
        Me.Panel1.Controls.Add(Me.GR_Note)
        Me.Panel1.Controls.Add(Me.GR_Erja)
        Me.Panel1.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "cmd_BackColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Panel1.Location = New System.Drawing.Point(-202, 48)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(450, 420)
        Me.Panel1.TabIndex = 23
        '
        'GR_Other
        '
        Me.GR_Other.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GR_Other.Controls.Add(Me.Z_Date1)
        Me.GR_Other.Controls.Add(Me.cmdRefresh)
        Me.GR_Other.Controls.Add(Me.cmdPrint)
        Me.GR_Other.Controls.Add(Me.Label16)
        Me.GR_Other.Controls.Add(Me.DGW_Other)
        Me.GR_Other.ForeColor = System.Drawing.Color.White
        Me.GR_Other.Location = New System.Drawing.Point(3, 257)
        Me.GR_Other.Name = "GR_Other"
        Me.GR_Other.Size = New System.Drawing.Size(440, 226)
        Me.GR_Other.TabIndex = 14
        Me.GR_Other.TabStop = False
        Me.GR_Other.Tag = "GR_Other"
        Me.GR_Other.Text = "برنامه کاری"
        '
        'Z_Date1
        '
        Me.Z_Date1.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date1.IS_NextFocus = True
        Me.Z_Date1.Location = New System.Drawing.Point(223, 22)
        Me.Z_Date1.Name = "Z_Date1"
        Me.Z_Date1.Size = New System.Drawing.Size(158, 29)
        Me.Z_Date1.TabIndex = 57
        Me.Z_Date1.Value = "1387/01/01"
        Me.Z_Date1.Z_IS_No_Roz = False
        Me.Z_Date1.z_IS_No_Sale = True
        '
        'cmdRefresh
        '
        Me.cmdRefresh.BackColor = System.Drawing.Color.DarkGray
        Me.cmdRefresh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdRefresh.Font = New System.Drawing.Font("B Titr", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.cmdRefresh.Location = New System.Drawing.Point(160, 22)
        Me.cmdRefresh.Name = "cmdRefresh"
        Me.cmdRefresh.Size = New System.Drawing.Size(57, 29)
        Me.cmdRefresh.TabIndex = 56
        Me.cmdRefresh.Text = "بازخوانی"
        Me.cmdRefresh.UseVisualStyleBackColor = False
        '
        'cmdPrint
        '
        Me.cmdPrint.BackColor = System.Drawing.Color.DarkGray
        Me.cmdPrint.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPrint.Font = New System.Drawing.Font("B Titr", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.cmdPrint.Location = New System.Drawing.Point(8, 22)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(100, 29)
        Me.cmdPrint.TabIndex = 55
        Me.cmdPrint.Text = "چاپ قبض"
        Me.cmdPrint.UseVisualStyleBackColor = False
        '
        'Label16
        '
        Me.Label16.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.ForeColor = System.Drawing.Color.Maroon
        Me.Label16.Location = New System.Drawing.Point(387, 22)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(47, 29)
        Me.Label16.TabIndex = 49
        Me.Label16.Text = "تاریخ:"
        '
        'DGW_Other
        '
        Me.DGW_Other.AllowUserToAddRows = False
        Me.DGW_Other.AllowUserToDeleteRows = False
        Me.DGW_Other.AllowUserToResizeRows = False
        Me.DGW_Other.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGW_Other.BackgroundColor = System.Drawing.Color.DarkGray
        Me.DGW_Other.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DGW_Other.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGW_Other.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DGW_Other.Location = New System.Drawing.Point(5, 57)
        Me.DGW_Other.MultiSelect = False
        Me.DGW_Other.Name = "DGW_Other"
        Me.DGW_Other.ReadOnly = True
        Me.DGW_Other.RowHeadersWidth = 20
        Me.DGW_Other.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DGW_Other.ShowEditingIcon = False
        Me.DGW_Other.Size = New System.Drawing.Size(432, 167)
        Me.DGW_Other.TabIndex = 14
        '
        'GR_Note
        '
        Me.GR_Note.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GR_Note.Controls.Add(Me.DGW_Note)
        Me.GR_Note.ForeColor = System.Drawing.Color.White
        Me.GR_Note.Location = New System.Drawing.Point(3, 97)
        Me.GR_Note.Name = "GR_Note"
        Me.GR_Note.Size = New System.Drawing.Size(440, 92)
        Me.GR_Note.TabIndex = 13
        Me.GR_Note.TabStop = False
        Me.GR_Note.Tag = "GR_Note"
        Me.GR_Note.Text = "يادداشتها"
        '
        'DGW_Note
        '
        Me.DGW_Note.AllowUserToAddRows = False
        Me.DGW_Note.AllowUserToDeleteRows = False
        Me.DGW_Note.AllowUserToResizeRows = False
        Me.DGW_Note.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGW_Note.BackgroundColor = System.Drawing.Color.DarkGray
        Me.DGW_Note.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DGW_Note.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGW_Note.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DGW_Note.Location = New System.Drawing.Point(5, 24)
        Me.DGW_Note.MultiSelect = False
        Me.DGW_Note.Name = "DGW_Note"
        Me.DGW_Note.ReadOnly = True
        Me.DGW_Note.RowHeadersWidth = 20
        Me.DGW_Note.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DGW_Note.ShowEditingIcon = False
        Me.DGW_Note.Size = New System.Drawing.Size(432, 66)
        Me.DGW_Note.TabIndex = 14
        '
        'GR_Erja
        '
        Me.GR_Erja.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GR_Erja.Controls.Add(Me.DGW_Erja)
        Me.GR_Erja.ForeColor = System.Drawing.Color.White
        Me.GR_Erja.Location = New System.Drawing.Point(3, -1)
        Me.GR_Erja.Name = "GR_Erja"
        Me.GR_Erja.Size = New System.Drawing.Size(440, 92)
        Me.GR_Erja.TabIndex = 10
        Me.GR_Erja.TabStop = False
        Me.GR_Erja.Tag = "GR_Erja"
        Me.GR_Erja.Text = "ارجاعات"
        '
        'DGW_Erja
        '
        Me.DGW_Erja.AllowUserToAddRows = False
        Me.DGW_Erja.AllowUserToDeleteRows = False
        Me.DGW_Erja.AllowUserToResizeRows = False
        Me.DGW_Erja.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGW_Erja.BackgroundColor = System.Drawing.Color.DarkGray
        Me.DGW_Erja.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DGW_Erja.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGW_Erja.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DGW_Erja.Location = New System.Drawing.Point(4, 24)
        Me.DGW_Erja.MultiSelect = False
        Me.DGW_Erja.Name = "DGW_Erja"
        Me.DGW_Erja.ReadOnly = True
        Me.DGW_Erja.RowHeadersWidth = 20
        Me.DGW_Erja.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DGW_Erja.ShowEditingIcon = False
        Me.DGW_Erja.Size = New System.Drawing.Size(432, 66)
        Me.DGW_Erja.TabIndex = 12
        '
        'Show_Panel
        '
        Me.Show_Panel.BackColor = System.Drawing.Color.DarkGray
        Me.Show_Panel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Show_Panel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Show_Panel.Location = New System.Drawing.Point(247, 412)
        Me.Show_Panel.Name = "Show_Panel"
        Me.Show_Panel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Show_Panel.Size = New System.Drawing.Size(28, 56)
        Me.Show_Panel.TabIndex = 24
        Me.Show_Panel.Text = "<"
        Me.Show_Panel.UseVisualStyleBackColor = False
        '
        'Time_Event
        '
        Me.Time_Event.Enabled = True
        Me.Time_Event.Interval = 30000
        '
        'Tim_Panel
        '
        Me.Tim_Panel.Interval = 10
        '
        'Tim_SMA
        '
        Me.Tim_SMA.Enabled = True
        Me.Tim_SMA.Interval = 60000
        '
        'Time_First_Load
        '
        Me.Time_First_Load.Interval = 500
        '
        'CallLine1
        '
        Me.CallLine1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Z_Asterisk1.Line_Number = ""
        Z_Asterisk1.Login = False
        Z_Asterisk1.Status = CType(0, ESH.VOIP.Z_Asterisk.Status_Line)
        Me.CallLine1.Asterisk = Z_Asterisk1
        Me.CallLine1.Font = New System.Drawing.Font("H_Titr", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.CallLine1.Line_Number = ""
        Me.CallLine1.Location = New System.Drawing.Point(738, 295)
        Me.CallLine1.Logs_Visible = True
        Me.CallLine1.Name = "CallLine1"
        Me.CallLine1.Pish_Code = Nothing
        Me.CallLine1.Size = New System.Drawing.Size(318, 257)
        Me.CallLine1.Status = CType(0, ESH.VOIP.Z_Asterisk.Status_Line)
        Me.CallLine1.TabIndex = 26
        Me.CallLine1.Zip_Code = Nothing
        '
        'Z_Email1
        '
        Me.Z_Email1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_Email1.Location = New System.Drawing.Point(738, 48)
        Me.Z_Email1.Name = "Z_Email1"
        Me.Z_Email1.Size = New System.Drawing.Size(318, 120)
        Me.Z_Email1.TabIndex = 17
        Me.Z_Email1.Z_Find_Email_String = Nothing
        Me.Z_Email1.Z_Progress_Value_Recive = 100
        Me.Z_Email1.Z_Progress_Value_Send = -1
        '
        'Z_Chart1
        '
        Me.Z_Chart1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_Chart1.Location = New System.Drawing.Point(0, 474)
        Me.Z_Chart1.Name = "Z_Chart1"
        Me.Z_Chart1.Size = New System.Drawing.Size(737, 147)
        Me.Z_Chart1.TabIndex = 25
        '
        'Cmd_test
        '
        Me.Cmd_test.Location = New System.Drawing.Point(518, 72)
        Me.Cmd_test.Name = "Cmd_test"
        Me.Cmd_test.Size = New System.Drawing.Size(147, 38)
        Me.Cmd_test.TabIndex = 27
        Me.Cmd_test.Text = "آزمایش"
        Me.Cmd_test.UseVisualStyleBackColor = True
        '
        'Timer_Update
        '
        Me.Timer_Update.Interval = 600000
        '
        'Cmd_Test2
        '
        Me.Cmd_Test2.Location = New System.Drawing.Point(518, 116)
        Me.Cmd_Test2.Name = "Cmd_Test2"
        Me.Cmd_Test2.Size = New System.Drawing.Size(147, 38)
        Me.Cmd_Test2.TabIndex = 28
        Me.Cmd_Test2.Text = "Sync"
        Me.Cmd_Test2.UseVisualStyleBackColor = True
        '
        'Mt_S_B_CV
        '
        Me.Mt_S_B_CV.Name = "Mt_S_B_CV"
        Me.Mt_S_B_CV.Size = New System.Drawing.Size(217, 26)
        Me.Mt_S_B_CV.Text = "لیستهای سفارشی"
        '
        'ToolStripSeparator71
        '
        Me.ToolStripSeparator71.Name = "ToolStripSeparator71"
        Me.ToolStripSeparator71.Size = New System.Drawing.Size(214, 6)
        '
        'MdiMainForm
        '
        Me.ClientSize = New System.Drawing.Size(1068, 673)
        Me.Controls.Add(Me.Cmd_Test2)
        Me.Controls.Add(Me.Cmd_test)
        Me.Controls.Add(Me.CallLine1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Show_Panel)
        Me.Controls.Add(Me.Show_Panel_Report)
        Me.Controls.Add(Me.Report_Panel)
        Me.Controls.Add(Me.Z_SMS1)
        Me.Controls.Add(Me.Z_Email1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Z_Chart1)
        Me.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "Form_BackColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = False
        Me.MaximizeBox = True
        Me.MinimizeBox = True
        Me.Name = "MdiMainForm"
        Me.ShowIcon = True
        Me.ShowInTaskbar = True
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "نرم افزار جامع موسسات خیریه - نسخه ویژه"
        Me.CMS_Shortcut.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.CMS_Report.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.GR_Other.ResumeLayout(False)
        Me.GR_Other.PerformLayout()
        CType(Me.DGW_Other, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GR_Note.ResumeLayout(False)
        CType(Me.DGW_Note, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GR_Erja.ResumeLayout(False)
        CType(Me.DGW_Erja, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class

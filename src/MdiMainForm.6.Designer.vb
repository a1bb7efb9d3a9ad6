Partial Class MdiMainForm
    Inherits ESH.Tools.Form

    Friend WithEvents Mt_KD_Daste_List As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator52 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Mt_KD_Tahvil As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator53 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Mt_KD_Ghabz As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mt_S_ADD_Edit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator54 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator55 As System.Windows.Forms.ToolStripSeparator

    Friend WithEvents S_SEND_Madad As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mt_M_Sanad As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mt_M_Faktor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MT_FM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripStatusLabel6 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Mt_ST_About As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSL_Update As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Mt_T_Anbar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator56 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Mt_K_Edgham As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mt_ST_WebSend As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator57 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Mt_MV_Kasr As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mt_MV_Kasr_List As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator58 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Mt_AN_Report As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents داشبوردمدیریتیToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mt_D_Designer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mt_SMS_USSD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator59 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents برگزاریهمایشهاToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mt_H_Hamayesh As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mt_H_Hamayesh_Edit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Tsl_Calender As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Tsl_Tavalod_Other As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripSeparator60 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Mt_H_Hamayesh_OPR As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents مالیToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator61 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TS_S_Pardakht As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mt_ST_Server As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator62 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Mt_M_Class As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mt_M_Class_Edit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mt_M_Class_Attendance As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mt_M_Class_Attendance_Edit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TS_S_Pardakht_Check As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator63 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Mt_M_Recode As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mt_S_B_BackFTP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator64 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TS_S_Report_Pardakht As System.Windows.Forms.ToolStripMenuItem
End Class

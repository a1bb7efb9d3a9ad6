#Region "Imports"
Imports System.Threading
Imports System.Security.Cryptography
Imports System.Data.SqlClient
Imports ESH.Data
Imports ESH.Public
Imports ESH.Tools
Imports System.IO.Compression
Imports Ionic.Zip

#End Region
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MdiMainForm
    Inherits ESH.Tools.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend lets other code in the same assembly reach these items directly, and WithEvents lets
    ''' a method attach to their events with a Handles clause. Assigning a new instance to one of
    ''' these fields moves those Handles subscriptions to the new item, and the old item stops
    ''' raising them. Each field is Nothing until an instance is assigned, so reading a member of
    ''' one before that raises NullReferenceException.
    ''' </summary>
    Friend WithEvents Mt_khadamat As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mt_K_Havale As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mt_T_Kala As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mt_K_Havale_Edit As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' VB accepts identifiers written in non-Latin letters, so this field and the others like it
    ''' must be spelled exactly as declared in every Handles clause or reference, or the compiler
    ''' will not find them.
    ''' </summary>
    Friend WithEvents سایرکمکهاToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MT_K_Tahod As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MT_K_Tahod_Edit As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A ToolStripSeparator only draws a divider, so which entries it separates depends on its
    ''' index in the parent's item collection; inserting items before it shifts the grouping.
    ''' </summary>
    Friend WithEvents ToolStripSeparator16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Mt_K_Other As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mt_K_Other_Edit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mt_K_Khadamat_Edit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Mt_K_Taj As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mt_K_Taj_Edit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mt_K_Sandogh As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mt_K_Sandogh_Edit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents مددکاریToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents تعریفمددجویانToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mt_M_Madad As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mt_M_Madad_Edit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator17 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Mt_S_Contact As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents کمکهاینقدیوغیرنقدیToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mt_M_Naghd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mt_M_Naghd_Edit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents حامیانایتامToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mt_K_Aytam As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mt_K_Aytam_Edit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator18 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator19 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Mt_M_Havale As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mt_M_Havale_Edit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator20 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MT_K_Tahod_H As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MT_K_Tahod_Edit_H As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator21 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Mt_M_Doctor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mt_M_Doctor_Edit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents کمکهایمتفرقهToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mt_M_Darman As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mt_M_Darman_Edit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents مدارکوسوابقToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mt_M_Madarek As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mt_M_Madarek_Edit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator22 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Mt_M_Other As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mt_M_Other_Edit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator23 As System.Windows.Forms.ToolStripSeparator

    Friend WithEvents Mt_M_Transfer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mt_M_Transfer_Get As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator65 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Mt_M_Paziresh As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mt_M_Paziresh_Edit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TS_S_Maly_Check As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator66 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TS_S_Maly_Error As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mt_M_TG As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mt_S_Personel As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Unlike the menu entries, which are ToolStripItems rather than Controls, a Button is a
    ''' Control. It sits in a Controls collection, takes focus and has its own Visible and Enabled
    ''' state, separate from the menus.
    ''' </summary>
    Friend WithEvents Cmd_test As System.Windows.Forms.Button
    Friend WithEvents TS_S_Send_Sanad As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mt_S_B_Import As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents سامانهاندرویدToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MT_Android_Users As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MT_Android_GPS As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MT_Android_Message As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MT_Android_Login As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator67 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TS_S_Report_Anbar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MT_Android_Invalid As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator68 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MT_Android_Setting As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A System.Windows.Forms.Timer raises Tick on the thread that runs the form's message loop, so
    ''' a Tick handler can change these menus and controls without Invoke. It ticks only while
    ''' Enabled is True. A slow handler blocks the user interface and delays the next tick, because
    ''' ticks are queued as messages rather than run in parallel.
    ''' </summary>
    Friend WithEvents Timer_Update As System.Windows.Forms.Timer
    Friend WithEvents TS_S_Report_Maly As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MT_M_Reprot_Paziresh As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MT_M_Reprot_Class As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TS_S_Check_Daste As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TS_CH As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TS_S_Check_VV As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator69 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TS_S_Check_VS As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Cmd_Test2 As System.Windows.Forms.Button
    Friend WithEvents MT_Darman As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator70 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TS_S_Shobe_Sync As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TS_S_Shobe_Sync_P As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TS_S_Shobe_Sync_KH As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TS_S_Shobe_Sync_MH As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mt_S_B_CV As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator71 As System.Windows.Forms.ToolStripSeparator

    ''' <summary>
    ''' A class-level Dim is Private. Color is a structure, so until these are assigned they hold
    ''' Color.Empty rather than a visible colour. SetFoucos starts as False.
    ''' </summary>
    Dim SelectColor As Color
    ''' <summary>
    ''' Color.Empty is not equal to any real colour, not even Transparent or FromArgb(0, 0, 0, 0),
    ''' so comparing these fields with Color.Empty tells whether they were ever assigned.
    ''' </summary>
    Dim LBLColor As Color
    Dim SetFoucos As Boolean

#Region "MDi_Form"


#Region "*)Location and Size (Handels)"
    ''' <summary>
    ''' These start as False and 0 until something assigns them. A Double holds any Integer value
    ''' exactly. Moving a value from here into the Integer fields xX and xY is a narrowing
    ''' conversion: CInt rounds to the nearest even number, so 2.5 becomes 2 and 3.5 becomes 4.
    ''' </summary>
    Dim cMouse_Drog As Boolean
    ''' <summary>
    ''' MouseEventArgs gives X and Y as Integer, and those widen into these Double fields with no
    ''' loss. Values from further arithmetic may carry fractions that are later rounded as described
    ''' above.
    ''' </summary>
    Dim cMouse_x As Double
    Dim cMouse_y As Double
    Dim cIS_Edit As Boolean

    ''' <summary>
    ''' xMove and xSize start as False, and xX and xY start as 0.
    ''' </summary>
    Dim xMove As Boolean
    ''' <summary>
    ''' Nothing in these declarations keeps xMove and xSize from both being True. Any rule that only
    ''' one of move or resize is active at a time has to be kept by the code that sets them.
    ''' </summary>
    Dim xSize As Boolean
    ''' <summary>
    ''' Arithmetic that mixes these Integers with the Double cMouse fields yields a Double. For
    ''' example, xX = 10 and cMouse_x = 2.5 give 12.5, which must be narrowed before it is stored
    ''' back here. With Option Strict Off this happens implicitly, using the same rounding, so 12.5
    ''' is stored as 12.
    ''' </summary>
    Dim xX As Integer
    Dim xY As Integer
    ''' <summary>
    ''' Typed as Object, so it can hold any instance. Calling a member on it needs a cast, or late
    ''' binding, which Option Strict On forbids.
    ''' </summary>
    Dim xObj As Object
#End Region
#End Region

End Class

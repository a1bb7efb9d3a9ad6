' Loads startup settings. Mdl_Setting_File_Load prepares directories, the computer name and the
' current date. Mdl_Setting_Data_load reads the Setting row with Code_Set = 1 into the module's
' public flags and E_Public company fields, then records the SQL Server version and calls
' MDL_A_FSetting. Other code reads these shared fields after loading.
Imports AxEDOfficeLib
Imports ESH.Tools
Imports MD = Renbeno.Mdls_Dictionary
Imports Mdl_Bill = Renbeno.MDL_Bill

Partial Module Mdls_Amval

    Public ST_Ghabz_K_Naghd As Boolean
    Public ST_Ghabz_K_Havale As Boolean
    Public ST_Ghabz_K_Khadamat As Boolean
    Public ST_IS_Editable As Boolean
    Public Bank_Melat_SH As Boolean
    Public Bank_Meli_SH As Boolean
    Public Bank_Saderat_SH As Boolean
    Public IS_Sandogh_SS As Boolean
    Public IS_Shobe As Boolean
    Public IS_Log_New As Boolean
    Public Version_SQL As Long
    Public CheckCode_Melli As Boolean
    Public K_Date_TG As String
    Private Report_Email_Add As String
    Public P_Dir_Pics As String = "D:\Pic"
    Public IS_Modal As Boolean = True

    ''' <summary>
    ''' Despite the name, nothing is saved: this only returns the machine's DNS host name.
    ''' </summary>
    Public Function Save_Setting() As String
        Return System.Net.Dns.GetHostName()
    End Function
    Public Function Mdl_Setting_File_Load() As Boolean
        Mdl_Dir_LoadDir()

        ComputerName = My.Computer.Name
        MeDate = E_Date.Mdl_Date_Load(Now)
        Return True
    End Function
    Public Function Mdl_Setting_Data_load() As Boolean
        Dim DT As New DataTable
        ' A failed query returns False. An empty table skips every assignment but still returns
        ' True.
        If Not E_Data.Open_Data(Frm_ST_Load, DT, "Select * from Setting Where Code_Set = 1", True) Then Return False
        If DT.Rows.Count > 0 Then
            E_Public.Company_Name = DT.Rows(0).Item("Titr_Report").ToString
            E_Public.Company_Desc = DT.Rows(0).Item("Company_Desc").ToString
            E_Public.Company_ADD = DT.Rows(0).Item("Company_ADD").ToString
            E_Public.Company_Logo = MDL_Load_Image(DT.Rows(0).Item("Company_Logo"))
            Code_Dore_Asl = E_Public.Null_Load(DT.Rows(0).Item("Code_Dore"))
            ' From here to the end of the procedure, a missing column or failed conversion is
            ' skipped silently, leaving that field at its previous value.
            On Error Resume Next
            ST_Ghabz_K_Naghd = E_Public.Null_Load(DT.Rows(0).Item("Ghabz_K_Naghd"))
            ST_Ghabz_K_Havale = E_Public.Null_Load(DT.Rows(0).Item("Ghabz_K_Havale"))
            ST_Ghabz_K_Khadamat = E_Public.Null_Load(DT.Rows(0).Item("Ghabz_S_Khadamat"))
            Bank_Melat_SH = DT.Rows(0).Item("Bank_Melat_SH")
            Bank_Meli_SH = DT.Rows(0).Item("Bank_Meli_SH")
            Bank_Saderat_SH = DT.Rows(0).Item("Bank_Saderat_SH")
            IS_Sandogh_SS = DT.Rows(0).Item("IS_Sandogh_SS")
            ST_IS_Editable = DT.Rows(0).Item("IS_Editable")
            E_Public.IS_Wait = DT.Rows(0).Item("IS_Wait")
            Finger_BIO_Type = DT.Rows(0).Item("IS_Finger")
            IS_Shobe = DT.Rows(0).Item("IS_Shobe")
            CheckCode_Melli = DT.Rows(0).Item("IS_CodeMelli")
            IS_Naghd_GS = DT.Rows(0).Item("IS_Naghd_GS")
            IS_Log_New = DT.Rows(0).Item("IS_Log_New")

            ' This only ever sets IS_Finger to True; a False setting leaves it unchanged.
            If Finger_BIO_Type Then IS_Finger = True
        End If
        ' Val reads the leading number of the first four version characters, so "15.0" gives 15
        ' and "9.00" gives 9.
        Version_SQL = Val(E_Data.Find_Data(Frm_ST_Load, "Select left(cast(serverproperty('productversion') as varchar), 4)"))
        MDL_A_FSetting()
        Return True
    End Function

End Module

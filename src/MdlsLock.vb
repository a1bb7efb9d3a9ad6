' Wraps an E_Lock instance that checks the software lock at startup, ends the program when the
' check fails, and then keeps the serial it reports in H_Serial. Mdl_LockLoad must run first,
' because the other calls use the instance it creates and MDL_Lock_GIS compares H_Serial with the
' decrypted UIS1 setting.
Imports System.Data.SqlClient
Imports System.Convert
Imports System.Security.Cryptography
Imports Renbeno.MdlsDate


Module MdlsLock
    Private ESH_Lock As ESH.HardLock.E_Lock
    Public IS_Terial As Boolean
    Public H_Serial As String
    Public Encript_Pass As String = "<ENCRYPTION_KEY_PASS>"
    Public Encript_Level As String = "<ENCRYPTION_KEY_LEVEL>"
    Public Encript_Back As String = "<ENCRYPTION_KEY_BACK>"
    Public Encript_User As String = "<ENCRYPTION_KEY_USER>"

    Public ID_SYS_TMP As Int64 = 110

    Public Function Mdl_LockLoad(ByVal Meform As Form) As Boolean
        ESH_Lock = New ESH.HardLock.E_Lock(MdlsPoblic.E_Error, MdlsPoblic.E_Public)
        Randomize()
        ' Replaces the initial 110 with a random value in the given range on every load.
        ID_SYS_TMP = ESH_Lock.Get_Random(13601017, 99889988)

        If debug_Mode = True Then MsgBox("Main:CheckLock")
        Dim H_Data As String = MdlsPoblic.E_Data.Find_Data(Meform, "Select UIS5 From Setting Where Code_Set = 1")
        ' A UIS5 value longer than five characters calls Convert_To_Shobe before the check.
        If Len(H_Data) > 5 Then ESH_Lock.Convert_To_Shobe()
        Dim xLock As String = MdlsPoblic.E_Public.Mdl_EncryptStr("1406/07/26", "<LOCK_SERVER_KEY>")
        ' End stops the process immediately, without raising form closing events.
        If ESH_Lock.Check_Lock(ESH.HardLock.E_Lock.xNoe_Software.ESH_Sanad_Hesabdari, Mdls_Update.Date_Update, IS_Terial, H_Data) = False Then
            End
        End If
        H_Serial = ESH_Lock_GetSerial()
        Return True
    End Function
    Public Sub ESH_Lock_Logout()
        ESH_Lock.Logout()
    End Sub
    Public Function ESH_Lock_GetSerial() As String
        Dim H_Data As String = MdlsPoblic.E_Data.Find_Data(My.Forms.Frm_ST_Load, "Select UIS6 From Setting Where Code_Set = 1")
        Return ESH_Lock.GetSerial(H_Data)

    End Function
    Public Function ESH_Lock_Lock_Date() As String
        Return ESH_Lock.Lock_Date()
    End Function

    Public Function MDL_Lock_GIS() As Boolean
        Dim H_En As String = MdlsPoblic.E_Data.Find_Data(My.Forms.MdiMainForm, "Select UIS1 From Setting Where Code_Set = 1")
        ' The GIS check fails when no UIS1 value is stored.
        If H_En = Nothing Then
            Return False
        End If
        H_En = MdlsPoblic.E_Public.Mdl_DecryptStr(H_En, "")
        If H_Serial = H_En Then
            Return True
        Else
            Return False
        End If


    End Function
    Private Function MDL_LGIS(ByVal H_Serial As Object) As String
        Dim xData As String
        xData = MdlsPoblic.E_Public.Mdl_EncryptStr(H_Serial, "<GIS_LOCK_KEY>")
        ' Stores the encrypted serial in UIS1, the column MDL_Lock_GIS reads; quotes are doubled
        ' for the SQL literal.
        MdlsPoblic.E_Data.ExecuteNonquery(My.Forms.MdiMainForm, "Update Setting Set UIS1 ='" & Replace(xData, "'", "''") & "' Where Code_Set = 1")
        Return xData
    End Function
End Module

' Provides shared helpers for the Amval module: calendar and scheduler dialogs, picture files
' keyed by record code, SQL text builders (ALTER VIEW and ALTER FUNCTION scripts, branch and unit
' WHERE fragments), report e-mailing, dashboard and FTP backup forms, and user logging. The filter
' helpers all read the same globals (Code_Shobe, IS_Shobe, E_User.z_User) and return fragments
' that callers append to an existing WHERE clause. The form helpers pass their windows to
' MDL_Form_Load, and two of them wrap it in Mdl_Wait and Mdl_Wait_Remove.
Imports ESH.VOIP
Imports ESH.SMS
Imports ESH.Public
Imports ESH.Error

Partial Module Mdls_Amval

    Public Function MDL_K_Taghvim(ByVal MeForm As Form, ByVal Date_V As String)
        ' K_Date_TG is cleared first, so a stale date from an earlier call is not returned; the
        ' result is read only after MDL_Form_Load returns and is whatever the calendar form stored
        ' in K_Date_TG.
        K_Date_TG = Nothing
        Call MDL_Form_Load(MeForm, New Frm_ST_G_Taghvim(0, Date_V), True, True)
        Return K_Date_TG
    End Function

    Public Function Mdl_P_Save_Pic(ByVal Code_V As Long, ByVal Pic As Image) As Boolean
        ' Pictures are stored one file per code, e.g. code 42 goes to P_Dir_Pics\42.JPG, and
        ' Mdl_P_Load_Pic builds the identical path.
        Dim xPath As String = P_Dir_Pics & "\" & Code_V & ".JPG"
        Pic.Save(xPath, System.Drawing.Imaging.ImageFormat.Jpeg)
        Return True
    End Function
    Public Function Mdl_P_Load_Pic(ByVal Code_V As Long) As Image
        Dim xPath As String = P_Dir_Pics & "\" & Code_V & ".JPG"
        Try
            Return Image.FromFile(xPath)
        Catch ex As System.IO.FileNotFoundException
            ' Only a missing file is turned into Nothing; any other load error still propagates to
            ' the caller.
            Return Nothing
        End Try
    End Function
    Public Function MDL_SMS_Find_Name(ByVal MeForm As Form, ByRef xOnvan As String, Optional ByRef Code_SMS As Long = Nothing, Optional ByVal Mobile As String = Nothing) As String
        Dim xName As String = ""
        ' Code_SMS defaults to Nothing, which is 0 for a Long, so the Nothing branch runs for a
        ' zero code and looks the record up by mobile number instead.
        Select Case Code_SMS
            Case Nothing
                ' The returned value becomes Code_SMS, and because the parameter is ByRef the
                ' caller gets the found code back; single quotes in Mobile are doubled so the
                ' literal stays closed.
                Code_SMS = E_Data.Find_Dual_Data(MeForm, "Select Code_CU,Onvan,Fame_CU + ' ' + Name_CU From T_Amval Where Mobile = '" & Replace(Mobile, "'", "''") & "'", xOnvan, xName)
            Case Else
                xOnvan = E_Data.Find_Dual_Data(MeForm, "Select Onvan,Fame_CU + ' ' + Name_CU From T_Amval Where Code_CU = " & Code_SMS, xName)
        End Select
        Return xName
    End Function
    Public Function Mdl_TMP_Name(ByVal Name_Form As String, Optional ByVal IsTable As Boolean = True) As String
        Dim I As Double

        Randomize()
        ' The system id and the first five characters of a random product are joined as text and
        ' then parsed. For example, ID_SYS_TMP 12 and random text "4531.7" give "124531." and thus
        ' 124531. A random value under 1000 yields text such as "12.34", making "1212.34", which
        ' rounds to 1212.
        I = CStr(ID_SYS_TMP) & Left(CStr(Rnd() * 13601 * Rnd() * 112), 5)
        ' With IsTable the leading "#" makes a SQL Server local temp table name, e.g.
        ' "#TMP_Frm_A_124531"; without it the name is a plain object name.
        Return IIf(IsTable, "#", "") & "TMP_" & Name_Form & "_" & Math.Round(I)
    End Function
    Public Function Custome_SMA(ByVal MainTableName) As String
        ' The table name is quote-escaped and used to fetch that table's SQL_Column setting as one
        ' string.
        Return E_Data.Find_Data(Frm_ST_Load, "Select SQL_Column From S_Costume_MSH Where Name_Table='" & Replace(CStr(MainTableName), "'", "''") & "'")
    End Function

    ''' <summary>
    ''' Each UNION ALL branch must keep the same column count and order, since the view's column
    ''' names come from the first branch; xNoe numbers the branches 0 to 4 next to the enum code in
    ''' Noe_CRM.
    ''' </summary>
    Public Function K_CRM_Tel() As String
        Dim MyReturn As String = " Alter View V_Tel as "
        MyReturn &= " Select " & Noe_Layer_CRM.Sandogh & " as Noe_CRM,0 as xNoe,Code_S as Code_CRM,Name_S + ' ' + Fame_S As Name_CRM,dbo.Get_Child(Code_SL_Onvan) as Onvan, Tel,'' as Tel2,'' as Fax,Mobile,'' as Date_Tavalod,'خیر گرامی' as [Noe_Onvan],''as Email,dbo.Get_ADD(ADD_Code,ADD_Desc,ADD_Pelak,ADD_Vahed) as ADD_CRM,BGN from K_Sandogh"
        MyReturn &= " union all "
        MyReturn &= " Select " & Noe_Layer_CRM.Khayer & " as Noe_CRM,1 as xNoe,Code_KH,Name_KH + ' ' + Fame_KH As Name_CRM,dbo.Get_Child(Code_SL_Onvan) as Onvan,Tel1,Tel2,Fax,Mobile,Date_Kh_Tavalod,'خیر گرامی' as [Noe_Onvan],Email_KH as Email,dbo.Get_ADD(ADD_Code,ADD_Desc,ADD_Pelak,ADD_Vahed) as ADD_CRM,BGN from K_Khayer "
        MyReturn &= " union all "
        MyReturn &= " Select " & Noe_Layer_CRM.Madadjou & " as Noe_CRM,2 as xNoe,M.Code_M,Name_M + ' ' + Fame_M as Name_CRM,case IS_Man When 1 then 'جناب آقای' when 0 then 'سرکار خانم' end as Onvan,Tel1_M,Tel2_M,Fax_M,Mobile_M,Date_T as Date_Tavalod,'مددجوی عزیز' as [Noe_Onvan],''as Email,dbo.Get_ADD(ADD_Code,ADD_Desc,ADD_Pelak,ADD_Vahed) as ADD_CRM,M.BGN from M_Madad M inner Join M_Afrad A On M.Code_M = A.Code_M "
        MyReturn &= " union all "
        MyReturn &= " Select " & Noe_Layer_CRM.Tahsildar & " as Noe_CRM,3 as xNoe,Code_KT,Name_KT + ' ' + Fame_KT as Name_CRM,'' as Onvan,'' as Tel1_M,'' as Tel2_M,'' as Fax_M,Mobile,Date_Tavalod,'همکار گرامی ' as [Noe_Onvan],''as Email,dbo.Get_ADD(ADD_Code,ADD_Desc,ADD_Pelak,ADD_Vahed) as ADD_CRM,BGN from S_Tahsildar "
        MyReturn &= " union all "
        MyReturn &= " Select " & Noe_Layer_CRM.Doctor & " as Noe_CRM,4 as xNoe,Code_Dr,Name_Dr as Name_CRM,'' as Onvan,Tel1 as Tel1_M,Tel2 as Tel2_M,'' as Fax_M,Mobile,'' AS Date_Tavalod,'همکار گرامی ' as [Noe_Onvan],''as Email,dbo.Get_ADD(ADD_Code,ADD_Desc,ADD_Pelak,ADD_Vahed) as ADD_CRM,BGN from M_Doctor "
        Return MyReturn
    End Function

    ''' <summary>
    ''' The CASE has no ELSE, so a code matching no WHEN makes Get_Noe_Komak return NULL; if two
    ''' enum values are equal, the earlier WHEN wins.
    ''' </summary>
    Public Function K_Noe_Komak() As String
        Dim MyVal As String = Nothing
        MyVal &= vbCrLf & " Alter FUNCTION [dbo].[Get_Noe_Komak] (@Noe_Komak smallint) " & _
           " RETURNS varchar(50)" & _
           " AS BEGIN " & _
           " Declare @Ret varchar(50)" & _
           " Select @Ret = case @Noe_Komak "

        MyVal &= vbCrLf & " when " & Noe_Layer_CRM.Khayer & " then  'ثبت خیرین' "
        MyVal &= vbCrLf & " when " & Noe_Layer_CRM.Sandogh & " then  'ثبت صندوق صدقات' "

        MyVal &= vbCrLf & " when " & Noe_Komak.Cash & " then  'کمک نقدی' "
        MyVal &= vbCrLf & " when " & Noe_Komak.Non_Cash & " then  'کمک غیر نقدی' "
        MyVal &= vbCrLf & " when " & Noe_Komak.Other & " then  'سایر کمکها' "

        MyVal &= vbCrLf & " when " & Noe_Komak.S_Sandogh & " then  'تخلیه صندوق' "
        MyVal &= vbCrLf & " when " & Noe_Komak.S_Gol & " then  'سفارش تاج گل' "
        MyVal &= vbCrLf & " when " & Noe_Komak.S_Khadamat & " then  'سفارش خدمات' "
        MyVal &= vbCrLf & " when " & Noe_Komak.Qorbani & " then  'ذبح قربانی' "

        MyVal &= vbCrLf & " when " & Noe_Komak.Tah & " then  'تعهدات' "
        MyVal &= vbCrLf & " when " & Noe_Komak.Tah_MS & " then  'تعهدات مستمر' "
        MyVal &= vbCrLf & " when " & Noe_Komak.Tah_Non_Cash & " then  'تعهدات غیر نقدی' "

        MyVal &= vbCrLf & " when " & Noe_Komak.Hamian_Eitam & " then  'حامیان ایتام' "

        MyVal &= vbCrLf & " when " & Noe_Komak.Qabz_M & " then  'قبوض مشارکت' "

        MyVal &= vbCrLf & " when " & Noe_Komak.MT_Cash & " then  'کمک نقدی' "
        MyVal &= vbCrLf & " when " & Noe_Komak.MT_Non & " then  'کمک غیر نقدی' "
        MyVal &= vbCrLf & " when " & Noe_Komak.MT_Other & " then  'سایر کمکها' "
        MyVal &= vbCrLf & " when " & Noe_Komak.MT_Darman & " then  'درمان' "

        MyVal &= vbCrLf & " end" & _
        " Return (@Ret)" & _
        " END"
        Return MyVal
    End Function

    Public Function K_MAP_Union() As String
        ' The correlated subquery works in every branch because each branch aliases its table as
        ' V, giving the distance from the row's location to its own branch's location, rounded to
        ' a whole number.
        Dim xDistance As String = ",(Select Round(S.Location.STDistance(V.Location),0) From S_Shobe S Where S.Code_Shobe = V.Code_Shobe ) as Distance"
        Dim MyString As String = Nothing
        MyString &= vbCrLf & " Select Code_KH as Code_Point    " & xDistance & ",Code_Shobe,Location," & Noe_Layer_CRM.Khayer & " as Noe_Layer ,'خیرین' as Name_Layer ,Name_KH + ' ' + Fame_KH as Name_Point ,ADD_Code,ADD_Desc ,ADD_Pelak ,ADD_Vahed from K_Khayer as V Where Location is Not Null "
        MyString &= vbCrLf & " Union ALL "
        MyString &= vbCrLf & " Select Code_S  as Code_Point    " & xDistance & ",Code_Shobe,Location," & Noe_Layer_CRM.Sandogh & "as Noe_Layer ,'صندوق صدقات' as Name_Layer ,Name_S + ' ' + Fame_S ,ADD_Code,ADD_Desc ,ADD_Pelak ,ADD_Vahed from K_Sandogh as V Where Location is Not Null "
        MyString &= vbCrLf & " Union ALL "
        MyString &= vbCrLf & " Select Code_M  as Code_Point    " & xDistance & ",Code_Shobe,Location," & Noe_Layer_CRM.Madadjou & "  as Noe_Layer ,'مددجویان' as Name_Layer ,dbo.Get_Name_M(Code_M) ,ADD_Code,ADD_Desc ,ADD_Pelak ,ADD_Vahed from M_Madad as V Where Location is Not Null "
        MyString &= vbCrLf & " Union ALL "
        MyString &= vbCrLf & " Select Code_K_Taj as Code_Point " & xDistance & ",Code_Shobe,Location," & Noe_Komak.S_Gol & "    as Noe_Layer ,'تاج گل' as Name_Layer ,dbo.Get_Name_KH(Code_KH) ,ADD_Code,ADD_Desc ,ADD_Pelak ,ADD_Vahed from K_Taj as V Where Location is Not Null "
        MyString &= vbCrLf & " Union ALL "
        MyString &= vbCrLf & " Select Code_Shobe as Code_Point " & xDistance & ",Code_Shobe,Location," & Noe_Gorouh_Data.Shobat & "  as Noe_Layer ,'شعبات' as Name_Layer ,'شعبه ' + Name_Shobe ,ADD_Code,ADD_Desc ,ADD_Pelak ,ADD_Vahed from S_Shobe as V Where Location is Not Null "
        ' The ALTER VIEW header is prepended only after all branches are joined, and every branch
        ' keeps only rows with a Location.
        MyString = "Alter View V_Map AS " & MyString
        Return MyString
    End Function

    Public Function Filter_Shobe(ByVal Name_Table As String) As String
        ' With branch filtering off the result is Nothing, which concatenates as an empty string;
        ' branch 100 also adds nothing, and otherwise, e.g. table "K" and branch 5, the fragment
        ' is " AND K.Code_Shobe =5".
        If IS_Shobe = False Then Return Nothing
        If Code_Shobe = 100 Then
            Return " "
        Else
            Return " AND " & Name_Table & ".Code_Shobe =" & Code_Shobe
        End If
    End Function

    Public Sub Shobe_Report_Load(ByRef CHB_Shobe As CheckBox, ByRef Z_Shobe As Z_SH)

        ' For any branch other than 100 the checkbox is forced on and both controls are locked, so
        ' the report stays limited to the user's own branch.
        Z_Shobe.ID = Code_Shobe
        If Code_Shobe <> 100 Then
            CHB_Shobe.Checked = True
            CHB_Shobe.Enabled = False
            Z_Shobe.Enabled = False
        End If


    End Sub
    Public Function Filter_User_Vahed(ByVal Name_Table As String) As String
        If Filter_User_Vahed_Check() = True Then Return " "
        ' Limits rows to users of the current unit or of any unit whose NG path (e.g. "0-3-7") holds the unit code.
        Dim MyRet As String = " AND " & Name_Table & ".Code_User in(Select Code_User From User_Setting Where Code_S_Vahed in (Select Code_S_Vahed From S_Vahed Where Code_S_Vahed = " & E_User.z_User.Vahed & " OR '-' + NG + '-' like '%-" & E_User.z_User.Vahed & "-%') )"
        Return MyRet
    End Function
    Public Function Filter_User_Vahed_Check() As Boolean
        ' No unit or the User_Rayane level means no unit restriction; the False case returns
        ' Nothing, which is False for a Boolean.
        If E_User.z_User.Vahed = Nothing Or E_User.z_User.Level_User = User.ZS_User_Levle.User_Rayane Then Return True
        Return Nothing
    End Function
    Public Function Filter_User_Vahed_Diff(ByVal Code_User_Data As Long) As Boolean
        If Filter_User_Vahed_Check() = True Then Return True
        ' Unlike Filter_User_Vahed, which matches the unit code anywhere inside the '-'-delimited
        ' NG path, this check treats NG as a prefix match on the unit code; a found Code_User
        ' above 0 means the record's user is within reach.
        If Val(E_Data.Find_Data(Nothing, String.Format("Select Code_User From User_Setting Where Code_S_Vahed in (Select Code_S_Vahed From S_Vahed Where Code_S_Vahed = {0} OR NG like ltrim({1})+'%') AND Code_User = {2}", E_User.z_User.Vahed, E_User.z_User.Vahed, Code_User_Data))) > 0 Then Return True
        Return Nothing
    End Function
    Public Sub Report_Email_Event(ByVal Export_File As System.IO.MemoryStream, ByVal Filename As String)

        Dim A_Path As String = My.Application.Info.DirectoryPath & "\" & Filename & ".PDF"

        ' Errors from deleting the old PDF are ignored, so a missing old PDF does not stop
        ' the export.
        On Error Resume Next
        ' Deleting first means the append-mode StreamWriter below starts on an empty file rather
        ' than adding to an old PDF.
        Kill(A_Path)
        On Error GoTo 0

        Dim Server As New IO.StreamWriter(A_Path, True)
        ' MemoryStream.WriteTo writes the whole buffer whatever its current position.
        Export_File.WriteTo(Server.BaseStream)
        ' Closing flushes the file before its length is read for the attachment.
        Server.Close()

        Dim Atach(0) As ESH.Tools.Z_Atach.File_Atach
        Atach(0).Load(Filename, A_Path, My.Computer.FileSystem.GetFileInfo(A_Path).Length, False)
        MdiMainForm.Z_Email1.Send_One(MdiMainForm, Report_Email_Add, Filename, "", Atach)

    End Sub

    Public Sub Load_Dashboard(ByVal Meform As Form, Optional ByVal myDataTable As DataSet = Nothing)
        E_Public.Mdl_Wait(Meform, "لطفا چند لحظه صبر كنيد...")
        ' A supplied DataSet is shown directly; otherwise the viewer gets the Dashboard folder and
        ' a connection built from the current E_Data credentials.
        If Not myDataTable Is Nothing Then
            Dim D_report As New ESH.Dashboard.frm_D_Viewer(myDataTable)
            D_report.Show(Meform)
            E_Public.Mdl_Wait_Remove(Meform)
        Else
            Dim SqlCon As New Poblic.SQL_Conn
            SqlCon.db_Server = E_Data.db_ServerName
            SqlCon.db_Database = E_Data.db_Name
            SqlCon.db_Username = E_Data.db_UserName
            SqlCon.db_Pass = E_Data.db_Password
            Dim D_report2 As New ESH.Dashboard.frm_D_Viewer(My.Application.Info.DirectoryPath & "\Dashboard\", SqlCon)
            D_report2.Show(Meform)
            E_Public.Mdl_Wait_Remove(Meform)
        End If
    End Sub
    Public Function Chech_Date_Riali(ByVal Meform As Form, ByVal IS_Edit As Long, ByVal Date_F As String) As Boolean
        ' IS_Date_Riali holds a day allowance; an empty or zero setting disables the check.
        Dim xMist_Day As Integer = E_Data.Find_Data(Meform, "Select IS_Date_Riali From Setting")
        If xMist_Day = Nothing Then Return True
        ' With an allowance of 10, a current date more than 10 days after Date_F is rejected with
        ' a message and False.
        If MeDate > E_Date.Mdl_Date_Add(Date_F, xMist_Day) Then
            E_Error.MDL_MsgBox("تاریخ انتخابی شما خارج از محدوده تعریفی در تنظیمات نرم افزار می باشد", ESH_Error.Noe_Msgbox.No, "", ESH_Error.Noe_Button.No)
            Return Nothing
        End If
        Return True
    End Function

    Public Sub Load_Scheduler_User(ByVal MeForm As Form)
        E_Public.Mdl_Wait(MeForm, "لطفا چند لحظه صبر كنيد...")
        ' Opens the same calendar form as MDL_K_Taghvim but with no starting date and with nothing
        ' read back.
        Call MDL_Form_Load(MeForm, New Frm_ST_G_Taghvim(0, Nothing), True, True)
        E_Public.Mdl_Wait_Remove(MeForm)
    End Sub

    Private WithEvents Frm_FTP_Back As ESH.Tools.frm_FTP_Back
    Public Sub Back_FTP_Load(ByVal Meform As Form, ByVal Prefix As String)
        Frm_FTP_Back = Nothing
        ' Each call builds a fresh form, shares the E_Back instance with it and wires its
        ' Panel_SMA event before it is shown.
        Frm_FTP_Back = New ESH.Tools.frm_FTP_Back(Prefix)
        Frm_FTP_Back.E_Back = E_Back
        AddHandler Frm_FTP_Back.Panel_SMA, AddressOf SMA_Panel
        Call MDL_Form_Load(Meform, Frm_FTP_Back, True, True)
    End Sub

    Private Sub SMA_Panel(ByVal Sender As Object, ByRef xCode As Long)
        ' The chosen FTP server code is written into the ByRef xCode so that the raising form
        ' receives it.
        xCode = MDL_Form_SMA(MdiMainForm, Z_SH.Noe_SMA.FTP_Server, True, True, Nothing, 0, 0)
    End Sub

    Public Sub User_Log_Save(ByVal cCode As Long, ByVal Description As String, ByVal Code_Edit As Long)
        If IS_Log_New = False Then Exit Sub
        ' A positive Code_Edit logs an edit; zero or a negative value logs a new save, and nothing
        ' is logged while IS_Log_New is off.
        If Code_Edit > 0 Then
            E_Public.User_Log(User.ZS_User_Log.Edit, cCode, Description)
        Else
            E_Public.User_Log(User.ZS_User_Log.Save, cCode, Description)
        End If
    End Sub
End Module

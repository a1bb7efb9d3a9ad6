''' <summary>
''' Holds the signed-in user's state and the checks built on it. Mdl_UserCheck finds the
''' User_Setting row that matches a user code and an encrypted password, decrypts its EN_* and PLW
''' columns into the shared E_User, and sets the module-level permission flags from Mdl_User_FormS
''' lookups. The other members read that shared state afterwards. Amval_User_Log and
''' Amval_User_Log_Group write rows to User_Opr for the current user code. The two Mdl_User_Level
''' overloads decide from a record's Level_U and owner whether it may be changed.
''' </summary>
Module MdlUser

    Public Class User
        Inherits ESH.Public.User

        ''' <summary>
        ''' Hold the decrypted, trimmed values of the User_Setting columns with the same names,
        ''' copied in by Mdl_UserCheck; EN_X stays empty when its column is empty.
        ''' </summary>
        Public EN_K As String
        Public EN_M As String
        Public EN_A As String
        Public EN_S As String
        Public EN_E As String
        Public PLW As String
        Public EN_X As String

        Public IS_Mobile_View_K As Boolean
    End Class

    ''' <summary>
    ''' Single shared instance for the session; each successful Mdl_UserCheck overwrites its fields
    ''' instead of creating a new object.
    ''' </summary>
    Public E_User As New User
    ''' <summary>
    ''' Set by Mdl_UserCheck from Mdl_User_FormS lookups; a failed check returns before touching
    ''' them, so they keep their previous values.
    ''' </summary>
    Public Visible_Email As Boolean
    Public Visible_Chat As Boolean
    Public Visible_SMS As Boolean
    Public Visible_Chart As Boolean
    Public Alert_Check As Boolean
    ''' <summary>
    ''' When set, Mdl_User_Level refuses edits (IS_Private_Edit) or deletes (IS_Private_Delete) of
    ''' records whose Code_User is another user's.
    ''' </summary>
    Public IS_Private_Edit As Boolean
    Public IS_Private_Delete As Boolean

    Public IS_Tavalod_Madad As Boolean
    Public IS_Tavalod_Khayer As Boolean
    Public IS_Tavalod_Other As Boolean
    ''' <summary>
    ''' Filled from the row's Code_Shobe column; a null there cannot convert to Long and throws.
    ''' </summary>
    Public Code_Shobe As Long
    ''' <summary>
    ''' Returns False without changing any shared state when no row matches; otherwise loads that
    ''' row into E_User and the module flags and returns True.
    ''' </summary>
    Public Function Mdl_UserCheck(ByVal MeForm As Form, ByVal zUser As Long, ByVal zPass As String, Optional ByVal Is_First As Boolean = True) As Boolean
        Dim Substr1 As String = Nothing
        Dim Substr2 As String = Nothing
        Dim Substr3 As String = Nothing
        Dim Substr4 As String = Nothing
        Dim Substr5 As String = Nothing
        Dim PLW_Str As String = Nothing
        Dim Substr6 As String = ""


        Dim Len_All As Integer


        Dim LSW_Level As String = Nothing
        Dim scUserS As String = zUser
        Dim Pass_Encrypt As String = Nothing
        Dim UserDt As New DataSet
        ' The key is Encript_Pass followed by the user code, e.g. Encript_Pass & "12" for user 12;
        ' the result is matched against ID_S in the query and is never decrypted.
        Pass_Encrypt = E_Public.Mdl_EncryptStr(zPass, Encript_Pass & scUserS)


        E_Data.Open_Data(MeForm, UserDt, "Select * From User_Setting Where Code_User =" & zUser & " And ID_S ='" & Pass_Encrypt & "'")

        ' A missing table or an empty result both mean the code and password pair did not match.
        If UserDt.Tables.Count = 0 Then Return False
        If UserDt.Tables(0).Rows.Count = 0 Then Return False
        With UserDt.Tables(0)
            E_User.z_User.Code_User = .Rows(0)("Code_User").ToString
            E_User.z_User.Pass_User = zPass
            E_User.z_User.Name_User = .Rows(0)("Name_User").ToString
            Code_Shobe = .Rows(0)("Code_Shobe")


            ' Each column is decrypted with Encript_Level plus the user code and then trimmed; the
            ' same key later decodes LVU.
            Substr1 = E_Public.Mdl_DecryptStr(.Rows(0)("EN_K").ToString, Encript_Level & scUserS).Trim
            Substr2 = E_Public.Mdl_DecryptStr(.Rows(0)("EN_M").ToString, Encript_Level & scUserS).Trim
            Substr3 = E_Public.Mdl_DecryptStr(.Rows(0)("EN_A").ToString, Encript_Level & scUserS).Trim
            Substr4 = E_Public.Mdl_DecryptStr(.Rows(0)("EN_S").ToString, Encript_Level & scUserS).Trim
            Substr5 = E_Public.Mdl_DecryptStr(.Rows(0)("EN_E").ToString, Encript_Level & scUserS).Trim
            ' EN_X is optional: when it is empty, Substr6 keeps its initial empty value and is not
            ' decrypted.
            If Not String.IsNullOrEmpty(.Rows(0)("EN_X").ToString) Then
                Substr6 = E_Public.Mdl_DecryptStr(.Rows(0)("EN_X").ToString, Encript_Level & scUserS).Trim
            End If

            PLW_Str = E_Public.Mdl_DecryptStr(.Rows(0)("PLW").ToString, Encript_Level & scUserS).Trim


            ' Val reads leading digits and gives 0 for empty or non-numeric text, e.g. "215x"
            ' gives 215.
            E_User.z_User.Extention = Val(.Rows(0)("Tel_User").ToString)
            E_User.z_User.Vahed = Val(.Rows(0)("Code_S_Vahed").ToString)
            ' LVU stays encrypted here and is decoded into Level_User only further down.
            LSW_Level = .Rows(0)("LVU").ToString

            IS_Private_Edit = .Rows(0)("IS_Private_Edit")
            IS_Private_Delete = .Rows(0)("IS_Private_Delete")

            E_User.IS_Mobile_View_K = .Rows(0)("IS_Mobile_View_K")


            E_User.EN_K = Substr1
            E_User.EN_M = Substr2
            E_User.EN_A = Substr3
            E_User.EN_S = Substr4
            E_User.EN_E = Substr5
            E_User.EN_X = Substr6
            E_User.PLW = PLW_Str
        End With


        ' A one-slot array is set first so SC_ZObU is not Nothing even when every decrypted string
        ' is empty.
        E_User.SC_ZObU = New String(0) {}
        Len_All = Substr1.Length + Substr2.Length + Substr3.Length + Substr4.Length + Substr5.Length + PLW_Str.Length + Substr6.Length
        If Len_All > 0 Then
            E_User.SC_ZObU = New String(Len_All) {}
            ' Split with no delimiter cuts on spaces, so all seven strings become one token list,
            ' and empty parts add empty tokens; e.g. "a b" followed by six empty parts gives "a",
            ' "b" and six empty strings.
            E_User.SC_ZObU = Split(Substr1 & " " & Substr2 & " " & Substr3 & " " & Substr4 & " " & Substr5 & " " & PLW_Str & " " & Substr6)
        End If


        'List
        E_User.z_User.User_Delete = E_User.Mdl_User_FormS("User_Delete", False)
        E_User.z_User.User_BGN = E_User.Mdl_User_FormS("User_BGN", False)
        E_User.z_User.User_Edit = E_User.Mdl_User_FormS("User_Edit", False)
        E_User.z_User.User_New = E_User.Mdl_User_FormS("User_New", False)

        E_User.z_User.User_Short = E_User.Mdl_User_FormS("User_Short", False)

        E_User.z_User.User_SMS = E_User.Mdl_User_FormS("User_SMS", False)
        E_User.z_User.User_SMS_Timer = E_User.Mdl_User_FormS("User_SMS_Timer", False)

        E_User.z_User.User_Report = E_User.Mdl_User_FormS("User_Report", False)
        E_User.z_User.User_Report_Edit = E_User.Mdl_User_FormS("User_Report_Edit", False)
        E_User.z_User.User_Report_Save = E_User.Mdl_User_FormS("User_Report_Save", False)

        ' Decoded with the same key as the EN_* columns; Mdl_User_Level compares this value with a
        ' record's Level_U.
        E_User.z_User.Level_User = E_Public.Mdl_DecryptStr(LSW_Level, Encript_Level & scUserS)
        E_User.z_User.MSH_Print = E_User.Mdl_User_FormS("MSH_Print", False)
        E_User.z_User.MSH_Export = E_User.Mdl_User_FormS("MSH_Export", False)


        Visible_Email = E_User.Mdl_User_FormS("Visible_Email", False)
        Visible_Chat = E_User.Mdl_User_FormS("Visible_Chat", False)
        Visible_SMS = E_User.Mdl_User_FormS("Visible_SMS", False)
        Alert_Check = E_User.Mdl_User_FormS("Alert_Check", False)
        Visible_Chart = E_User.Mdl_User_FormS("Visible_Chart", False)

        IS_Tavalod_Madad = E_User.Mdl_User_FormS("IS_Tavalod_Madad", False)
        IS_Tavalod_Khayer = E_User.Mdl_User_FormS("IS_Tavalod_Khayer", False)
        IS_Tavalod_Other = E_User.Mdl_User_FormS("IS_Tavalod_Other", False)

        ' User_Log and Set_New run only after every user field is filled, so Set_New gets the user
        ' name just loaded.
        E_Public.User_Log()


        E_Public.Set_New("Renbeno.Net", My.Application.Info.Version.ToString, ESH_Lock_GetSerial(), E_User.z_User.Name_User)

        Return True
    End Function

    ''' <summary>
    ''' The End statement stops the whole process at once, without the normal closing of forms.
    ''' </summary>
    Public Sub Mdl_TryUser()
        End
    End Sub


    ''' <summary>
    ''' Single quotes in cCode and Description are doubled so the text stays inside its SQL literal.
    ''' </summary>
    Public Sub Amval_User_Log(ByVal Noe As ESH.Public.User.ZS_User_Log, ByVal cCode As String, ByVal Description As String)
        Dim zUser As Long = E_User.z_User.Code_User
        Dim Sql As String = "INSERT INTO User_Opr (Code_User, DTF, Name_Com,Code_SU,Matn_SU ,Noe_SU) VALUES (" & zUser & ",'" & E_Date.Mdl_Date_Load(Now) & "','" & My.Computer.Name & "','" & Replace(cCode, "'", "''") & "','" & Replace(Description, "'", "''") & "'," & Noe & ")"
        ' The statement is built in any case, but it is executed only when Code_User is positive.
        If zUser > 0 Then
            E_Data.ExecuteNonquery(Nothing, Sql)


        End If
    End Sub

    ''' <summary>
    ''' Builds one multi-row INSERT with a row for each comma-separated code, all sharing Noe and
    ''' Description; e.g. "5,7" gives Code_SU '5' and '7'. Codes are not trimmed, so "5, 7" stores '
    ''' 7'.
    ''' </summary>
    Public Sub Amval_User_Log_Group(ByVal Noe As ESH.Public.User.ZS_User_Log, ByVal cCode As String, ByVal Description As String)
        Dim zUser As Long = E_User.z_User.Code_User
        Dim cCodes() As String = Split(cCode, ",")

        If cCodes.Length = 0 Then Exit Sub

        Dim Sql As String = "INSERT INTO User_Opr (Code_User, DTF, Name_Com,Code_SU,Matn_SU ,Noe_SU) VALUES  "
        Sql += " (" & zUser & ",'" & E_Date.Mdl_Date_Load(Now) & "','" & My.Computer.Name & "','" & Replace(cCodes(0), "'", "''") & "','" & Replace(Description, "'", "''") & "'," & Noe & ")"

        ' Every row after the first is prefixed with a comma, so the VALUES list stays valid.
        For i As Integer = 1 To cCodes.Length - 1

            Sql += ", (" & zUser & ",'" & E_Date.Mdl_Date_Load(Now) & "','" & My.Computer.Name & "','" & Replace(cCodes(i), "'", "''") & "','" & Replace(Description, "'", "''") & "'," & Noe & ")"

        Next

        If zUser > 0 Then
            E_Data.ExecuteNonquery(Nothing, Sql)


        End If
    End Sub

    ''' <summary>
    ''' When the table has a Level_U column, reads the level and owner of the record where Name_Code
    ''' equals Code_Data, then applies the delete rules through the other overload.
    ''' </summary>
    Public Function Mdl_User_Level(ByVal Meform As Form, ByVal Name_Table As String, ByVal Name_Code As String, ByRef Code_Data As Long) As Boolean

        ' Uses SQL Server's catalog views. LIKE with % on both sides matches part of a name, so
        ' Name_Table "Doc" also matches "Doc_Line". When nothing is found, access is allowed.
        If E_Data.Find_Data(Meform, "Select column_id from  sys.tables st inner join sys.columns sc on st.object_id = sc.object_id Where sc.name like '%Level_U%' AND st.name like '%" & Name_Table & "%'") = Nothing Then Return True
        Dim Level_Join As ESH.Public.User.ZS_User_Levle = E_Data.Find_Data(Meform, "Select Level_U From " & Name_Table & " Where " & Name_Code & " =" & Code_Data)
        Dim Code_Join As Long = E_Data.Find_Data(Meform, "Select Code_User From " & Name_Table & " Where " & Name_Code & " =" & Code_Data)

        ' Always passes IS_Delete as True, so IS_Private_Delete applies here rather than
        ' IS_Private_Edit.
        Return Mdl_User_Level(Level_Join, Code_Join, True)

    End Function
    ''' <summary>
    ''' Denies access when the user's level is greater than the record's: Level_User 3 against cNoe
    ''' 2 fails, while 2 against 3 and equal levels pass. Every denial shows a message box before
    ''' returning False.
    ''' </summary>
    Public Function Mdl_User_Level(ByVal cNoe As ESH.Public.User.ZS_User_Levle, ByVal Code_User As Long, Optional ByVal IS_Delete As Boolean = False) As Boolean

        If E_User.z_User.Level_User > cNoe Then
            E_Error.MDL_MsgBox("اين اطلاعات طبقه بندي شده است و توسط شما قابل تغيير نمي باشد", 2, "طبقه بندی اطلاعات", 0)
            Return False
        End If

        ' Ownership is checked only after the level test passes. A record owned by the current
        ' user always passes; another user's record is refused only when the matching private flag
        ' is set.
        Select Case IS_Delete
            Case False
                If Code_User <> E_User.z_User.Code_User And IS_Private_Edit Then
                    E_Error.MDL_MsgBox("اين اطلاعات توسط کاربر دیگری ثبت شده و توسط شما قابل حذف نمي باشد", 2, "طبقه بندی اطلاعات", 0)
                    Return False
                End If
            Case True
                If Code_User <> E_User.z_User.Code_User And IS_Private_Delete Then
                    E_Error.MDL_MsgBox("اين اطلاعات توسط کاربر دیگری ثبت شده و توسط شما قابل تغيير نمي باشد", 2, "طبقه بندی اطلاعات", 0)
                    Return False
                End If
        End Select

        Return True
    End Function
End Module

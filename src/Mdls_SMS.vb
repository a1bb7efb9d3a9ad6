Imports ESH.Public

''' <summary>
''' The program's SMS through the main window's Z_SMS1: the magic fields of each kind's messages, the
''' message of a record (by hand from a list, or the kind's text of SMS_Setting_Send after a save), the
''' birthday greetings, the invitations of a meeting, and the handlers of Z_SMS1's requests.
''' Every message goes through frm_SMS_All with a view of its recipients: Code_SMS (the person), Onvan,
''' Name_SMS, Mobile, Code_SMS2 (the record) and Noe_Form (the kind, a Z_SH.Noe_SMA).
''' </summary>
Public Module Mdls_SMS

    ''' <summary>The magic field of the mobile number, for a single message written by hand.</summary>
    Public _SMS_Tel As New Magic_SMS("شماره همراه", "Mobile")

    ''' <summary>The texts of the automatic messages, one for each kind that Frm_S_SMS_Setting offers.</summary>
    Private ReadOnly SMS_Kinds() As Z_SH.Noe_SMA = {Z_SH.Noe_SMA.K_Khayer, Z_SH.Noe_SMA.K_Sandogh, Z_SH.Noe_SMA.K_Naghd, Z_SH.Noe_SMA.K_Takhlie, Z_SH.Noe_SMA.K_Tahod,
                                                    Z_SH.Noe_SMA.K_Tahod_M, Z_SH.Noe_SMA.K_Tahod_H, Z_SH.Noe_SMA.K_Havale, Z_SH.Noe_SMA.K_Ghabz}
    Private ReadOnly SMS_Kind_Names() As String = {"ثبت خیرین", "ثبت صندوق صدقات", "دریافت نقدی خیرین", "تخلیه صندوقها", "تعهدات خیرین",
                                                   "تعهدات مستمر خیرین", "تعهدات غیر نقدی خیرین", "کمکهای غیر نقدی خیرین", "وصول قبوض مشارکت"}

    ''' <summary>The magic fields of a kind's messages: the columns of the recipients' view; a record's kind adds its number.</summary>
    Public Function MDL_SMS_Set_List(ByVal Noe_Form As Z_SH.Noe_SMA) As Magic_SMS()
        Dim L As New List(Of Magic_SMS)
        L.Add(New Magic_SMS("عنوان", "Onvan"))
        L.Add(New Magic_SMS("نام", "Name_SMS"))
        L.Add(_SMS_Tel)
        L.Add(New Magic_SMS("کد", "Code_SMS"))
        If Person_Cols(Noe_Form) Is Nothing Then L.Add(New Magic_SMS("شماره", "Code_SMS2"))
        Return L.ToArray
    End Function

    ''' <summary>Code, title, name, mobile and table (as P) of a kind whose records are people; Nothing for the other kinds.</summary>
    Private Function Person_Cols(ByVal Noe As Z_SH.Noe_SMA) As String()
        Select Case Noe
            Case Z_SH.Noe_SMA.K_Khayer, Z_SH.Noe_SMA.K_Khayer_KM, Z_SH.Noe_SMA.K_Khayer_A, Z_SH.Noe_SMA.K_Kol
                Return New String() {"P.Code_KH", "dbo.Get_Child(P.Code_SL_Onvan)", "P.Name_KH + ' ' + P.Fame_KH", "P.Mobile", "K_Khayer P"}
            Case Z_SH.Noe_SMA.K_Sandogh
                Return New String() {"P.Code_S", "dbo.Get_Child(P.Code_SL_Onvan)", "P.Name_S + ' ' + P.Fame_S", "P.Mobile", "K_Sandogh P"}
            Case Z_SH.Noe_SMA.S_Tahsildar
                Return New String() {"P.Code_KT", "''", "P.Name_KT + ' ' + P.Fame_KT", "P.Mobile", "S_Tahsildar P"}
            Case Z_SH.Noe_SMA.User_Setting, Z_SH.Noe_SMA.User_List
                Return New String() {"P.Code_User", "''", "P.Name_User", "P.Mobile_User", "User_Setting P"}
            Case Z_SH.Noe_SMA.M_Madad
                Return New String() {"P.Code_M", "''", "dbo.Get_Name_M(P.Code_M)", "P.Mobile_M", "M_Madad P"}
            Case Z_SH.Noe_SMA.M_Afrad
                Return New String() {"P.Code_MA", "''", "P.Name_M + ' ' + P.Fame_M", "P.Mobile_MA", "M_Afrad P"}
            Case Z_SH.Noe_SMA.AN_Contact, Z_SH.Noe_SMA.AN_Send, Z_SH.Noe_SMA.AN_Recive
                Return New String() {"P.Code_TC", "''", "P.Name_TC", "P.Mobile", "T_Contact P"}
        End Select
        Return Nothing
    End Function

    ''' <summary>
    ''' The recipient of a record's message as a select of the SMS view's columns: the person itself for
    ''' the people's kinds (and the letters' contact), the donor of a donor's record, the member of a
    ''' needy's record; S_Tel is a bare number. A Mobile given replaces the one stored.
    ''' </summary>
    Private Function SMS_Select(ByVal Noe As Z_SH.Noe_SMA, ByVal Code As Long, ByVal Mobile As String) As String
        Dim Tel As String = If(String.IsNullOrEmpty(Mobile), Nothing, "'" & Mobile.Replace("'", "''") & "'")
        Dim Kind As String = CInt(Noe).ToString
        If Noe = Z_SH.Noe_SMA.S_Tel Then
            If Tel Is Nothing Then Return Nothing
            Return "SELECT " & Code & " AS Code_SMS, '' AS Onvan, ISNULL(dbo.Get_Name_SMS(" & Tel & "), '') AS Name_SMS, " & Tel & " AS Mobile, " & Code & " AS Code_SMS2, " & Kind & " AS Noe_Form"
        End If
        Dim Cols() As String = Person_Cols(Noe)
        Dim From As String
        If Cols IsNot Nothing Then
            From = Cols(4) & " WHERE " & Cols(0) & " = " & Code
        Else
            ' A record of another kind: its table and code column are those of its look-up box.
            Dim XSH As New Z_SH
            XSH.Noe_Form = Noe
            Dim Table As String = XSH.Name_Table, Code_Col As String = XSH.Name_Code
            XSH.Dispose()
            If String.IsNullOrEmpty(Table) Then Return Nothing
            If Noe = Z_SH.Noe_SMA.K_Takhlie Then
                Cols = Person_Cols(Z_SH.Noe_SMA.K_Khayer)
                From = Table & " R INNER JOIN K_Sandogh S ON R.Code_S = S.Code_S INNER JOIN K_Khayer P ON S.Code_KH = P.Code_KH"
            ElseIf Table.StartsWith("K_") OrElse Table = "S_Khadamat" Then
                Cols = Person_Cols(Z_SH.Noe_SMA.K_Khayer)
                From = Table & " R INNER JOIN K_Khayer P ON R.Code_KH = P.Code_KH"
            ElseIf Table.StartsWith("M_") Then
                Cols = Person_Cols(Z_SH.Noe_SMA.M_Afrad)
                From = Table & " R INNER JOIN M_Afrad P ON R.Code_MA = P.Code_MA"
            Else
                Return Nothing
            End If
            From &= " WHERE R." & Code_Col & " = " & Code
            Return "SELECT " & Cols(0) & " AS Code_SMS, " & Cols(1) & " AS Onvan, " & Cols(2) & " AS Name_SMS, " & If(Tel, Cols(3)) & " AS Mobile, R." & Code_Col & " AS Code_SMS2, " & Kind & " AS Noe_Form FROM " & From
        End If
        Return "SELECT " & Cols(0) & " AS Code_SMS, " & Cols(1) & " AS Onvan, " & Cols(2) & " AS Name_SMS, " & If(Tel, Cols(3)) & " AS Mobile, " & Cols(0) & " AS Code_SMS2, " & Kind & " AS Noe_Form FROM " & From
    End Function

    ''' <summary>Sends the list of a view through frm_SMS_All with the kind's magic fields (and a text to start from), then drops the view.</summary>
    Private Sub SMS_View_Send(ByVal Meform As Form, ByVal Select_SQL As String, ByVal Noe As Z_SH.Noe_SMA, ByVal Caption As String, ByVal Matn As String)
        Dim View As String = E_Public.Get_TMP_Name("C_SMS_", False)
        If Not E_Data.ExecuteNonquery(Meform, " Create View " & View & " AS " & Select_SQL) Then Exit Sub
        MDL_Form_Load(Meform, New ESH.SMS.frm_SMS_All(View, MdiMainForm.Z_SMS1, MDL_SMS_Set_List(Noe), Caption, Matn), True, True)
        E_Data.ExecuteNonquery(Meform, " Del_Filde " & View)
    End Sub

    ''' <summary>
    ''' The message of a record (Code of kind Noe_Form, or a person's own code with Mobile). With IS_Auto
    ''' it follows a save: the kind's active text of SMS_Setting_Send is sent for a new record only
    ''' (TableCode 0); else (IS_List, from a list) the user writes the text.
    ''' </summary>
    Public Sub MDL_SMS_Send_Save(ByVal Meform As Form, ByVal TableCode As Long, ByVal Noe_Form As Z_SH.Noe_SMA, ByVal Code As Long, ByVal Mobile As Object, ByVal IS_Auto As Boolean, ByVal IS_List As Boolean)
        Dim Matn As String = Nothing
        If IS_Auto AndAlso Not IS_List Then
            If TableCode > 0 Then Exit Sub
            Dim DT As New DataTable
            Dim P As New ESH.Data.Databank.ESH_ParametrCollection
            P.Add("@Noe_Form", SqlDbType.Int, CInt(Noe_Form))
            If Not E_Data.Open_Data(Meform, DT, "SELECT Matn_SMS FROM SMS_Setting_Send WHERE IS_SMS = 1 AND BGN = 1 AND Noe_Form = @Noe_Form", P.Params, False) OrElse DT.Rows.Count = 0 Then Exit Sub
            Matn = Convert.ToString(E_Public.Null_Load(DT.Rows(0)(0)))
            If Matn.Trim = "" Then Exit Sub
        End If
        Dim Sql As String = SMS_Select(Noe_Form, Code, Convert.ToString(E_Public.Null_Load(Mobile)))
        If Sql Is Nothing Then Exit Sub
        SMS_View_Send(Meform, Sql, Noe_Form, Meform.Text, Matn)
    End Sub

    ''' <summary>Invitations of a meeting: a message to each donor, member and contact invited to it (H_Hamayesh_DTL).</summary>
    Public Sub SMS_Hamayesh(ByVal Meform As Form, ByVal Code_H_Hamayesh As Long)
        ' A view takes no parameter; the meeting's code is a number.
        Dim Where As String = " WHERE D.Code_H_Hamayesh = " & Code_H_Hamayesh
        Dim Kind As String = CInt(Z_SH.Noe_SMA.H_Hamayesh).ToString
        Dim Sql As String = ""
        For Each Person As Z_SH.Noe_SMA In New Z_SH.Noe_SMA() {Z_SH.Noe_SMA.K_Khayer, Z_SH.Noe_SMA.M_Afrad, Z_SH.Noe_SMA.AN_Contact}
            Dim Cols() As String = Person_Cols(Person)
            If Sql <> "" Then Sql &= " UNION ALL "
            Sql &= "SELECT " & Cols(0) & " AS Code_SMS, " & Cols(1) & " AS Onvan, " & Cols(2) & " AS Name_SMS, " & Cols(3) & " AS Mobile, D.Code_H_Hamayesh AS Code_SMS2, " & Kind & " AS Noe_Form FROM H_Hamayesh_DTL D INNER JOIN " &
                   Cols(4) & " ON D." & Mid(Cols(0), 3) & " = " & Cols(0) & Where
        Next
        SMS_View_Send(Meform, Sql, Z_SH.Noe_SMA.H_Hamayesh, "دعوت همایش " & Code_H_Hamayesh, Nothing)
    End Sub

    ''' <summary>
    ''' The people of V_Tel whose birthday (month and day) is Today: the donors, the needy, or (any other
    ''' kind) the others.
    ''' </summary>
    Private Function SMS_Date_Where(ByVal Noe As Z_SH.Noe_SMA, ByVal Today As String) As String
        Dim Where As String = " WHERE BGN = 1 AND LEN(Date_Tavalod) = 10 AND RIGHT(Date_Tavalod, 5) = " & Today & " AND Noe_CRM "
        Select Case Noe
            Case Z_SH.Noe_SMA.K_Khayer : Return Where & "= " & CInt(Noe_Layer_CRM.Khayer)
            Case Z_SH.Noe_SMA.M_Madad : Return Where & "= " & CInt(Noe_Layer_CRM.Madadjou)
        End Select
        Return Where & "NOT IN (" & CInt(Noe_Layer_CRM.Khayer) & ", " & CInt(Noe_Layer_CRM.Madadjou) & ")"
    End Function

    Private Function Today_MD() As String
        Return Right(If(String.IsNullOrEmpty(MeDate), E_Date.Mdl_Date_Load(Now), MeDate), 5)
    End Function

    ''' <summary>How many people of the kind have their birthday today.</summary>
    Public Function MDL_SMS_Date_Count(ByVal Meform As Form, ByVal Noe As Z_SH.Noe_SMA) As Long
        Dim DT As New DataTable
        Dim P As New ESH.Data.Databank.ESH_ParametrCollection
        P.Add("@Today", SqlDbType.VarChar, Today_MD())
        If Not E_Data.Open_Data(Meform, DT, "SELECT COUNT(*) FROM V_Tel" & SMS_Date_Where(Noe, "@Today"), P.Params, False) OrElse DT.Rows.Count = 0 Then Return 0
        Return CLng(Val(Convert.ToString(DT.Rows(0)(0))))
    End Function

    ''' <summary>Birthday greetings to the people of the kind whose birthday is today.</summary>
    Public Sub Mdl_SMS_Date_Send(ByVal Meform As Form, ByVal Noe As Z_SH.Noe_SMA)
        ' A view takes no parameter; the day is the program's own date text.
        SMS_View_Send(Meform, "SELECT Code_CRM AS Code_SMS, Onvan, Name_CRM AS Name_SMS, Mobile, Code_CRM AS Code_SMS2, " & CInt(Noe) & " AS Noe_Form FROM V_Tel" &
                      SMS_Date_Where(Noe, "'" & Today_MD().Replace("'", "''") & "'") & " AND LEN(Mobile) > 3", Noe, "تبریک سالروز تولد", Nothing)
    End Sub

    ''' <summary>
    ''' Run at the start: gives each kind of automatic message its row in SMS_Setting_Send (off, with no
    ''' text), so that the settings list offers every kind to be written and switched on.
    ''' </summary>
    Public Sub MDL_SMS_Replace()
        For i As Integer = 0 To SMS_Kinds.Length - 1
            Dim P As New ESH.Data.Databank.ESH_ParametrCollection
            P.Add("@ID_SSS", SqlDbType.Int, E_Data.Max_Data(Nothing, "SMS_Setting_Send", "ID_SSS", 1))
            P.Add("@Name_SS", SqlDbType.NVarChar, SMS_Kind_Names(i))
            P.Add("@Noe_Form", SqlDbType.Int, CInt(SMS_Kinds(i)))
            E_Data.ExecuteNonquery(Nothing, "INSERT INTO SMS_Setting_Send (ID_SSS, Name_SS, Noe_Form, Noe_Send, IS_SMS, Matn_SMS, BGN) SELECT @ID_SSS, @Name_SS, @Noe_Form, 0, 0, '', 1 " &
                                   "WHERE NOT EXISTS (SELECT ID_SSS FROM SMS_Setting_Send WHERE Noe_Form = @Noe_Form)", CommandType.Text, P.Params, False, 0)
        Next
    End Sub

#Region "Z_SMS1"
    ''' <summary>The person of a mobile number in V_Tel (the first kind when several); Nothing when none.</summary>
    Private Function Tel_Row(ByVal Meform As Form, ByVal Mobile As String) As DataRow
        Dim DT As New DataTable
        Dim P As New ESH.Data.Databank.ESH_ParametrCollection
        P.Add("@Mobile", SqlDbType.VarChar, Mobile)
        If Not E_Data.Open_Data(Meform, DT, "SELECT TOP 1 Name_CRM, Onvan, Code_CRM, Noe_CRM FROM V_Tel WHERE Mobile = @Mobile ORDER BY Noe_CRM", P.Params, False) OrElse DT.Rows.Count = 0 Then Return Nothing
        Return DT.Rows(0)
    End Function

    ''' <summary>Z_SMS1 asks the name (and title and code) of a mobile number.</summary>
    Public Sub SMS_Name(ByVal Meform As Form, ByVal Mobile As String, ByRef Name_SMS As String, ByRef Onvan As String, ByRef Code_SMS As Long)
        Dim Row As DataRow = Tel_Row(Meform, Mobile)
        If Row Is Nothing Then Exit Sub
        Name_SMS = Convert.ToString(E_Public.Null_Load(Row(0)))
        Onvan = Convert.ToString(E_Public.Null_Load(Row(1)))
        Code_SMS = CLng(Val(Convert.ToString(Row(2))))
    End Sub

    ''' <summary>Z_SMS1 opens the person of a mobile number: the list of his kind, on him.</summary>
    Public Sub SMS_Contact(ByVal Meform As Form, ByVal Mobile As String)
        Dim Row As DataRow = Tel_Row(Meform, Mobile)
        If Row Is Nothing Then Exit Sub
        MDL_Form_SMA(Meform, CType(CInt(Row(3)), Z_SH.Noe_SMA), False, True, Nothing, 0, CLng(Val(Convert.ToString(Row(2)))))
    End Sub

    ''' <summary>Z_SMS1 records a contact with a mobile number.</summary>
    Public Sub SMS_Tamas(ByVal Meform As Form, ByVal Mobile As String)
        MDL_Form_Load(Meform, New Frm_R_Tamas(Mobile, "", "", True), True, True)
    End Sub

    ''' <summary>frm_SMS_G_Send reports the messages it sent (the table or view Name_Table of SMS_Send rows).</summary>
    Public Sub SMS_Send_Report(ByVal Meform As Form, ByVal Name_Table As String)
        MDL_Form_Load(Meform, New Frm_Prv(Name_Table, Frm_Prv.Enum_Noe_Prv.S_SMS, "پیامکهای ارسالی", Nothing, Nothing), False, True)
    End Sub
#End Region

End Module

''' <summary>
''' Places phone calls and identifies callers for the VOIP line. Voip_Call picks a per-table query
''' that aliases every record type to the same five columns (name, Tel1, Tel2, Fax, Mobile), reads
''' the row and dials through the main form's call line. Find_Voip_Name goes the other way: it
''' matches an incoming number against V_Tel, then fills the contact with a label, a color and, for
''' some record types, details from that record. Voip_Connect reads the SIP settings row and opens
''' the line with the current user's extension.
''' </summary>
Module Mdls_Voip
    Function Voip_Call(ByVal Noe_Form As Z_SH.Noe_SMA, ByVal ID_Data As Long) As Boolean
        Dim Name_CRM As String = Nothing
        Dim Tel1 As String = Nothing
        Dim Tel2 As String = Nothing
        Dim Fax As String = Nothing
        Dim Mobile As String = Nothing
        Dim Sql As String = ""
        ' Each query returns five columns in the same order, with '' filling numbers a table
        ' lacks, so the single Find_Dual_Data call below can read any record type.
        Select Case Noe_Form
            Case Z_SH.Noe_SMA.User_Setting
                Sql = "SELECT Name_User,Tel_User,'' as Tel2,'' as Fax,Mobile_User as Mobile FROM User_Setting  Where Code_User = " & ID_Data
            Case Z_SH.Noe_SMA.K_Khayer
                Sql = "Select dbo.Get_Child(Code_SL_Onvan) +' '+ Name_KH +' '+ Fame_KH ,Tel1,Tel2,Fax,Mobile From K_Khayer  Where Code_KH = " & ID_Data
            Case Z_SH.Noe_SMA.K_Sandogh
                Sql = "Select dbo.Get_Child(Code_SL_Onvan) +' '+ Name_S +' '+ Fame_S ,Tel as Tel1,'' as Tel2,'' as Fax,Mobile From K_Sandogh  Where Code_S = " & ID_Data
            Case Z_SH.Noe_SMA.M_Madad
                Sql = "Select dbo.Get_Name_M(Code_M),Tel1_M ,Tel2_M ,Fax_M ,Mobile_M  From M_Madad  Where Code_M = " & ID_Data
            Case Z_SH.Noe_SMA.AN_Contact
                Sql = "SELECT Name_TC,Tel_TC,Tel_TC2,Fax_TC,'' as Mobile FROM T_Contact Where Code_TC = " & ID_Data
            Case Z_SH.Noe_SMA.S_Tamas
                Sql = "SELECT Name_R_Tamas,Tel_R_Tamas,'' as Tel2,'' as Fax,'' as Mobile FROM R_Tamas Where Code_R_Tamas = " & ID_Data
            Case Z_SH.Noe_SMA.S_Tahsildar
                Sql = "Select  Name_KT + ' ' + Fame_KT,'' as Tel,'' as Tel2,'' as Fax,Mobile from S_Tahsildar Where Code_KT =  " & ID_Data
            Case Z_SH.Noe_SMA.M_Doctor
                Sql = "Select  Name_Dr,Tel1,Tel2,'' as Fax,Mobile from M_Doctor Where Code_Dr = " & ID_Data
        End Select
        ' The name comes back as the return value, and the other four columns fill Tel1, Tel2, Fax
        ' and Mobile in order.
        Name_CRM = E_Data.Find_Dual_Data(MdiMainForm, Sql, Tel1, Tel2, Fax, Mobile, Nothing, Nothing)
        Return MdiMainForm.CallLine1.Z_Call(Name_CRM, Tel1, Tel2, Fax, Mobile)
    End Function

    Sub Find_Voip_Name(ByVal MeForm As Form, ByVal MyContact As ESH.VOIP.Z_Contact)
        ' Apostrophes in the number are doubled so it stays a valid SQL literal. If the number
        ' appears under several record types, Order By Noe_CRM with Top 1 keeps the lowest type.
        ' That type is written into MyContact.Noe_CRM and selects the branch below.
        Dim ID_CRM As Long = Val(E_Data.Find_Dual_Data(MeForm, "Select Top 1 Code_CRM,Noe_CRM From V_Tel Where '" & Replace(MyContact.TelNumber, "'", "''") & "' in(Tel,Tel2,Fax,Mobile) Order By Noe_CRM", MyContact.Noe_CRM, Nothing, Nothing, Nothing, Nothing, Nothing))
        Select Case CType(MyContact.Noe_CRM, Z_SH.Noe_SMA)

            Case Z_SH.Noe_SMA.K_Khayer
                MyContact.Stars = 3
                MyContact.Name_Soft = "خیرین"
                MyContact.Color_Soft = Color.Violet
                Dim K_Data As New DataTable
                ' If the query fails, the sub exits after the label and color are set, leaving the
                ' record fields unset.
                If Not E_Data.Open_Data(MeForm, K_Data, "Select Date_Kh_Tavalod,dbo.Get_Child(Code_SL_Onvan) as Onvan,Name_KH + ' ' + Fame_KH As Name_CRM,dbo.Get_Stars(Code_KH) as Stars," &
                                    "(Select isnull(Sum(Price),0) From V_K_Bedehi Where V_K_Bedehi.Code_KH =K_Khayer.Code_KH ) as Bedehi," &
                                    "(Select isnull(Sum(Price),0) From V_K_Komak Where V_K_Komak.Code_KH =K_Khayer.Code_KH ) as JameKomak " &
                                    "From K_Khayer Where Code_KH = " & ID_CRM, True) Then Exit Sub
                MyContact.Code_CRM = ID_CRM
                ' Overwrites the default of 3 set above with the value computed from the record.
                MyContact.Stars = K_Data.Rows(0).Item("Stars")
                MyContact.Date_Tavalod = K_Data.Rows(0).Item("Date_Kh_Tavalod")
                MyContact.Onvan = K_Data.Rows(0).Item("Onvan")
                MyContact.Name_Contact = K_Data.Rows(0).Item("Name_CRM")
                MyContact.Desc = "جمع کمکها: " & E_Public.Mdl_Price_Format(K_Data.Rows(0).Item("JameKomak")) & " ریال"
                MyContact.Price_Mande = K_Data.Rows(0).Item("Bedehi")
                MyContact.Pic_My = Mdl_Pic_Load(MeForm, "K_Khayer", ID_CRM)
            Case Z_SH.Noe_SMA.K_Sandogh
                MyContact.Stars = 4
                MyContact.Name_Soft = "صندوق صدقات"
                MyContact.Color_Soft = Color.SteelBlue
                Dim K_Data As New DataTable
                ' This table has no birth date, so an empty Date_Kh_Tavalod column keeps the row
                ' shape used by the branch above. Last_Date skips empty dates, and the cast to
                ' bigint lets large totals sum without int overflow.
                If Not E_Data.Open_Data(MeForm, K_Data, "Select '' as Date_Kh_Tavalod,dbo.Get_Child(Code_SL_Onvan) as Onvan,Name_S + ' ' + Fame_S As Name_CRM,dbo.Get_Stars_S(Code_S) as Stars," &
                                    "(Select isnull(MAX(Date_Takhlie),'') From K_Takhlie Where K_Takhlie.Code_S = K_Sandogh.Code_S AND K_Takhlie.Date_Takhlie <> '') as Last_Date," &
                                    "(Select isnull(SUM(cast(Price_Takhlie as bigint)),0) From K_Takhlie Where K_Takhlie.Code_S =K_Sandogh.Code_S ) as JameKomak " &
                                    "From K_Sandogh Where Code_S = " & ID_CRM, True) Then Exit Sub
                MyContact.Code_CRM = ID_CRM
                MyContact.Stars = K_Data.Rows(0).Item("Stars")
                MyContact.Date_Tavalod = K_Data.Rows(0).Item("Date_Kh_Tavalod")
                MyContact.Onvan = K_Data.Rows(0).Item("Onvan")
                MyContact.Name_Contact = K_Data.Rows(0).Item("Name_CRM")
                MyContact.Desc = "آخرین تخلیه: " & K_Data.Rows(0).Item("Last_Date")
                ' Here Price_Mande holds the total emptied amount rather than a debt.
                MyContact.Price_Mande = K_Data.Rows(0).Item("JameKomak")
            ' This branch and the next only label the contact and load no record data.
            ' User_Setting leaves Stars unchanged.
            Case Z_SH.Noe_SMA.M_Madad
                MyContact.Stars = 0
                MyContact.Name_Soft = "مددجویان"
                MyContact.Color_Soft = Color.Red
            Case Z_SH.Noe_SMA.User_Setting
                MyContact.Name_Soft = "کاربران"
                MyContact.Color_Soft = Color.Yellow
        End Select
    End Sub

    Function Voip_Connect(ByVal MeForm As Form, ByVal Call_L As ESH.VOIP.CallLine) As Boolean
        Dim TelNumber As String = Nothing
        Dim Port As Integer = 0
        Dim UserName As String = Nothing
        Dim Password As String = Nothing
        Dim Host As String = Nothing
        Dim City As String = "051"
        Dim Pre As String = ""
        ' The hostname comes back as the return value, and the remaining setting columns fill
        ' Port, UserName, Password, City, Pre and Host in that order.
        TelNumber = E_Data.Find_Dual_Data(MeForm, "Select Voip_hostname, Voip_port, Voip_username, Voip_password,Voip_City,Voip_Code,Voip_SIPType From Setting Where Code_Set = 1", Port, UserName, Password, City, Pre, Host)
        ' The password is stored encrypted in Setting and must be decrypted before it is passed to
        ' Connect.
        Password = E_Public.Mdl_DecryptStr(Password, "VOIP_PASSWORD_KEY_PLACEHOLDER")
        ' An empty SIP type falls back to "SIP".
        If Host = Nothing Then Host = "SIP"
        ' The line connects only when a hostname is configured. Otherwise nothing is attempted.
        If TelNumber <> Nothing Then Call_L.Connect(MdlUser.E_User.z_User.Extention, TelNumber, Port, UserName, Password, City, Pre, Host)
        Return True
    End Function
End Module

''' <summary>
''' Maps a form kind to the database source that a list or lookup reads. Z_SH_List_Create takes a
''' Z_SH, reads its Noe_Form and writes back four things: the key column (Name_Code), the display
''' text (Name_Name), the table or view (Name_Table), and two flags. Name_Name is either a plain
''' column or a SQL expression built with +, ltrim and dbo functions. The flags start at fixed
''' defaults, and each case overrides only what differs from them. A caller must set Noe_Form before
''' the call and read the fields after it.
''' </summary>
Public Module MDL_SH
    ''' <summary>
    ''' ByRef lets every assignment reach the caller's variable even when Z_SH is a structure; with
    ''' ByVal a structure copy would be filled and then thrown away. Name_Code, Name_Name and
    ''' Name_Table are never cleared here, so a reused object whose Noe_Form hits an empty case or
    ''' no case keeps the names from its earlier use.
    ''' </summary>
    Public Sub Z_SH_List_Create(ByRef XSH As Z_SH)
        ' Both flags are reset before the Select so that values from an earlier call on the same
        ' object do not leak into this one. Only a case that assigns a flag changes it from these
        ' defaults.
        XSH.IS_Sub_Data = False
        XSH.IS_Shobe_Filter = True
        ' Visual Basic's Select Case runs at most one matching branch and never falls through. A
        ' case that lists several enum values, such as User_List with User_Setting, gives all of
        ' them one identical mapping.
        Select Case XSH.Noe_Form
            Case Z_SH.Noe_SMA.ST_Taghvim
                XSH.Name_Code = "ID_STG"
                XSH.Name_Name = "Matn"
                XSH.Name_Table = "ST_Taghvim"
                ' ST_Taghvim uses ID_STG as its key and Matn as its label. Unlike most cases it
                ' turns the shobe filter off.
                XSH.IS_Shobe_Filter = False
            ' User_List and User_Setting both read the User_Setting table with the same columns,
            ' and they keep the default shobe filter.
            Case Z_SH.Noe_SMA.User_List, Z_SH.Noe_SMA.User_Setting
                XSH.Name_Code = "Code_User"
                XSH.Name_Name = "Name_User"
                XSH.Name_Table = "User_Setting"
            Case Z_SH.Noe_SMA.S_Hesab
                XSH.Name_Code = "Code_HS"
                XSH.Name_Name = "Name_HS"
                XSH.Name_Table = "S_Hesab"
                XSH.IS_Shobe_Filter = False
            Case Z_SH.Noe_SMA.S_Shobe
                XSH.Name_Code = "Code_Shobe"
                XSH.Name_Name = "Name_Shobe"
                XSH.Name_Table = "S_Shobe"
            Case Z_SH.Noe_SMA.S_Shobe_List
                XSH.Name_Code = "Code_Shobe"
                XSH.Name_Name = "Name_Shobe"
                XSH.Name_Table = "S_Shobe_List"

            Case Z_SH.Noe_SMA.S_Personel
                XSH.Name_Code = "Code_Personel"
                ' The display value joins first and last name with a space, so 'A' and 'B' give 'A
                ' B'. Under SQL Server's default null handling, a NULL in either part makes the
                ' whole label NULL.
                XSH.Name_Name = "Name_Personel + ' ' + Fame_Personel"
                XSH.Name_Table = "S_Personel"
            Case Z_SH.Noe_SMA.S_Sandogh
                XSH.Name_Code = "Code_SN"
                XSH.Name_Name = "Name_SN"
                XSH.Name_Table = "S_Sandogh"
            Case Z_SH.Noe_SMA.S_Tahsildar
                XSH.Name_Code = "Code_KT"
                XSH.Name_Name = "Name_KT + ' ' + Fame_KT"
                XSH.Name_Table = "S_Tahsildar"
            Case Z_SH.Noe_SMA.S_Khadamat_DTL
                XSH.Name_Code = "ID_KH"
                XSH.Name_Name = "Sharh"
                XSH.Name_Table = "S_Khadamat_DTL"
                ' S_Khadamat_DTL sets IS_Sub_Data and leaves the shobe filter at its default of
                ' True. S_Khadamat_List, just below, does the opposite.
                XSH.IS_Sub_Data = True
            Case Z_SH.Noe_SMA.S_Khadamat_List
                XSH.Name_Code = "Code_KHDS"
                XSH.Name_Name = "Name_KHDS"
                XSH.Name_Table = "S_Khadamat_List"
                XSH.IS_Shobe_Filter = False
            Case Z_SH.Noe_SMA.S_Anbar
                XSH.Name_Code = "Code_AN"
                XSH.Name_Name = "Name_AN"
                XSH.Name_Table = "V_T_Anbar"
            Case Z_SH.Noe_SMA.S_Bank
                XSH.Name_Code = "Code_Bank"
                XSH.Name_Name = "Name_Bank"
                XSH.Name_Table = "S_Bank"

            Case Z_SH.Noe_SMA.S_SMS_Setting_Send
                ' Both flags move away from their defaults here: sub data on, shobe filter off.
                XSH.Name_Code = "ID_SSS"
                XSH.Name_Name = "Name_SS"
                XSH.Name_Table = "SMS_Setting_Send"
                XSH.IS_Shobe_Filter = False
                XSH.IS_Sub_Data = True
            Case Z_SH.Noe_SMA.S_Pardakht
                XSH.Name_Code = "Code_S_Pardakht"
                ' This label is a fixed text prefix, then the code with leading spaces removed by
                ' ltrim, a space, and Matn_S_Pardakht. For example, code 15 and Matn 'X' yield the
                ' prefix followed by '15 X'.
                XSH.Name_Name = "'سند شماره ' + ltrim(Code_S_Pardakht) + ' '  + Matn_S_Pardakht"
                XSH.Name_Table = "S_Pardakht"
                XSH.IS_Sub_Data = True
            Case Z_SH.Noe_SMA.S_Pardakht_Check
                XSH.Name_Code = "Code_Check"
                XSH.Name_Name = "Matn_Check"
                XSH.Name_Table = "S_Pardakht_Check"
                XSH.IS_Sub_Data = True
            Case Z_SH.Noe_SMA.S_Maly_Check
                XSH.Name_Code = "Code_Check"
                XSH.Name_Name = "Name_Check"
                XSH.Name_Table = "S_Maly_Check"
                ' S_Maly_Check shares the Code_Check key name with S_Pardakht_Check, but it reads
                ' another table, has no sub data, and turns off the shobe filter.
                XSH.IS_Shobe_Filter = False
            Case Z_SH.Noe_SMA.S_Check_Daste
                XSH.Name_Code = "Code_S_Daste"
                XSH.Name_Name = "Name_S_Daste"
                XSH.Name_Table = "S_Check_Daste"
                XSH.IS_Shobe_Filter = True
            Case Z_SH.Noe_SMA.S_Check
                XSH.Name_Code = "Code_S_Check"
                XSH.Name_Name = "SN_S_Check"
                XSH.Name_Table = "S_Check"
                XSH.IS_Shobe_Filter = True
            Case Z_SH.Noe_SMA.S_Check_VV
                XSH.Name_Code = "Code_Check_V"
                ' The display text is another code column, Code_Fish, rather than a name.
                ' V_Check_VS below uses the same display column.
                XSH.Name_Name = "Code_Fish"
                XSH.Name_Table = "V_Check_VV"
                XSH.IS_Shobe_Filter = True
            Case Z_SH.Noe_SMA.S_Check_VS
                XSH.Name_Code = "Code_Check_S"
                XSH.Name_Name = "Code_Fish"
                XSH.Name_Table = "V_Check_VS"
                XSH.IS_Shobe_Filter = True

            Case Z_SH.Noe_SMA.K_Kol
            ' All three donor kinds read K_Khayer with the same key and full-name expression.
            Case Z_SH.Noe_SMA.K_Khayer, Z_SH.Noe_SMA.K_Khayer_A, Z_SH.Noe_SMA.K_Khayer_KM
                XSH.Name_Code = "Code_KH"
                XSH.Name_Name = "Name_KH + ' ' + Fame_KH"
                XSH.Name_Table = "K_Khayer"
            Case Z_SH.Noe_SMA.K_Sandogh
                XSH.Name_Code = "Code_S"
                XSH.Name_Name = "Name_S + ' ' + Fame_S"
                XSH.Name_Table = "K_Sandogh"
            Case Z_SH.Noe_SMA.K_Takhlie
                XSH.Name_Code = "Code_Takhlie"
                XSH.Name_Name = "'تخلیه شماره ' + ltrim(Code_Takhlie)"
                XSH.Name_Table = "K_Takhlie"
                XSH.IS_Sub_Data = True
            Case Z_SH.Noe_SMA.K_Naghd
                XSH.Name_Code = "Code_K_Naghd"
                XSH.Name_Name = "'کمک نقدی شماره ' + ltrim(Code_K_Naghd)"
                XSH.Name_Table = "K_Naghd"
                XSH.IS_Sub_Data = True
            Case Z_SH.Noe_SMA.K_Khadamat
                XSH.Name_Code = "Code_KHD"
                ' An outer ltrim wraps the whole label: fixed prefix, trimmed Code_KHD, a space
                ' and Sharh_KHD. Rows come from S_Khadamat even though the kind is K_Khadamat.
                XSH.Name_Name = "ltrim('فاکتور خدمات شماره ' + ltrim(Code_KHD) + ' ' + Sharh_KHD) "
                XSH.Name_Table = "S_Khadamat"
                XSH.IS_Sub_Data = True
            Case Z_SH.Noe_SMA.K_Havale
                XSH.Name_Code = "Code_KA"
                ' Name_Name equals Name_Code, so the list shows the code itself as the label. The
                ' same holds for the K_Tahod_M, K_Tahod_H and K_Other cases below.
                XSH.Name_Name = "Code_KA"
                XSH.Name_Table = "K_Havale"
                XSH.IS_Sub_Data = True
            Case Z_SH.Noe_SMA.K_Tahod
                XSH.Name_Code = "Code_K_Tahod"
                XSH.Name_Name = "'تعهد شماره ' + ltrim(Code_K_Tahod) + ' - بابت ' + Matn_K_Tahod "
                XSH.Name_Table = "K_Tahod"
                XSH.IS_Sub_Data = True
            Case Z_SH.Noe_SMA.K_Tahod_M
                XSH.Name_Code = "Code_K_Tahod_M"
                XSH.Name_Name = "Code_K_Tahod_M"
                XSH.Name_Table = "K_Tahod_M"
                XSH.IS_Sub_Data = True
            Case Z_SH.Noe_SMA.K_Tahod_H
                XSH.Name_Code = "Code_K_Tahod_H"
                XSH.Name_Name = "Code_K_Tahod_H"
                XSH.Name_Table = "K_Tahod_H"
                XSH.IS_Sub_Data = True
            Case Z_SH.Noe_SMA.K_Other
                XSH.Name_Code = "Code_K_Other"
                XSH.Name_Name = "Code_K_Other"
                XSH.Name_Table = "K_Other"
                XSH.IS_Sub_Data = True
            Case Z_SH.Noe_SMA.K_Taj
                XSH.Name_Code = "Code_K_Taj"
                XSH.Name_Name = "'سفارش شماره ' + ltrim(Code_K_Taj) + ' - ' + Name_Taj "
                XSH.Name_Table = "K_Taj"
                XSH.IS_Sub_Data = True
            Case Z_SH.Noe_SMA.K_Aytam
                XSH.Name_Code = "Code_K_Aytam"
                ' The label calls two database functions for each row, one on Code_KH and one on
                ' Code_MA, and joins their results with '>'.
                XSH.Name_Name = "dbo.Get_Name_KH (Code_KH) + '>' + dbo.Get_Name_MA(Code_MA)"
                XSH.Name_Table = "K_Aytam"
                XSH.IS_Sub_Data = True
            Case Z_SH.Noe_SMA.K_Zebh
                XSH.Name_Code = "Code_K_Zebh"
                XSH.Name_Name = "'سفارش شماره ' + ltrim(Code_K_Zebh) + ' - ' + Sefaresh "
                XSH.Name_Table = "K_Zebh"
                XSH.IS_Sub_Data = True
            Case Z_SH.Noe_SMA.K_Ghabz
                XSH.Name_Code = "Code_K_Ghabz"
                XSH.Name_Name = "'قبض شماره ' + ltrim(Code_K_Ghabz) + ' - بابت ' + Babat "
                XSH.Name_Table = "K_Ghabz"
                XSH.IS_Sub_Data = True
            Case Z_SH.Noe_SMA.KD_Daste
                XSH.Name_Code = "Code_KD_Daste"
                XSH.Name_Name = "Name_KD_Daste"
                XSH.Name_Table = "KD_Daste"
            Case Z_SH.Noe_SMA.KD_Ghabz
                ' This key column is SN_KD_Ghabz, not a Code_ column. The label is a fixed prefix
                ' plus that value trimmed by ltrim.
                XSH.Name_Code = "SN_KD_Ghabz"
                XSH.Name_Name = "'قبض شماره ' + ltrim(SN_KD_Ghabz)"
                XSH.Name_Table = "KD_Ghabz"

            Case Z_SH.Noe_SMA.M_Madad
                XSH.Name_Code = "Code_M"
                ' The display comes from the database function dbo.Get_Name_M applied to each
                ' row's Code_M, not from a column of M_Madad.
                XSH.Name_Name = "dbo.Get_Name_M(Code_M)"
                XSH.Name_Table = "M_Madad"
            Case Z_SH.Noe_SMA.M_Afrad
                XSH.Name_Code = "Code_MA"
                XSH.Name_Name = "Name_M + ' ' + Fame_M"
                XSH.Name_Table = "M_Afrad"
            Case Z_SH.Noe_SMA.M_Paziresh
                XSH.Name_Code = "Code_Paziresh"
                XSH.Name_Name = "Name_Paziresh + ' ' + Fame_Paziresh"
                XSH.Name_Table = "M_Paziresh"
            Case Z_SH.Noe_SMA.M_Naghd
                XSH.Name_Code = "Code_M_Naghd"
                XSH.Name_Name = "Code_M_Naghd"
                XSH.Name_Table = "M_Naghd"
                XSH.IS_Sub_Data = True
            Case Z_SH.Noe_SMA.M_Havale
                XSH.Name_Code = "Code_MAH"
                XSH.Name_Name = "Code_MAH"
                XSH.Name_Table = "M_Havale"
                XSH.IS_Sub_Data = True
            Case Z_SH.Noe_SMA.M_Sabad
                XSH.Name_Code = "Code_Sabad"
                XSH.Name_Name = "Sharh_Sabad"
                XSH.Name_Table = "M_Sabad"

            Case Z_SH.Noe_SMA.M_Doctor
                XSH.Name_Code = "Code_Dr"
                XSH.Name_Name = "Name_Dr"
                XSH.Name_Table = "M_Doctor"

            Case Z_SH.Noe_SMA.M_Darman
                XSH.Name_Code = "Code_M_Darman"
                XSH.Name_Name = "Code_M_Darman"
                XSH.Name_Table = "M_Darman"
                XSH.IS_Sub_Data = True
            Case Z_SH.Noe_SMA.M_Madarek
                XSH.Name_Code = "Code_SMD"
                XSH.Name_Name = "Code_SMD"
                XSH.Name_Table = "M_Madarek"
                XSH.IS_Sub_Data = True
            Case Z_SH.Noe_SMA.M_Tahghigh
                XSH.Name_Code = "Code_Tahghigh"
                XSH.Name_Name = "Code_Tahghigh"
                XSH.Name_Table = "M_Tahghigh"
                XSH.IS_Sub_Data = True
            Case Z_SH.Noe_SMA.M_Tahsili
                XSH.Name_Code = "Code_Tahsili"
                XSH.Name_Name = "Code_Tahsili"
                XSH.Name_Table = "M_Tahsili"
                XSH.IS_Sub_Data = True
            Case Z_SH.Noe_SMA.M_Other
                XSH.Name_Code = "Code_M_Other"
                XSH.Name_Name = "Code_M_Other"
                XSH.Name_Table = "M_Other"
                XSH.IS_Sub_Data = True
            Case Z_SH.Noe_SMA.M_Darkhast
                XSH.Name_Code = "Code_M_Darkhast"
                ' The label is a fixed prefix, the trimmed Code_M_Darkhast, a '-' and the result
                ' of dbo.Get_Name_MA on Code_MA. For code 7 it reads prefix + '7-' followed by
                ' that result.
                XSH.Name_Name = "'درخواست ' + ltrim(Code_M_Darkhast) + '-'+ dbo.Get_Name_MA(Code_MA)"
                XSH.Name_Table = "M_Darkhast"
                XSH.IS_Sub_Data = True
            Case Z_SH.Noe_SMA.M_Mosavabe
                XSH.Name_Code = "Code_M_Mosavabe"
                XSH.Name_Name = "'مصوبه شماره ' + ltrim(Code_M_Mosavabe) "
                XSH.Name_Table = "M_Mosavabe"
                XSH.IS_Sub_Data = True

            Case Z_SH.Noe_SMA.M_HG_Avamel
                XSH.Name_Code = "Code_M_Avamel"
                XSH.Name_Name = "Name_M_Avamel"
                XSH.Name_Table = "M_Avamel"
            Case Z_SH.Noe_SMA.M_HG_Kasr
                XSH.Name_Code = "Code_M_Kasr"
                XSH.Name_Name = "Code_M_Kasr"
                XSH.Name_Table = "M_Kasr"
                ' Of the M_HG kinds, only the Kasr and Fish records set sub data. Avamel and
                ' Zakhire keep both defaults.
                XSH.IS_Sub_Data = True
            Case Z_SH.Noe_SMA.M_HG_Zakhire
                XSH.Name_Code = "Code_Zakhire"
                XSH.Name_Name = "Name_Zakhire"
                XSH.Name_Table = "M_HG_Zakhire"
            Case Z_SH.Noe_SMA.M_HG_Fish
                XSH.Name_Code = "Code_M_HG"
                XSH.Name_Name = "'فیش شماره ' + ltrim(Code_M_HG) "
                XSH.Name_Table = "M_HG"
                XSH.IS_Sub_Data = True

            ' M_Vam and M_Vam_Kasr show only their codes, but unlike M_Naghd or M_Darman they
            ' leave IS_Sub_Data False.
            Case Z_SH.Noe_SMA.M_Vam
                XSH.Name_Code = "Code_M_Vam"
                XSH.Name_Name = "Code_M_Vam"
                XSH.Name_Table = "M_Vam"
            Case Z_SH.Noe_SMA.M_Vam_Kasr
                XSH.Name_Code = "Code_M_Vam_Kasr"
                XSH.Name_Name = "Code_M_Vam_Kasr"
                XSH.Name_Table = "M_Vam_Kasr"
            ' These two kinds, and M_Vam_Zamaen just above them, have empty branches. They get
            ' only the reset flags and keep their previous Name_ values.
            Case Z_SH.Noe_SMA.M_Vam_Zamaen
            Case Z_SH.Noe_SMA.M_Vam_Ghest


            Case Z_SH.Noe_SMA.M_Class
                XSH.Name_Code = "Code_Class"
                XSH.Name_Name = "Name_Class"
                XSH.Name_Table = "M_Class"
            Case Z_SH.Noe_SMA.M_Class_Attendance
                XSH.Name_Code = "Code_Class_Attendance"
                XSH.Name_Name = "Code_Class_Attendance"
                XSH.Name_Table = "M_Class_Attendance"
                XSH.IS_Sub_Data = True

            Case Z_SH.Noe_SMA.M_Transfer
                XSH.Name_Code = "Code_Transfer"
                XSH.Name_Name = "'انتقال شماره ' + ltrim(Code_Transfer) "
                XSH.Name_Table = "M_Transfer"
            Case Z_SH.Noe_SMA.M_Transfer_Get
                XSH.Name_Code = "Code_Get"
                XSH.Name_Name = "Code_Get"
                XSH.Name_Table = "M_Transfer_Get"
            Case Z_SH.Noe_SMA.M_Amozeshgah
                XSH.Name_Code = "Code_Amozeshgah"
                XSH.Name_Name = "Name_Amozeshgah"
                XSH.Name_Table = "M_Amozeshgah"

            Case Z_SH.Noe_SMA.AN_Send
                XSH.Name_Code = "Code_ANS"
                XSH.Name_Name = "Code_ANS"
                XSH.Name_Table = "AN_Send"
                XSH.IS_Sub_Data = True
            Case Z_SH.Noe_SMA.AN_Recive
                XSH.Name_Code = "Code_ANR"
                XSH.Name_Name = "Code_ANR"
                XSH.Name_Table = "AN_Recive"
                XSH.IS_Sub_Data = True
            Case Z_SH.Noe_SMA.AN_Contact
                XSH.Name_Code = "Code_TC"
                XSH.Name_Name = "Name_TC"
                ' The AN_Contact kind reads the T_Contact table, whose columns use the TC suffix.
                XSH.Name_Table = "T_Contact"
            Case Z_SH.Noe_SMA.S_Tamas
                XSH.Name_Code = "Code_R_Tamas"
                XSH.Name_Name = "Code_R_Tamas"
                XSH.Name_Table = "R_Tamas"

            Case Z_SH.Noe_SMA.H_Hamayesh
                XSH.Name_Code = "Code_H_Hamayesh"
                XSH.Name_Name = "Name_H_Hamayesh"
                XSH.Name_Table = "H_Hamayesh"

            Case Z_SH.Noe_SMA.S_Note
                XSH.Name_Code = "Code_R_Note"
                XSH.Name_Name = "Code_R_Note"
                XSH.Name_Table = "R_Note"
                XSH.IS_Sub_Data = True

            Case Z_SH.Noe_SMA.SMS_Panel
                XSH.Name_Code = "Code_IPn"
                XSH.Name_Name = "Name_IPn"
                XSH.Name_Table = "SMS_I_Panel"


            Case Z_SH.Noe_SMA.FTP_Server
                XSH.Name_Code = "Code_FTP"
                XSH.Name_Name = "Code_FTP"
                XSH.Name_Table = "FTP_Server"
                ' The FTP server list ignores the shobe filter and labels each entry by its code.
                XSH.IS_Shobe_Filter = False

            Case Z_SH.Noe_SMA.S_Dore
                XSH.Name_Code = "Code_Dore"
                XSH.Name_Name = "Name_Dore"
                ' S_Dore reads A_T_Dore with the shobe filter off.
                XSH.Name_Table = "A_T_Dore"
                XSH.IS_Shobe_Filter = False

            Case Z_SH.Noe_SMA.Android_Users
                XSH.Name_Code = "Code_U_Android"
                XSH.Name_Name = "Name_U_Android"
                XSH.Name_Table = "Android_Users"

            Case Z_SH.Noe_SMA.Android_User_Login
                XSH.Name_Code = "ID_Login"
                ' Login and invalid-attempt lists use an ID column as their key and show the IP
                ' column as the label, both with the shobe filter off.
                XSH.Name_Name = "IP_Login"
                XSH.Name_Table = "Android_Logins"
                XSH.IS_Shobe_Filter = False

            Case Z_SH.Noe_SMA.Android_User_Invalid
                XSH.Name_Code = "ID_Invalid"
                XSH.Name_Name = "IP_Invalid"
                XSH.Name_Table = "Android_Invalid"
                XSH.IS_Shobe_Filter = False
            ' These six kinds have empty branches, so only the flag defaults change. Any other
            ' Noe_Form value not listed in the Select has the same result.
            Case Z_SH.Noe_SMA.S_Kala
            Case Z_SH.Noe_SMA.S_Tel
            Case Z_SH.Noe_SMA.S_Sync_Maly
            Case Z_SH.Noe_SMA.S_Sync_KH
            Case Z_SH.Noe_SMA.S_Sync_MH
            Case Z_SH.Noe_SMA.S_Costume_View
        End Select

    End Sub

End Module

' Stand-in for the maker's ESH.SMS settings screens: frm_SMS_Setting (the GSM modem), frm_SMS_Internet (the internet
' panel in use, picked from the program's SMS_I_Panel list through Panel_SMA) and frm_SMS_Panel (one SMS_I_Panel row:
' its name in the table, its line and account in <program folder>/SMS/Setting.ini). The host behind them is the
' stand-in gateway folder.
Imports ESH.Services

Namespace ESH.SMS

    Public Class frm_SMS_Setting
        Inherits Form

        Private ReadOnly Cmb_Port As New ComboBox
        Private ReadOnly txt_Baud As New TextBox, txt_Line As New TextBox, txt_Interval As New TextBox
        Private ReadOnly Chk_Use As New CheckBox With {.Text = "ارسال و دریافت پیامک با مودم"}

        Public Sub New()
            Dim T As TableLayoutPanel = Host.Z_Form(Me, "frm_SMS_Setting", "تنظیمات مودم پیامک", 420, 230)
            Host.Z_Field(T, "درگاه مودم:", Cmb_Port)
            Host.Z_Field(T, "سرعت (Baud):", txt_Baud)
            Host.Z_Field(T, "شماره سیم کارت:", txt_Line)
            Host.Z_Field(T, "بررسی هر (ثانیه):", txt_Interval)
            Host.Z_Field(T, "", Chk_Use)
            Cmb_Port.Items.AddRange(IO.Ports.SerialPort.GetPortNames())
            Cmb_Port.Text = Z_SMS.Setting("Modem_Port", "COM1")
            txt_Baud.Text = Z_SMS.Setting("Modem_Baud", "115200")
            txt_Line.Text = Z_SMS.Setting("Modem_Line")
            txt_Interval.Text = Z_SMS.Setting("Interval", "60")
            Chk_Use.Checked = Z_SMS.Setting("Noe") = "1"
            Host.Z_Buttons(Me, "ذخیره", New EventHandler(AddressOf Cmd_Save_Click), "انصراف", New EventHandler(Sub(s, e) Close()))
        End Sub

        Private Sub Cmd_Save_Click(ByVal sender As Object, ByVal e As EventArgs)
            If Chk_Use.Checked AndAlso Sms_Gateway.Z_Number(txt_Line.Text) Is Nothing Then Host.Z_Msg("شماره سیم کارت مودم نامعتبر است", True) : Exit Sub
            Host.Z_Ini_Save(Z_SMS.Setting_File, "Modem_Port", Cmb_Port.Text.Trim, "Modem_Baud", CStr(CInt(Val(txt_Baud.Text))),
                            "Modem_Line", If(Sms_Gateway.Z_Number(txt_Line.Text), ""), "Interval", CStr(CInt(Val(txt_Interval.Text))))
            If Chk_Use.Checked Then
                Host.Z_Ini_Save(Z_SMS.Setting_File, "Noe", "1")
            ElseIf Z_SMS.Setting("Noe") = "1" Then
                Host.Z_Ini_Save(Z_SMS.Setting_File, "Noe", "0")
            End If
            If Host.Z_SMS IsNot Nothing Then Host.Z_SMS.Connect(Me, 0)
            DialogResult = DialogResult.Yes
        End Sub
    End Class

    Public Class frm_SMS_Internet
        Inherits Form

        ''' <summary>Asks the program to pick a panel from its SMS_I_Panel list; xCode gets the code (0 = none).</summary>
        Public Event Panel_SMA(ByVal Sender As Object, ByRef xCode As Long)

        Private ReadOnly Z As Z_SMS
        Private Code_IPn As Long
        Private ReadOnly Lbl_Panel As New Label With {.AutoSize = True}
        Private ReadOnly txt_Interval As New TextBox

        Public Sub New(ByVal Z As Z_SMS)
            Me.Z = If(Z, Host.Z_SMS)
            Dim T As TableLayoutPanel = Host.Z_Form(Me, "frm_SMS_Internet", "تنظیمات سامانه اینترنتی پیامک", 420, 170)
            Host.Z_Field(T, "پنل پیامک:", Lbl_Panel)
            Host.Z_Field(T, "بررسی هر (ثانیه):", txt_Interval)
            Code_IPn = CLng(Val(Z_SMS.Setting("Code_IPn", "0")))
            txt_Interval.Text = Z_SMS.Setting("Interval", "60")
            Host.Z_Buttons(Me, "انتخاب پنل", New EventHandler(AddressOf Cmd_Panel_Click), "ذخیره", New EventHandler(AddressOf Cmd_Save_Click),
                           "انصراف", New EventHandler(Sub(s, e) Close()))
            AddHandler Load, Sub(s, e) Show_Panel()
        End Sub

        Private Sub Show_Panel()
            Dim Name As Object = Nothing
            If Code_IPn > 0 AndAlso Host.E_Data IsNot Nothing Then
                Dim P As New ESH.Data.Databank.ESH_ParametrCollection
                P.Add("@Code", SqlDbType.Int, Code_IPn)
                Dim DT As New DataTable
                If Host.E_Data.Open_Data(Me, DT, "SELECT Name_IPn FROM SMS_I_Panel WHERE Code_IPn = @Code", P.Params) AndAlso DT.Rows.Count > 0 Then Name = DT.Rows(0)(0)
            End If
            Lbl_Panel.Text = If(Code_IPn = 0, "انتخاب نشده", Code_IPn & " - " & Convert.ToString(Name) & "  (خط " & Z_SMS.Setting("Panel_" & Code_IPn & "_Line") & ")")
        End Sub

        Private Sub Cmd_Panel_Click(ByVal sender As Object, ByVal e As EventArgs)
            Dim xCode As Long = 0
            RaiseEvent Panel_SMA(Me, xCode)
            If xCode > 0 Then Code_IPn = xCode : Show_Panel()
        End Sub

        Private Sub Cmd_Save_Click(ByVal sender As Object, ByVal e As EventArgs)
            If Code_IPn = 0 Then Host.Z_Msg("پنل پیامک را انتخاب کنید", True) : Exit Sub
            If Z_SMS.Setting("Panel_" & Code_IPn & "_Line") = "" Then Host.Z_Msg("برای این پنل شماره خط تعریف نشده است", True) : Exit Sub
            Host.Z_Ini_Save(Z_SMS.Setting_File, "Noe", "0", "Code_IPn", CStr(Code_IPn), "Interval", CStr(CInt(Val(txt_Interval.Text))))
            If Z IsNot Nothing Then Z.Connect(Me, 0)
            DialogResult = DialogResult.Yes
        End Sub
    End Class

    Public Class frm_SMS_Panel
        Inherits Form

        Private ReadOnly Code_IPn As Long
        Private ReadOnly Z As Z_SMS
        Private ReadOnly txt_Name As New TextBox, txt_Line As New TextBox, txt_User As New TextBox, txt_Url As New TextBox
        Private ReadOnly txt_Pass As New TextBox With {.UseSystemPasswordChar = True}

        ''' <summary>Code_IPn 0: a new panel. Z: the SMS box to reconnect after saving (may be Nothing). Noe: the kind of
        ''' panel (0 = internet web service, the only one the stand-in gateway has).</summary>
        Public Sub New(ByVal Code_IPn As Long, ByVal Z As Z_SMS, ByVal Noe As Integer)
            Me.Code_IPn = Code_IPn : Me.Z = Z
            Dim T As TableLayoutPanel = Host.Z_Form(Me, "frm_SMS_Panel", "تعریف پنل اینترنتی", 420, 230)
            Host.Z_Field(T, "عنوان پنل:", txt_Name)
            Host.Z_Field(T, "شماره خط:", txt_Line)
            Host.Z_Field(T, "نام کاربری:", txt_User)
            Host.Z_Field(T, "کلمه عبور:", txt_Pass)
            Host.Z_Field(T, "آدرس سامانه:", txt_Url)
            Host.Z_Buttons(Me, "ذخیره", New EventHandler(AddressOf Cmd_Save_Click), "انصراف", New EventHandler(Sub(s, e) Close()))
            AddHandler Load, AddressOf frm_Load
        End Sub

        Private Function Key(ByVal Code As Long, ByVal Name As String) As String
            Return "Panel_" & Code & "_" & Name
        End Function

        Private Sub frm_Load(ByVal sender As Object, ByVal e As EventArgs)
            If Code_IPn = 0 OrElse Host.E_Data Is Nothing Then Exit Sub
            Dim P As New ESH.Data.Databank.ESH_ParametrCollection
            P.Add("@Code", SqlDbType.Int, Code_IPn)
            Dim DT As New DataTable
            If Host.E_Data.Open_Data(Me, DT, "SELECT Name_IPn FROM SMS_I_Panel WHERE Code_IPn = @Code", P.Params) AndAlso DT.Rows.Count > 0 Then txt_Name.Text = DT.Rows(0)(0).ToString
            txt_Line.Text = Z_SMS.Setting(Key(Code_IPn, "Line"))
            txt_User.Text = Z_SMS.Setting(Key(Code_IPn, "User"))
            txt_Url.Text = Z_SMS.Setting(Key(Code_IPn, "Url"))
            Dim Pass As String = Z_SMS.Setting(Key(Code_IPn, "Pass"))
            txt_Pass.Text = If(Pass <> "" AndAlso Host.E_Public IsNot Nothing, Host.E_Public.Mdl_DecryptStr(Pass, "SMS_Panel"), "")
        End Sub

        Private Sub Cmd_Save_Click(ByVal sender As Object, ByVal e As EventArgs)
            If txt_Name.Text.Trim = "" Then Host.Z_Msg("عنوان پنل را وارد کنید", True) : Exit Sub
            If Sms_Gateway.Z_Number(txt_Line.Text) Is Nothing Then Host.Z_Msg("شماره خط نامعتبر است", True) : Exit Sub
            If Host.E_Data Is Nothing Then Exit Sub
            Dim Code As Long = If(Code_IPn > 0, Code_IPn, Host.E_Data.Max_Data(Me, "SMS_I_Panel", "Code_IPn", 1))
            Dim P As New ESH.Data.Databank.ESH_ParametrCollection
            P.Add("@Code", SqlDbType.Int, Code)
            P.Add("@Name", SqlDbType.NVarChar, txt_Name.Text.Trim)
            P.Add("@Code_User", SqlDbType.Int, Host.Z_Code_User())
            Dim Sql As String = If(Code_IPn > 0, "UPDATE SMS_I_Panel SET Name_IPn = @Name,Code_User = @Code_User,Date_Update = GETDATE() WHERE Code_IPn = @Code",
                                   "INSERT INTO SMS_I_Panel (Code_IPn,Name_IPn,BGN,Code_User,Date_Update) VALUES (@Code,@Name,1,@Code_User,GETDATE())")
            If Not Host.E_Data.ExecuteNonquery(Me, Sql, CommandType.Text, P.Params) Then Exit Sub
            Host.Z_Ini_Save(Z_SMS.Setting_File, Key(Code, "Line"), Sms_Gateway.Z_Number(txt_Line.Text), Key(Code, "User"), txt_User.Text.Trim,
                            Key(Code, "Url"), txt_Url.Text.Trim,
                            Key(Code, "Pass"), If(Host.E_Public IsNot Nothing AndAlso txt_Pass.Text <> "", Host.E_Public.Mdl_EncryptStr(txt_Pass.Text, "SMS_Panel"), ""))
            If Z IsNot Nothing Then Z.Connect(Me, 0)
            DialogResult = DialogResult.Yes
        End Sub
    End Class

End Namespace

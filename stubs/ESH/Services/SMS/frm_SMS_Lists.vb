' Stand-in for the maker's ESH.SMS lists: frm_SMS_Recive_List (received or sent messages), frm_SMS_Send_List (the
' outbox), frm_SMS_Status (delivery of sent messages, asked of the stand-in gateway) and frm_SMS_G_Send (the report
' of sent messages, handed to the program through SMS_Send_Report). They read SMS_Recive and SMS_Send.
Imports System.Globalization
Imports ESH.Services

Namespace ESH.SMS

    ''' <summary>Received (IS_Recive) or sent messages, with reply, contact, record-as-contact and delete.</summary>
    Public Class frm_SMS_Recive_List
        Inherits Form

        Private ReadOnly Z As Z_SMS
        Private ReadOnly IS_Recive As Boolean
        Private ReadOnly Magic As ESH.Public.Magic_SMS()
        Private ReadOnly Grid As DataGridView
        Private ReadOnly txt_Mobile As New TextBox
        Private ReadOnly txt_Matn As New TextBox

        ''' <summary>Magic: the magic fields offered when replying (see Z_SMS.One_Send).</summary>
        Public Sub New(ByVal Z As Z_SMS, ByVal IS_Recive As Boolean, ByVal Magic As ESH.Public.Magic_SMS())
            Me.Z = If(Z, Host.Z_SMS) : Me.IS_Recive = IS_Recive : Me.Magic = Magic
            Dim T As TableLayoutPanel = Host.Z_Form(Me, "frm_SMS_Recive_List", If(IS_Recive, "صندوق پیامهای دریافتی", "پیامهای ارسالی"), 800, 520)
            Host.Z_Field(T, "شماره شامل:", txt_Mobile)
            Host.Z_Field(T, "متن شامل:", txt_Matn)
            Grid = Host.Z_Grid(Me)
            AddHandler Grid.CellDoubleClick, Sub(s, e) Cmd_Reply()
            If IS_Recive Then
                Host.Z_Buttons(Me, "جستجو", New EventHandler(Sub(s, e) L_Data()), "دریافت از سامانه", New EventHandler(AddressOf Cmd_Recive),
                               "پاسخ", New EventHandler(Sub(s, e) Cmd_Reply()), "مخاطب", New EventHandler(Sub(s, e) Z_Mobile(Sub(M) Me.Z.Show_Contact(Me, M))),
                               "ثبت تماس", New EventHandler(Sub(s, e) Z_Mobile(Sub(M) Me.Z.Save_Tamas(Me, M))),
                               "حذف", New EventHandler(Sub(s, e) Cmd_Delete()), "بستن", New EventHandler(Sub(s, e) Close()))
            Else
                Host.Z_Buttons(Me, "جستجو", New EventHandler(Sub(s, e) L_Data()), "ارسال مجدد", New EventHandler(Sub(s, e) Cmd_Reply()),
                               "مخاطب", New EventHandler(Sub(s, e) Z_Mobile(Sub(M) Me.Z.Show_Contact(Me, M))), "بستن", New EventHandler(Sub(s, e) Close()))
            End If
            AddHandler Load, Sub(s, e) L_Data()
        End Sub

        Private Sub L_Data()
            If Host.E_Data Is Nothing Then Exit Sub
            Dim P As New ESH.Data.Databank.ESH_ParametrCollection
            P.Add("@Mobile", SqlDbType.NVarChar, "%" & txt_Mobile.Text.Trim & "%")
            P.Add("@Matn", SqlDbType.NVarChar, "%" & txt_Matn.Text.Trim & "%")
            Dim DT As New DataTable
            Dim Sql As String = If(IS_Recive,
                "SELECT TOP 500 ID_RCV AS [کد],Mobile AS [شماره],Matn_Rcv AS [متن],Date_Recive AS [زمان] FROM SMS_Recive WHERE Mobile LIKE @Mobile AND Matn_Rcv LIKE @Matn ORDER BY ID_RCV DESC",
                "SELECT TOP 500 ID_Send AS [کد],Mobile AS [شماره],Matn_Send AS [متن],Date_Send AS [زمان],Code_User AS [کاربر],BGN AS [وضعیت],Refrence AS [رفرنس] FROM SMS_Send WHERE BGN <> 1 AND Mobile LIKE @Mobile AND Matn_Send LIKE @Matn ORDER BY ID_Send DESC")
            If Not Host.E_Data.Open_Data(Me, DT, Sql, P.Params) Then Exit Sub
            Dim Names As New Dictionary(Of String, String)
            DT.Columns.Add("نام", GetType(String)).SetOrdinal(2)
            For Each R As DataRow In DT.Rows
                Dim M As String = R("شماره").ToString
                If Not Names.ContainsKey(M) Then Names(M) = Z.Name_Of(Me, M)
                R("نام") = Names(M)
            Next
            Grid.DataSource = DT
        End Sub

        Private Sub Cmd_Recive(ByVal sender As Object, ByVal e As EventArgs)
            Z.Recive_Internet(False)
            L_Data()
        End Sub

        Private Sub Z_Mobile(ByVal Kar As Action(Of String))
            Dim M As Object = Host.Z_Current(Grid, "شماره")
            If M IsNot Nothing Then Kar(M.ToString)
        End Sub

        Private Sub Cmd_Reply()
            Z_Mobile(Sub(M) Z.One_Send(Me, Magic, 0, M, If(IS_Recive, "", CStr(Host.Z_Current(Grid, "متن"))), 0, 0, 0))
            If Not IS_Recive Then L_Data()
        End Sub

        Private Sub Cmd_Delete()
            Dim Code As Object = Host.Z_Current(Grid, "کد")
            If Code Is Nothing OrElse Not Host.Z_Ask("پیام انتخاب شده حذف شود؟") Then Exit Sub
            Dim P As New ESH.Data.Databank.ESH_ParametrCollection
            P.Add("@ID", SqlDbType.Int, Code)
            If Host.E_Data.ExecuteNonquery(Me, "DELETE FROM SMS_Recive WHERE ID_RCV = @ID", CommandType.Text, P.Params) Then L_Data()
        End Sub
    End Class

    ''' <summary>The outbox: messages waiting (SMS_Send.BGN = 1), sent now or removed.</summary>
    Public Class frm_SMS_Send_List
        Inherits Form

        Private ReadOnly Z As Z_SMS
        Private ReadOnly Grid As DataGridView

        Public Sub New(ByVal Z As Z_SMS)
            Me.Z = If(Z, Host.Z_SMS)
            Host.Z_Form(Me, "frm_SMS_Send_List", "صندوق ارسال پیامها", 760, 460)
            Grid = Host.Z_Grid(Me)
            Host.Z_Buttons(Me, "ارسال همه", New EventHandler(AddressOf Cmd_Send_Click), "حذف", New EventHandler(AddressOf Cmd_Delete_Click),
                           "بازخوانی", New EventHandler(Sub(s, e) L_Data()), "بستن", New EventHandler(Sub(s, e) Close()))
            AddHandler Load, Sub(s, e) L_Data()
        End Sub

        Private Sub L_Data()
            If Host.E_Data Is Nothing Then Exit Sub
            Dim DT As New DataTable
            If Host.E_Data.Open_Data(Me, DT, "SELECT ID_Send AS [کد],Mobile AS [شماره],Onvan AS [عنوان],Matn_Send AS [متن],Date_Send AS [زمان ثبت],Code_User AS [کاربر] FROM SMS_Send WHERE BGN = 1 ORDER BY ID_Send") Then Grid.DataSource = DT
        End Sub

        Private Sub Cmd_Send_Click(ByVal sender As Object, ByVal e As EventArgs)
            Dim N As Integer = Z.Send_Queue(Me)
            Host.Z_Msg(N & " پیامک از صندوق ارسال شد")
            L_Data()
        End Sub

        Private Sub Cmd_Delete_Click(ByVal sender As Object, ByVal e As EventArgs)
            Dim Code As Object = Host.Z_Current(Grid, "کد")
            If Code Is Nothing OrElse Not Host.Z_Ask("پیام انتخاب شده از صندوق ارسال حذف شود؟") Then Exit Sub
            Dim P As New ESH.Data.Databank.ESH_ParametrCollection
            P.Add("@ID", SqlDbType.Int, Code)
            If Host.E_Data.ExecuteNonquery(Me, "DELETE FROM SMS_Send WHERE ID_Send = @ID AND BGN = 1", CommandType.Text, P.Params) Then L_Data()
        End Sub
    End Class

    ''' <summary>Sent messages not yet confirmed (BGN = 2); the check asks the gateway and marks the delivered BGN = 3.</summary>
    Public Class frm_SMS_Status
        Inherits Form

        Private ReadOnly Grid As DataGridView

        Public Sub New(ByVal Z As Z_SMS)
            Host.Z_Form(Me, "frm_SMS_Status", "بررسی وضعیت پیامها", 760, 460)
            Grid = Host.Z_Grid(Me)
            Host.Z_Buttons(Me, "بررسی وضعیت", New EventHandler(AddressOf Cmd_Check_Click), "بستن", New EventHandler(Sub(s, e) Close()))
            AddHandler Load, Sub(s, e) L_Data()
        End Sub

        Private Sub L_Data()
            If Host.E_Data Is Nothing Then Exit Sub
            Dim DT As New DataTable
            If Host.E_Data.Open_Data(Me, DT, "SELECT TOP 500 ID_Send AS [کد],Mobile AS [شماره],Matn_Send AS [متن],Date_Send AS [زمان],Refrence AS [رفرنس]," &
                                         "CASE BGN WHEN 2 THEN N'ارسال شده' WHEN 3 THEN N'رسیده' ELSE N'ناموفق' END AS [وضعیت] FROM SMS_Send WHERE BGN <> 1 ORDER BY ID_Send DESC") Then Grid.DataSource = DT
        End Sub

        Private Sub Cmd_Check_Click(ByVal sender As Object, ByVal e As EventArgs)
            Dim DT As New DataTable
            If Not Host.E_Data.Open_Data(Me, DT, "SELECT ID_Send,Refrence FROM SMS_Send WHERE BGN = 2") Then Exit Sub
            Dim N As Integer = 0
            For Each R As DataRow In DT.Rows
                If Not Sms_Gateway.Is_Sent(R("Refrence").ToString) Then Continue For
                Dim P As New ESH.Data.Databank.ESH_ParametrCollection
                P.Add("@ID", SqlDbType.Int, R("ID_Send"))
                If Host.E_Data.ExecuteNonquery(Me, "UPDATE SMS_Send SET BGN = 3 WHERE ID_Send = @ID", CommandType.Text, P.Params) Then N += 1
            Next
            Host.Z_Msg("وضعیت " & DT.Rows.Count & " پیام بررسی شد؛ " & N & " پیام رسیده است")
            L_Data()
        End Sub
    End Class

    ''' <summary>The report of sent messages: the filtered SMS_Send rows go into a temporary table whose name
    ''' SMS_Send_Report hands to the program (which shows it); the table is dropped afterwards.</summary>
    Public Class frm_SMS_G_Send
        Inherits Form

        ''' <summary>Name_Table: a table with the columns of SMS_Send holding the report's rows.</summary>
        Public Event SMS_Send_Report(ByVal MeForm As Form, ByVal Name_Table As String)

        Private ReadOnly txt_Date1 As New TextBox, txt_Date2 As New TextBox, txt_Mobile As New TextBox, txt_Matn As New TextBox
        Private ReadOnly Cmb_User As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
        Private ReadOnly Cmb_BGN As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
        Private ReadOnly Users As New DataTable

        Public Sub New()
            Dim T As TableLayoutPanel = Host.Z_Form(Me, "frm_SMS_G_Send", "گزارش پیامهای ارسالی", 420, 260)
            Host.Z_Field(T, "از تاریخ (1403/01/01):", txt_Date1)
            Host.Z_Field(T, "تا تاریخ:", txt_Date2)
            Host.Z_Field(T, "شماره شامل:", txt_Mobile)
            Host.Z_Field(T, "متن شامل:", txt_Matn)
            Host.Z_Field(T, "کاربر:", Cmb_User)
            Host.Z_Field(T, "وضعیت:", Cmb_BGN)
            Cmb_BGN.Items.AddRange(New Object() {"همه", "ناموفق", "در صف ارسال", "ارسال شده", "رسیده"})
            Cmb_BGN.SelectedIndex = 0
            Cmb_User.Items.Add("همه")
            Cmb_User.SelectedIndex = 0
            Host.Z_Buttons(Me, "گزارش", New EventHandler(AddressOf Cmd_Report_Click), "بستن", New EventHandler(Sub(s, e) Close()))
            AddHandler Load, AddressOf frm_Load
        End Sub

        Private Sub frm_Load(ByVal sender As Object, ByVal e As EventArgs)
            If Host.E_Data Is Nothing OrElse Host.Z_SMS Is Nothing OrElse String.IsNullOrEmpty(Host.Z_SMS.SQL_User_List) Then Exit Sub
            If Host.E_Data.Open_Data(Me, Users, Host.Z_SMS.SQL_User_List) Then
                For Each R As DataRow In Users.Rows
                    Cmb_User.Items.Add(R(1).ToString)
                Next
            End If
        End Sub

        ''' <summary>The day of a Persian date 'yyyy/mm/dd' (Nothing when empty or not a date).</summary>
        Private Shared Function Z_Day(ByVal Text As String) As Date?
            Dim Sp As String() = Text.Trim.Split("/"c)
            If Sp.Length <> 3 Then Return Nothing
            Try
                Return New PersianCalendar().ToDateTime(CInt(Sp(0)), CInt(Sp(1)), CInt(Sp(2)), 0, 0, 0, 0)
            Catch ex As Exception
                Return Nothing
            End Try
        End Function

        Private Sub Cmd_Report_Click(ByVal sender As Object, ByVal e As EventArgs)
            If Host.E_Data Is Nothing Then Exit Sub
            Dim Where As String = " WHERE Mobile LIKE @Mobile AND Matn_Send LIKE @Matn"
            Dim P As New ESH.Data.Databank.ESH_ParametrCollection
            P.Add("@Mobile", SqlDbType.NVarChar, "%" & txt_Mobile.Text.Trim & "%")
            P.Add("@Matn", SqlDbType.NVarChar, "%" & txt_Matn.Text.Trim & "%")
            For Each D In {New Object() {txt_Date1, "@Date1", " AND Date_Send >= @Date1", 0}, New Object() {txt_Date2, "@Date2", " AND Date_Send < @Date2", 1}}
                Dim Txt As TextBox = CType(D(0), TextBox)
                If Txt.Text.Trim = "" Then Continue For
                Dim Day As Date? = Z_Day(Txt.Text)
                If Day Is Nothing Then Host.Z_Msg("تاریخ نامعتبر است: " & Txt.Text, True) : Exit Sub
                P.Add(CStr(D(1)), SqlDbType.DateTime, Day.Value.AddDays(CInt(D(3))))
                Where &= CStr(D(2))
            Next
            If Cmb_User.SelectedIndex > 0 Then
                P.Add("@Code_User", SqlDbType.Int, Users.Rows(Cmb_User.SelectedIndex - 1)(0))
                Where &= " AND Code_User = @Code_User"
            End If
            If Cmb_BGN.SelectedIndex > 0 Then
                P.Add("@BGN", SqlDbType.TinyInt, Cmb_BGN.SelectedIndex - 1)
                Where &= " AND BGN = @BGN"
            End If
            Dim Name As String = If(Host.E_Public IsNot Nothing, Host.E_Public.Get_TMP_Name("C_SMS_", True), "C_SMS_" & Guid.NewGuid.ToString("N"))
            If Not Host.E_Data.ExecuteNonquery(Me, "SELECT * INTO " & Name & " FROM SMS_Send" & Where, CommandType.Text, P.Params) Then Exit Sub
            Try
                RaiseEvent SMS_Send_Report(Me, Name)
            Finally
                Host.E_Data.ExecuteNonquery(Me, "DROP TABLE " & Name, CommandType.Text, Nothing, False)
            End Try
        End Sub
    End Class

End Namespace

''' <summary>
''' Keeps a local list of families to pick from and talks to the registry's web service through one
''' pattern: every remote button first calls Web_Login, which checks the account, refreshes User_Obj
''' and returns the service object, or Nothing to stop the action. Each service call returns an
''' integer, where a negative value is an error that Error_Description turns into text. Both the
''' local grid and the registry answers are shown through Show_Grid, so one caption table serves
''' every column set. The account code and password are read from Setting and decrypted when the
''' form loads, and every later call reads them back from the text boxes.
''' </summary>
Public Class Frm_Web_Send
    ' Sends the chosen needy families (the head of each family, from M_Madad and M_Afrad) to the national needy
    ' registry and shows its answers: the registry's messages about the families sent, a search of the registry
    ' and its families that more than one charity has sent. The account is Setting.UIS2/UIS3 (Frm_ST_Setting).
    Private Const SQL_Madad As String = "Select M.Code_M, A.Name_M, A.Fame_M, A.Code_Meli, A.Name_Father, A.Shenasname, A.Date_T, A.IS_Man, " &
        "(Select Count(*) From M_Afrad X Where X.Code_M = M.Code_M) As Count_Afrad, M.Mobile_M, M.Tel1_M, M.ADD_Desc, M.Matn_M " &
        "From M_Madad M Left Join M_Afrad A On A.Code_M = M.Code_M AND A.IS_Sarparast = 1 Where M.BGN = 1 "
    ''' <summary>
    ''' Maps column names to their headers, ignoring case. It covers both the local query's columns
    ''' and the properties of the registry's objects. A column without an entry keeps its own name
    ''' as its header.
    ''' </summary>
    Private Shared ReadOnly Captions As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase) From {
        {"Sel", "انتخاب"}, {"Code_M", "كد پرونده"}, {"Name_M", "نام"}, {"Fame_M", "نام خانوادگی"}, {"Code_Meli", "كد ملی"},
        {"Name_Father", "نام پدر"}, {"Shenasname", "شماره شناسنامه"}, {"Date_T", "تاریخ تولد"}, {"IS_Man", "مرد"},
        {"Count_Afrad", "تعداد افراد"}, {"Mobile_M", "همراه"}, {"Tel1_M", "تلفن"}, {"ADD_Desc", "نشانی"}, {"Matn_M", "توضیحات"},
        {"Serial_Madad", "شماره سریال"}, {"Code_Madad", "كد پرونده"}, {"Name_Madad", "نام"}, {"Fame_Madad", "نام خانوادگی"},
        {"Date_Tavalod", "تاریخ تولد"}, {"Name_Renbeno", "موسسه"}, {"Code_Renbeno", "كد موسسه"}, {"City", "شهر"}, {"Date_Sabt", "تاریخ ثبت"},
        {"Count_Renbeno", "تعداد موسسات"}, {"Code_Message", "شماره"}, {"Date_Message", "تاریخ"}, {"Onvan_Message", "پاسخ"},
        {"Matn_Message", "شرح"}, {"Code_Renbeno_Other", "موسسه دیگر"}}
    ''' <summary>
    ''' Set only by a successful Web_Login. CmdSend_Click reads its Code_Renbeno right after its own
    ''' login call, so the value always belongs to the current account.
    ''' </summary>
    Private User_Obj As UserObject

    Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Private Sub Frm_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        txtUrl.Text = My.Settings.Renbeno_Web_Madad_Service_Madad
        ' The index is later cast to Web_Madad_Service.Find_Type, so the combo's items must stay
        ' in the same order as that enum.
        CMB_Find.SelectedIndex = 1
        Dim DT As New DataTable
        ' If no setting row exists, the code and password boxes stay empty, and Web_Login later
        ' stops at the code check.
        If E_Data.Open_Data(Me, DT, "Select UIS2, UIS3 From Setting Where Code_Set = 1") AndAlso DT.Rows.Count > 0 Then
            txtCode.Text = E_Public.Mdl_DecryptStr(E_Public.Null_Load(DT.Rows(0).Item("UIS2")), Web_Madad_Enc)
            txtPass.Text = E_Public.Mdl_DecryptStr(E_Public.Null_Load(DT.Rows(0).Item("UIS3")), Web_Madad_Enc)
        End If
        L_Data()
    End Sub

    Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Dispose()
    End Sub

    ''' <summary>The charity's active needy families, each with its head, and a column to choose them.</summary>
    Private Sub L_Data()
        Dim DT As New DataTable
        ' The branch filter is appended after "M.BGN = 1". Because of the left join, a family with
        ' no member marked as head is still listed, with empty head fields.
        If E_Data.Open_Data(Me, DT, SQL_Madad & Filter_Shobe("M") & " Order By M.Code_M") = False Then Exit Sub
        ' The selection column is added after the query and moved to position 0. New column values
        ' are DBNull, and CmdAll and CmdSend read them as Boolean, so each one is set to False.
        DT.Columns.Add("Sel", GetType(Boolean), Nothing).SetOrdinal(0)
        For Each R As DataRow In DT.Rows : R("Sel") = False : Next
        Show_Grid(GRD_Madad, DT)
        For Each C As DataGridViewColumn In GRD_Madad.Columns
            ' Only the selection column can be edited; every column from the query is read-only.
            C.ReadOnly = C.Name <> "Sel"
        Next
    End Sub

    ''' <summary>
    ''' Data can be a DataTable or an array of registry objects; for an array the grid builds its
    ''' columns from the objects' public properties.
    ''' </summary>
    Private Sub Show_Grid(ByVal GRD As DataGridView, ByVal Data As Object)
        GRD.DataSource = Data
        For Each C As DataGridViewColumn In GRD.Columns
            If Captions.ContainsKey(C.Name) Then C.HeaderText = Captions(C.Name)
        Next
    End Sub

    Private Sub CmdAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdAll.Click
        ' Commits a checkbox edit still in progress, so the row clicked last counts toward the
        ' decision below.
        GRD_Madad.EndEdit()
        Dim DT As DataTable = GRD_Madad.DataSource
        If DT Is Nothing Then Exit Sub
        ' If any row is unticked, every row is ticked; otherwise every row is cleared. Example:
        ' three rows with two ticked become all ticked, and a second click clears all three.
        Dim All As Boolean = DT.Rows.Cast(Of DataRow).Any(Function(R) Not R("Sel"))
        For Each R As DataRow In DT.Rows : R("Sel") = All : Next
    End Sub

    ''' <summary>Opens the registry with the account (its first use opens the account with the charity's name).</summary>
    Private Function Web_Login() As Web_Madad_Service.Madad
        ' Val returns 0 for text that is not a number, so an empty or non-numeric code stops here
        ' without contacting the service.
        If Val(txtCode.Text) <= 0 Then
            E_Error.MDL_MsgBox("كد كاربری سامانه ملی را وارد كنيد", ESH.Error.ESH_Error.Noe_Msgbox.Warning, "", ESH.Error.ESH_Error.Noe_Button.OK)
            Return Nothing
        End If
        Try
            Dim WS As New Web_Madad_Service.Madad With {.Url = txtUrl.Text}
            Dim U As New UserObject With {.Code_User = Val(txtCode.Text), .Name_User = E_User.z_User.Name_User, .Name_Renbeno = E_Public.Company_Name, .Address = E_Public.Company_ADD}
            ' Get_Info receives U by reference and fills in the registry's fields. The code checks
            ' whether U is Nothing, so the call can also hand back no object.
            Dim R As Integer = WS.Get_Info(Val(txtCode.Text), txtPass.Text, U)
            If R < 0 OrElse U Is Nothing Then
                E_Error.MDL_MsgBox(WS.Error_Description(R), ESH.Error.ESH_Error.Noe_Msgbox.Error_Box, "", ESH.Error.ESH_Error.Noe_Button.OK)
                Return Nothing
            End If
            User_Obj = U
            lblRenbeno.Text = U.Name_Renbeno & " - كد موسسه " & U.Code_Renbeno & " - " & U.Count_Madad & " مددجو"
            Return WS
        Catch ex As Exception
            E_Error.MDL_MsgBox("ارتباط با سامانه ملی برقرار نشد" & vbNewLine & ex.Message, ESH.Error.ESH_Error.Noe_Msgbox.Error_Box, "", ESH.Error.ESH_Error.Noe_Button.OK)
            Return Nothing
        End Try
    End Function

    Sub CmdSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSend.Click
        GRD_Madad.EndEdit()
        Dim DT As DataTable = GRD_Madad.DataSource
        ' One MadadObject is built per ticked row. A null IS_Man becomes False, the national code
        ' is trimmed, and Count_Afrad goes through Val, so an unreadable count becomes 0.
        Dim L() As MadadObject = DT.Rows.Cast(Of DataRow).Where(Function(R) R("Sel")).Select(Function(R) New MadadObject With {
            .Code_Madad = R("Code_M"), .Code_Meli = R("Code_Meli").ToString.Trim, .Name_Madad = R("Name_M").ToString, .Fame_Madad = R("Fame_M").ToString,
            .Name_Father = R("Name_Father").ToString, .Shenasname = R("Shenasname").ToString, .Date_Tavalod = R("Date_T").ToString,
            .IS_Man = Not IsDBNull(R("IS_Man")) AndAlso R("IS_Man"), .Count_Afrad = Val(R("Count_Afrad").ToString), .Mobile = R("Mobile_M").ToString,
            .Tel = R("Tel1_M").ToString, .Address = R("ADD_Desc").ToString, .Matn = R("Matn_M").ToString}).ToArray
        If L.Length = 0 Then
            E_Error.MDL_MsgBox("هيچ مددجويي انتخاب نشده است", ESH.Error.ESH_Error.Noe_Msgbox.Warning, "", ESH.Error.ESH_Error.Noe_Button.OK)
            Exit Sub
        End If
        Dim WS As Web_Madad_Service.Madad = Web_Login()
        If WS Is Nothing Then Exit Sub
        E_Public.Mdl_Wait(Me, "در حال ارسال به سامانه ملی...")
        Try
            ' The list is serialised by Mdls_Web_Pack.Pack, and its length is sent alongside it. A
            ' non-negative R is the number of families the registry recorded, which is what the
            ' message below reports.
            Dim R As Integer = WS.Send_List(Val(txtCode.Text), txtPass.Text, User_Obj.Code_Renbeno, L.Length, Mdls_Web_Pack.Pack(L))
            ' The wait notice is removed before any message box, here and in the Catch block, so
            ' it never stays on screen.
            E_Public.Mdl_Wait_Remove(Me)
            If R < 0 Then
                E_Error.MDL_MsgBox(WS.Error_Description(R), ESH.Error.ESH_Error.Noe_Msgbox.Error_Box, "", ESH.Error.ESH_Error.Noe_Button.OK)
                Exit Sub
            End If
            E_Public.User_Log(ESH.Public.User.ZS_User_Log.New_Edit, R, Me.Text)
            ' The answers are reloaded right after sending, so the registry's replies about this
            ' batch appear at once.
            Load_Message(WS)
            E_Error.MDL_MsgBox(R & " مددجو از " & L.Length & " مددجوی انتخاب شده در سامانه ملی ثبت شد", ESH.Error.ESH_Error.Noe_Msgbox.Information, "", ESH.Error.ESH_Error.Noe_Button.OK)
        Catch ex As Exception
            E_Public.Mdl_Wait_Remove(Me)
            E_Error.Error_Box(ex, Me, True, "Send_" & Me.Text)
        End Try
    End Sub

    ''' <summary>The registry's new answers to this charity.</summary>
    Private Sub Load_Message(ByVal WS As Web_Madad_Service.Madad)
        Dim Msg() As MessageObject = Nothing
        Dim R As Integer = WS.Get_Message(Val(txtCode.Text), txtPass.Text, Msg)
        If R < 0 Then E_Error.MDL_MsgBox(WS.Error_Description(R), ESH.Error.ESH_Error.Noe_Msgbox.Error_Box, "", ESH.Error.ESH_Error.Noe_Button.OK) : Exit Sub
        ' If no messages come back, an empty array replaces Nothing, so the grid is cleared
        ' instead of keeping old rows.
        Show_Grid(GRD_Answer, If(Msg, New MessageObject() {}))
    End Sub

    Sub CmdMessage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdMessage.Click
        Dim WS As Web_Madad_Service.Madad = Web_Login()
        If WS Is Nothing Then Exit Sub
        Try
            Load_Message(WS)
        Catch ex As Exception
            E_Error.Error_Box(ex, Me, True, "Message_" & Me.Text)
        End Try
    End Sub

    ''' <summary>
    ''' A single handler serves two buttons. Only the search needs text; the multi-charity list
    ''' needs none.
    ''' </summary>
    Sub CmdFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdFind.Click, CmdBlack.Click
        If sender Is CmdFind AndAlso txtFind.Text.Trim = "" Then txtFind.Focus() : Exit Sub
        Dim WS As Web_Madad_Service.Madad = Web_Login()
        If WS Is Nothing Then Exit Sub
        Try
            Dim L() As MadadObject = Nothing, R As Integer
            If sender Is CmdFind Then
                R = WS.Find_Madad(Val(txtCode.Text), txtPass.Text, CType(CMB_Find.SelectedIndex, Web_Madad_Service.Find_Type), txtFind.Text.Trim, CHB_All_City.Checked, L)
            Else
                R = WS.Get_BlackList(Val(txtCode.Text), txtPass.Text, CHB_All_City.Checked, L)
            End If
            If R < 0 Then E_Error.MDL_MsgBox(WS.Error_Description(R), ESH.Error.ESH_Error.Noe_Msgbox.Error_Box, "", ESH.Error.ESH_Error.Noe_Button.OK) : Exit Sub
            Show_Grid(GRD_Answer, If(L, New MadadObject() {}))
            ' After a successful call, R counts the families returned; zero still clears the grid
            ' first and then shows a notice.
            If R = 0 Then E_Error.MDL_MsgBox("مددجويي در سامانه ملی يافت نشد", ESH.Error.ESH_Error.Noe_Msgbox.Information, "", ESH.Error.ESH_Error.Noe_Button.OK)
        Catch ex As Exception
            E_Error.Error_Box(ex, Me, True, "Find_" & Me.Text)
        End Try
    End Sub
End Class

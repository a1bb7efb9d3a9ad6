' A modal dialog that writes one batch of K_Ghabz rows for the Code_KH values in List_Data inside
' a single transaction. The constructor stores the caller's table name, key list, date bounds and
' extra filter, shows the Price_Kol total, then blocks in ShowDialog. Saving validates the
' Z_Tahsildar choice and the date, then Save_Data builds up to seven INSERT…SELECT statements that
' share one parameter set and one K_Daste number, and runs them in turn. Only on a Yes result is
' the new K_Daste value copied back to the caller's ByRef Max_Ghabz.
Imports ESH.Data
Imports ESH.Tools
Public Class Frm_K_G_Sodor_Dtl
    ''' <summary>
    ''' Name of the table holding per-Code_KH totals; it is concatenated into every query as a table
    ''' name.
    ''' </summary>
    Private Name_TMP_Data As String
    ''' <summary>
    ''' Comma-separated values spliced into each "Code_KH in(...)", e.g. "5,8,13" gives in(5,8,13);
    ''' it needs at least one value for the SQL to parse.
    ''' </summary>
    Private List_Data As String
    ''' <summary>
    ''' Set by Save_Data and read back in the constructor after the dialog closes.
    ''' </summary>
    Private Max_Ghabz As Long
    Private Date_Ta As String
    Private Date_Az As String
    Private xSQL_Extra As String
    Public Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        ' Closes without setting DialogResult to Yes, so the constructor leaves the caller's
        ' Max_Ghabz unchanged.
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Fields are stored before InitializeComponent and the queries, and ShowDialog blocks until
    ''' the form closes, so the whole dialog runs before New returns.
    ''' </summary>
    Public Sub New(ByVal Name_TMP_Data As String, ByVal List_Data As String, ByRef Max_Ghabz As Long, ByVal Date_Az As String, ByVal Date_Ta As String, ByVal xSQL_Extra As String)
        Me.Name_TMP_Data = Name_TMP_Data
        Me.xSQL_Extra = xSQL_Extra
        Me.List_Data = List_Data
        Me.Date_Ta = Date_Ta
        Me.Date_Az = Date_Az
        InitializeComponent()

        ' Defaults the receipt date to the first day of the Date_Ta month.
        Z_Date1.Text = Date_Ta & "/01"
        ' Shows the total Price_Kol over the selected keys, read from the temp table.
        Z_Price1.z_Price = CDbl(E_Data.Find_Data(Me, "Select Sum(Price_Kol) From " & Name_TMP_Data & " Where Code_KH in(" & List_Data & ")"))
        ' Only a successful save sets Yes, so the caller's variable changes only after a committed
        ' batch.
        If Me.ShowDialog = Windows.Forms.DialogResult.Yes Then Max_Ghabz = Me.Max_Ghabz
    End Sub

    Private Sub Frm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ' Loads the user combo that Save_Data later asks for @Code_User.
        Z_User_Combo1.z_Load()
    End Sub

    Public Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        ' Each check returning False stops before any database work.
        If Z_Tahsildar.Check_Validate = False Then Exit Sub

        If Mdls_Amval.Chech_Date_Riali(Me, 0, Z_Date1.Value) = False Then Exit Sub

        ' Setting DialogResult on a modal form closes it, returning control to the constructor.
        If Save_Data() = True Then Me.DialogResult = Windows.Forms.DialogResult.Yes
    End Sub


    Private Function Save_Data() As Boolean
        ' One number from E_Data.Max_Data over K_Ghabz.K_Daste is bound as @K_Daste to every row
        ' of this run, grouping them as one batch.
        Max_Ghabz = CLng(E_Data.Max_Data(Me, "K_Ghabz", "K_Daste", 1))

        ' Main rows come from the temp table itself, one per key whose Price_KM is positive, so
        ' zero or negative amounts get no row. Each statement writes its own fixed Noe_Ghabz
        ' literal.
        Dim xSql_Ghabz As String = "INSERT INTO K_Ghabz" & _
            "(Code_KH,Code_KT,Code_HS,Price,Date_K_Ghabz,Babat,BGN,Code_Shobe,Code_User,Date_Update,Save_Setting,ACC_BGN,K_Daste,Code_Sanad,Noe_Ghabz) " & _
            "Select Code_KH,@Code_KT,Code_HS,Price_KM,@Date_K_Ghabz,@Babat,@BGN,@Code_Shobe,@Code_User," & _
            "GetDate(),@Save_Setting,@ACC_BGN,@K_Daste,@Code_Sanad," & 25 & " From " & Name_TMP_Data & " Where Price_KM > 0 AND Code_KH in(" & Me.List_Data & ")"

        ' Each optional statement stays Nothing unless its temp-table total is positive, and is
        ' passed as it is to ExecuteNonquery below.
        Dim xSql_Ghabz_Aytam As String = Nothing
        If Val(E_Data.Find_Data(Me, "Select Sum(Price_Aytam) From " & Name_TMP_Data & " Where Code_KH in(" & Me.List_Data & ")")) > 0 Then
            ' Reads K_Aytam directly. Left(...,7) keeps the year/month prefix of the next due
            ' date, so the string comparison with @Date_Mah takes every item due up to and
            ' including that month. Price comes from dbo.Get_Price_K, and Code_HS_D fills Code_HS.
            xSql_Ghabz_Aytam = "INSERT INTO K_Ghabz(Code_KH,Code_KT,Code_HS,Price,Date_K_Ghabz,Babat,BGN,Code_Shobe,Code_User,Date_Update,Save_Setting,ACC_BGN,K_Daste,Code_K_Aytam,Code_Sanad,Noe_Ghabz) " & _
            "Select Code_KH,@Code_KT,Code_HS_D,dbo.Get_Price_K(Price_K_Aytam,Modat_Aytam) as Price,@Date_K_Ghabz,@Babat,@BGN,@Code_Shobe,@Code_User,GetDate(),@Save_Setting,@ACC_BGN,@K_Daste,Code_K_Aytam,@Code_Sanad, " & 22 & " From K_Aytam Where Code_KH in(" & Me.List_Data & ") And Left(dbo.DateNext_Aytam(Code_K_Aytam),7) <= @Date_Mah" & xSQL_Extra

        End If

        Dim xSql_Ghabz_Tahod_M As String = Nothing
        If Val(E_Data.Find_Data(Me, "Select Sum(Price_Tahod_M) From " & Name_TMP_Data & " Where Code_KH in(" & Me.List_Data & ")")) > 0 Then
            ' Uses the same month test as Aytam, limited to K_Tahod_M rows with BGN = 1.
            xSql_Ghabz_Tahod_M = "INSERT INTO K_Ghabz" & _
            "(Code_KH,Code_KT,Code_HS,Price,Date_K_Ghabz,Babat,BGN,Code_Shobe,Code_User,Date_Update,Save_Setting,ACC_BGN,K_Daste,Code_K_Tahod_M,Code_Sanad,Noe_Ghabz) " & _
            "Select Code_KH,@Code_KT,Code_HS,dbo.Get_Price_K(Price_K_Tahod_M,Modat_Tahod) as Price,@Date_K_Ghabz,@Babat,@BGN,@Code_Shobe,@Code_User," & _
            "GetDate(),@Save_Setting,@ACC_BGN,@K_Daste,Code_K_Tahod_M,@Code_Sanad, " & 26 & " From K_Tahod_M Where K_Tahod_M.BGN = 1 AND Code_KH in(" & Me.List_Data & ") And Left(dbo.DateNext_Tahod_M(Code_K_Tahod_M),7) <= @Date_Mah" & xSQL_Extra
        End If


        Dim xSql_Ghabz_Tahod As String = Nothing
        If Val(E_Data.Find_Data(Me, "Select Sum(Price_Tahod) From " & Name_TMP_Data & " Where Code_KH in(" & Me.List_Data & ")")) > 0 Then
            ' Dated kinds take rows inside @Date_KH_AZ..@Date_KH_TA, compared as strings, and skip
            ' codes already in K_Naghd or K_Ghabz so a repeated run inserts nothing twice. The Is
            ' Not Null filters matter because NOT IN against a list containing NULL matches no
            ' row.
            xSql_Ghabz_Tahod = "INSERT INTO K_Ghabz" & _
             "(Code_KH,Code_KT,Code_HS,Price,Date_K_Ghabz,Babat,BGN,Code_Shobe,Code_User,Date_Update,Save_Setting,ACC_BGN,K_Daste,Code_K_Tahod,Code_Sanad,Noe_Ghabz) " & _
             "Select Code_KH,@Code_KT,Code_HS,Price_K_Tahod as Price,@Date_K_Ghabz,@Babat,@BGN,@Code_Shobe,@Code_User," & _
             "GetDate(),@Save_Setting,@ACC_BGN,@K_Daste,Code_K_Tahod,@Code_Sanad, " & 19 & " From K_Tahod Where Code_KH in(" & Me.List_Data & ") and Date_K_Tahod Between @Date_KH_AZ and @Date_KH_TA AND Code_K_Tahod Not in(Select Code_K_Tahod From K_Naghd  Where Code_K_Tahod Is Not Null) AND Code_K_Tahod Not in(Select Code_K_Tahod From K_Ghabz  Where Code_K_Tahod Is Not Null)  " & xSQL_Extra
        End If


        Dim xSql_Ghabz_Taj As String = Nothing
        If Val(E_Data.Find_Data(Me, "Select Sum(Price_Taj) From " & Name_TMP_Data & " Where Code_KH in(" & Me.List_Data & ")")) > 0 Then
            xSql_Ghabz_Taj = "INSERT INTO K_Ghabz" & _
            "(Code_KH,Code_KT,Code_HS,Price,Date_K_Ghabz,Babat,BGN,Code_Shobe,Code_User,Date_Update,Save_Setting,ACC_BGN,K_Daste,Code_K_Taj,Code_Sanad,Noe_Ghabz) " & _
            "Select Code_KH,@Code_KT,Code_HS,Price_K_Taj as Price,@Date_K_Ghabz,@Babat,@BGN,@Code_Shobe,@Code_User," & _
            "GetDate(),@Save_Setting,@ACC_BGN,@K_Daste,Code_K_Taj,@Code_Sanad, " & 21 & " From K_Taj Where Code_KH in(" & Me.List_Data & ") and Date_K_Taj Between @Date_KH_AZ and @Date_KH_TA AND Code_K_Taj Not in(Select Code_K_Taj From K_Naghd Where Code_K_Taj Is Not Null) AND Code_K_Taj Not in(Select Code_K_Taj From K_Ghabz  Where Code_K_Taj Is Not Null) " & xSQL_Extra
        End If

        Dim xSql_Ghabz_Zebh As String = Nothing
        If Val(E_Data.Find_Data(Me, "Select Sum(Price_Zebh) From " & Name_TMP_Data & " Where Code_KH in(" & Me.List_Data & ")")) > 0 Then
            ' Weight falls back to Vazn when Zebh_Vazn is NULL or 0, e.g. Price_K_Zebh 1000 with
            ' Zebh_Vazn NULL and Vazn 12 gives 12000; the product is cast to Bigint.
            xSql_Ghabz_Zebh = "INSERT INTO K_Ghabz" & _
             "(Code_KH,Code_KT,Code_HS,Price,Date_K_Ghabz,Babat,BGN,Code_Shobe,Code_User,Date_Update,Save_Setting,ACC_BGN,K_Daste,Code_K_Zebh,Code_Sanad,Noe_Ghabz) " & _
             "Select Code_KH,@Code_KT,Code_HS,cast((Price_K_Zebh * case isnull(Zebh_Vazn,0) when 0 then Vazn else Zebh_Vazn end) as Bigint) as Price,@Date_K_Ghabz,@Babat,@BGN,@Code_Shobe,@Code_User," & _
             "GetDate(),@Save_Setting,@ACC_BGN,@K_Daste,Code_K_Zebh,@Code_Sanad, " & 24 & " From K_Zebh Where Code_KH in(" & Me.List_Data & ") and Date_K_Zebh Between @Date_KH_AZ and @Date_KH_TA AND Code_K_Zebh Not in(Select Code_K_Zebh From K_Naghd Where Code_K_Zebh Is Not Null) AND Code_K_Zebh Not in(Select Code_K_Zebh From K_Ghabz Where Code_K_Zebh Is Not Null) " & xSQL_Extra
        End If

        Dim xsql_Ghabz_Khadamat As String = Nothing
        If Val(E_Data.Find_Data(Me, "Select Sum(Price_Khadamat) From " & Name_TMP_Data & " Where Code_KH in(" & Me.List_Data & ")")) > 0 Then
            ' Vazn is cast to Money before the multiply, and the result is cast to Bigint for
            ' Price.
            xsql_Ghabz_Khadamat = "INSERT INTO K_Ghabz" & _
            "(Code_KH,Code_KT,Code_HS,Price,Date_K_Ghabz,Babat,BGN,Code_Shobe,Code_User,Date_Update,Save_Setting,ACC_BGN,K_Daste,Code_KHD,Code_Sanad,Noe_Ghabz) " & _
             "Select Code_KH,@Code_KT,Code_HS,cast((Price_KHD * cast(Vazn as Money)) as Bigint) as Price,@Date_K_Ghabz,@Babat,@BGN,@Code_Shobe,@Code_User," & _
             "GetDate(),@Save_Setting,@ACC_BGN,@K_Daste,Code_KHD,@Code_Sanad, " & 17 & " From S_Khadamat Where Code_KH in(" & Me.List_Data & ") and Date_KHD Between @Date_KH_AZ and @Date_KH_TA AND Code_KHD Not in(Select Code_KHD From K_Naghd Where Code_KHD Is Not Null) AND Code_KHD Not in(Select Code_KHD From K_Ghabz Where Code_KHD Is Not Null) " & xSQL_Extra
        End If


        ' One parameter set serves all seven statements, so every @name used in any of them must
        ' be added here.
        Dim P As New Databank.ESH_ParametrCollection
        P.Add("@Code_KT", SqlDbType.BigInt, Z_Tahsildar.ID, False, 0)
        P.Add("@Date_K_Ghabz", SqlDbType.VarChar, Z_Date1.Text, False, 0)

        P.Add("@Babat", SqlDbType.VarChar, txtMatn.Text, False, 0)
        P.Add("@Code_Sanad", SqlDbType.VarChar, txt_Sanad.Z_Val(), False, 0)
        ' Both flags are always written as 1.
        P.Add("@ACC_BGN", SqlDbType.TinyInt, 1, False, 0)
        P.Add("@BGN", SqlDbType.TinyInt, 1, False, 0)
        P.Add("@K_Daste", SqlDbType.BigInt, Max_Ghabz, False, 0)

        P.Add("@Date_Mah", SqlDbType.VarChar, Date_Ta, False, 0)
        P.Add("@Date_KH_AZ", SqlDbType.VarChar, Date_Az, False, 0)
        ' Date_Ta holds only year and month, so "/31" closes the range for the dated kinds.
        ' @Date_Mah keeps the bare year and month for the recurring kinds.
        P.Add("@Date_KH_TA", SqlDbType.VarChar, Date_Ta & "/31", False, 0)

        ' Relied on to supply @Code_User, which every INSERT references.
        Z_User_Combo1.Save_Data(P, "@Code_User")

        ' Opens transaction "BT" so that all inserts land or none do.
        E_Data.Begin_Transaction("BT")

        ' Runs in order, main rows first. The first False skips the rest and reaches the rollback,
        ' and the commit's own result becomes the return value.
        If E_Data.ExecuteNonquery(Me, xSql_Ghabz, CommandType.Text, P.Params, True, 0) = True Then
            If E_Data.ExecuteNonquery(Me, xSql_Ghabz_Aytam, CommandType.Text, P.Params, True, 0) = True Then
                If E_Data.ExecuteNonquery(Me, xSql_Ghabz_Tahod_M, CommandType.Text, P.Params, True, 0) = True Then
                    If E_Data.ExecuteNonquery(Me, xSql_Ghabz_Tahod, CommandType.Text, P.Params, True, 0) = True Then
                        If E_Data.ExecuteNonquery(Me, xSql_Ghabz_Taj, CommandType.Text, P.Params, True, 0) = True Then
                            If E_Data.ExecuteNonquery(Me, xSql_Ghabz_Zebh, CommandType.Text, P.Params, True, 0) = True Then
                                If E_Data.ExecuteNonquery(Me, xsql_Ghabz_Khadamat, CommandType.Text, P.Params, True, 0) = True Then
                                    Return E_Data.Commit_Transaction("BT")
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
        ' Reached only when a statement returned False; undoes every insert already made under
        ' "BT".
        E_Data.RollBack_Transaction(Me, "BT")
        Return False
    End Function
End Class

''' <summary>
''' Issues the needy side's records to accounting: shows what the filters take from each kind and
''' marks them sent (ACC_BGN = 2), after which their forms open read-only.
''' </summary>
Public Class Frm_M_Sanad

    Public Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Dispose()
    End Sub

    Private Sub Frm_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The date boxes get a start value but stay disabled until CHB_D1 is ticked.
        Z_Date_Az_D1.Reset()
        Z_Date_Ta_D1.Reset()
        ' Every kind starts ticked, so the report and the marking cover all six kinds unless the
        ' user unticks some.
        CHB_Naghd.Checked = True
        CHB_Havale.Checked = True
        CHB_Darman.Checked = True
        CHB_Other.Checked = True
        CHB_Vam.Checked = True
        CHB_HG.Checked = True
    End Sub

    ''' <summary>
    ''' Each box enables its own from/to pair.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CHB_Radif.CheckedChanged, CHB_Code.CheckedChanged, CHB_D1.CheckedChanged
        ' sender is late-bound, and its name is matched against the three boxes wired to this
        ' handler.
        Select Case sender.name
            Case CHB_Radif.Name
                Z_Hesab1.Enabled = sender.Checked
                Z_Hesab2.Enabled = sender.Checked
            Case CHB_D1.Name
                Z_Date_Az_D1.Enabled = sender.Checked
                Z_Date_Ta_D1.Enabled = sender.Checked
            Case CHB_Code.Name
                txtCode1.Enabled = sender.Checked
                txtCode2.Enabled = sender.Checked
        End Select
    End Sub

    ''' <summary>
    ''' The kinds ticked: caption, table, date, code, amount and account column (Nothing when the
    ''' table has none).
    ''' </summary>
    Private Function Kinds() As List(Of String())
        ' The order of this list sets the order of rows in the report's Union All. Each array is
        ' read by index in Filter and CmdReport.
        Dim L As New List(Of String())
        If CHB_Naghd.Checked Then L.Add(New String() {"کمک نقدی", "M_Naghd", "Date_M_Naghd", "Code_M_Naghd", "Price_M_Naghd", "Code_HS"})
        If CHB_Havale.Checked Then L.Add(New String() {"کمک غیر نقدی", "M_Havale", "Date_MAH", "Code_MAH", "Price_Kol", "Code_HS"})
        If CHB_Darman.Checked Then L.Add(New String() {"درمان", "M_Darman", "Date_M_Darman", "Code_M_Darman", "Price_M_Darman2", "Code_HS"})
        If CHB_Other.Checked Then L.Add(New String() {"سایر کمکها", "M_Other", "Date_M_Other", "Code_M_Other", "Price_M_Other", "Code_HS"})
        If CHB_Vam.Checked Then L.Add(New String() {"وام قرض الحسنه", "M_Vam", "Date_M_Vam", "Code_M_Vam", "Price_M_Vam", "Code_HS"})
        If CHB_HG.Checked Then L.Add(New String() {"مستمری", "M_HG", "Date_M_HG", "Code_M_HG", "Price_M_HG", Nothing})
        Return L
    End Function

    ''' <summary>
    ''' The filter of one kind's rows still not sent; its values go in Params.
    ''' </summary>
    Private Function Filter(ByVal K As String(), ByVal Params As ESH.Data.Databank.ESH_ParametrCollection) As String
        ' Only rows with ACC_BGN 1 are taken, and Cmd_BGN sets them to 2. A second run with the
        ' same filters therefore finds nothing already sent.
        Dim SQL As String = " Where ACC_BGN = 1"
        ' Table and column names come only from the fixed strings in Kinds. User values travel as
        ' parameters.
        If CHB_D1.Checked Then SQL &= " AND " & K(2) & " Between @Date1 AND @Date2"
        If CHB_Code.Checked Then SQL &= " AND " & K(3) & " Between @Code1 AND @Code2"
        ' M_HG has no account column, so when the account range is ticked, pensions are still
        ' taken across all accounts.
        If CHB_Radif.Checked AndAlso K(5) <> Nothing Then SQL &= " AND " & K(5) & " Between @HS1 AND @HS2"
        ' All six parameters are added whether or not their box is ticked, so the statement finds
        ' whichever ones its clauses name.
        Params.Add("@Date1", SqlDbType.VarChar, Z_Date_Az_D1.Text, False, 0)
        Params.Add("@Date2", SqlDbType.VarChar, Z_Date_Ta_D1.Text, False, 0)
        Params.Add("@Code1", SqlDbType.BigInt, txtCode1.Z_Val, False, 0)
        Params.Add("@Code2", SqlDbType.BigInt, txtCode2.Z_Val, False, 0)
        Params.Add("@HS1", SqlDbType.Int, Z_Hesab1.Val_ID(), False, 0)
        Params.Add("@HS2", SqlDbType.Int, Z_Hesab2.Val_ID(), False, 0)
        Return SQL
    End Function

    Private Function Check_Filter() As Boolean
        If CHB_Radif.Checked Then
            If Z_Hesab1.Check_Validate() = False Then Return False
            If Z_Hesab2.Check_Validate() = False Then Return False
        End If
        If CHB_Code.Checked Then
            If txtCode1.Check_Validate(Nothing) = False Then Return False
            If txtCode2.Check_Validate(Nothing) = False Then Return False
        End If
        ' Kinds is rebuilt on each call; a count of 0 means no kind box is ticked.
        If Kinds.Count = 0 Then
            E_Error.MDL_MsgBox("هیچ نوع سندی انتخاب نشده است", ESH.Error.ESH_Error.Noe_Msgbox.Warning, Me.Text)
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Shows, for each kind ticked, how many records and what amount the filters take.
    ''' </summary>
    Public Sub CmdReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdReport.Click
        If Check_Filter() = False Then Exit Sub
        Dim Params As New ESH.Data.Databank.ESH_ParametrCollection
        Dim SQL As String = ""
        For Each K As String() In Kinds()
            ' Each kind adds exactly one row. Count(*) with ISNULL(Sum,0) returns a row even when
            ' nothing matches, showing 0 records and 0 amount.
            If SQL <> "" Then SQL &= " Union All "
            ' The N prefix keeps the Persian caption as Unicode text.
            SQL &= "Select N'" & K(0) & "' as [نوع سند],Count(*) as [تعداد],ISNULL(Sum(" & K(4) & "),0) as [مبلغ] From " & K(1) & Filter(K, Params)
        Next
        Dim DT As New DataTable
        If E_Data.Open_Data(Me, DT, SQL, Params.Params, True) = False Then Exit Sub
        DGV_Sanad.DataSource = DT
    End Sub

    ''' <summary>
    ''' Marks the records the filters take as sent to accounting, in one transaction.
    ''' </summary>
    Public Sub Cmd_BGN_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Cmd_BGN.Click
        If Check_Filter() = False Then Exit Sub
        If E_Error.MDL_MsgBox("اسناد صادر شده بایگانی شود؟", ESH.Error.ESH_Error.Noe_Msgbox.Yes_No, Me.Text) <> MsgBoxResult.Yes Then Exit Sub
        ' One transaction covers every kind, so a failing update rolls back the kinds already
        ' marked.
        If E_Data.Begin_Transaction("M_Sanad" & MdlsLock.ID_SYS_TMP) = False Then Exit Sub
        For Each K As String() In Kinds()
            ' A fresh collection for each kind, because each update runs as its own statement.
            Dim Params As New ESH.Data.Databank.ESH_ParametrCollection
            Dim SQL As String = "Update " & K(1) & " Set ACC_BGN = 2" & Filter(K, Params)
            If E_Data.ExecuteNonquery(Me, SQL, CommandType.Text, Params.Params, True, 0) = False Then
                E_Data.RollBack_Transaction(Me, "M_Sanad" & MdlsLock.ID_SYS_TMP)
                Exit Sub
            End If
        Next
        If E_Data.Commit_Transaction("M_Sanad" & MdlsLock.ID_SYS_TMP) = False Then Exit Sub
        ' The log gets "0" because this action covers many records rather than one code.
        E_Public.User_Log(ESH.Public.User.ZS_User_Log.Save, "0", Me.Text)
        E_Error.MDL_MsgBox("اسناد با موفقیت بایگانی شد", ESH.Error.ESH_Error.Noe_Msgbox.Reload, "", ESH.Error.ESH_Error.Noe_Button.OK)
        Me.DialogResult = Windows.Forms.DialogResult.Yes
    End Sub
End Class

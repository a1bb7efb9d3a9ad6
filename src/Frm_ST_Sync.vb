Imports System.Data.SqlClient
Imports System.Globalization
''' <summary>
''' The Sync button drives everything: it reads the server's time, sends when CHB_Send is checked,
''' and receives only after a send that returned True. The User_GetUpdate times therefore advance
''' only for the steps that finished.
''' </summary>
Public Class Frm_ST_Sync
    ' What a branch sends: its payments to and from other branches (Type_Bed 6 / Type_Bes 5, the S_Sync_Maly
    ' list of the receiving branch), the needy families it transfers (M_Transfer with the family's M_Madad,
    ' M_Afrad and attachment rows) and its new attachments (Atach_Load_Sync). What it receives: the other
    ' branches' payments and the families transferred to it, which get new file codes after its largest one
    ' and a row in M_Transfer_Get. User_GetUpdate keeps the times: 1 data sent, 2 data received (the server's
    ' time), 3 attachments sent.
    Private Const Sync_Where As String = "(Type_Bed = 6 OR Type_Bes = 5)"
    ''' <summary>
    ''' Passed to _Get_Update_New as the first argument of every receive request.
    ''' </summary>
    Private Const Soft_Name As String = "Renbeno"
    ''' <summary>
    ''' Attachments live in another database under this three-part name. Send_Data reads a
    ''' transferred family's attachments from it, and Table_Of maps an incoming item named "E_Atach"
    ''' to it.
    ''' </summary>
    Private Const E_Atach_Table As String = "E_Atachment.dbo.E_Atach"
    ''' <summary>
    ''' Only sets the first state of CHB_Send in Frm_Load; the user can still change the check box
    ''' before syncing.
    ''' </summary>
    Private IS_Send As Boolean

    ''' <summary>IS_Send: the branch also sends its own data (the Sync button); the menu only receives.</summary>
    Public Sub New(ByVal IS_Send As Boolean)
        Me.IS_Send = IS_Send
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Private Sub Frm_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        txtUrl.Text = My.Settings.Renbeno_Sync_Server_WS_Data
        txtUser.Text = Code_Shobe
        CHB_Send.Checked = IS_Send
        CHB_Recive.Checked = True
    End Sub

    Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Dispose()
    End Sub

    Private Sub Log(ByVal Matn As String)
        txtLog.AppendText(Matn & vbCrLf)
    End Sub

    ''' <summary>
    ''' Val turns a non-numeric branch code into 0, so it is refused here along with zero and
    ''' negative codes. The button stays disabled for the whole run and the Finally block turns it
    ''' back on.
    ''' </summary>
    Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        If Val(txtUser.Text) <= 0 Then
            E_Error.MDL_MsgBox("كد شعبه را وارد كنيد", ESH.Error.ESH_Error.Noe_Msgbox.Warning, "", ESH.Error.ESH_Error.Noe_Button.OK)
            Exit Sub
        End If
        txtLog.Clear()
        CmdSave.Enabled = False
        E_Public.Mdl_Wait(Me, "در حال همگام سازی با سرور...")
        Try
            Dim WS As New Sync_Server.WS_Data With {.Url = txtUrl.Text}
            ' The server's time is read before anything is sent or received, so the mark saved for
            ' kind 2 is taken before the request.
            Dim Server_Date As String = WS._Get_Date()
            ' AndAlso calls Send_Data only when sending is checked. A False result leaves the Try,
            ' which skips the receive and the final log line.
            If CHB_Send.Checked AndAlso Send_Data(WS) = False Then Exit Try
            If CHB_Recive.Checked Then Recive_Data(WS, Server_Date)
            Log("همگام سازی پایان یافت")
        Catch ex As Exception
            Log("خطا: " & ex.Message)
            E_Error.MDL_MsgBox("همگام سازی با سرور انجام نشد" & vbNewLine & ex.Message, ESH.Error.ESH_Error.Noe_Msgbox.Error_Box, "", ESH.Error.ESH_Error.Noe_Button.OK)
        Finally
            E_Public.Mdl_Wait_Remove(Me)
            CmdSave.Enabled = True
        End Try
    End Sub

    Private Shared Function Param(ByVal Name As String, ByVal Value As Object, Optional ByVal Type As Type = Nothing) As SqlParameter
        Dim P As New SqlParameter(Name, If(Value, DBNull.Value))
        If Type Is GetType(Byte()) Then
            P.SqlDbType = SqlDbType.VarBinary
        ElseIf Type IsNot Nothing Then
            Select Case System.Type.GetTypeCode(Type)
                Case TypeCode.Int64 : P.SqlDbType = SqlDbType.BigInt
                Case TypeCode.Int32 : P.SqlDbType = SqlDbType.Int
                Case TypeCode.Int16 : P.SqlDbType = SqlDbType.SmallInt
                Case TypeCode.Byte : P.SqlDbType = SqlDbType.TinyInt
                Case TypeCode.Boolean : P.SqlDbType = SqlDbType.Bit
                Case TypeCode.Decimal : P.SqlDbType = SqlDbType.Money
                Case TypeCode.Double : P.SqlDbType = SqlDbType.Float
                Case TypeCode.Single : P.SqlDbType = SqlDbType.Real
                Case TypeCode.DateTime : P.SqlDbType = SqlDbType.DateTime
                Case Else : P.SqlDbType = SqlDbType.NVarChar
            End Select
        End If
        Return P
    End Function

    ''' <summary>
    ''' Callers never check for failure because this throws. TableName is set here because New_Item
    ''' sends it as Name_Table, and the receiver picks the target table by that name.
    ''' </summary>
    Private Function Load_Table(ByVal Name_Table As String, ByVal SQL As String, ByVal ParamArray Prs() As SqlParameter) As DataTable
        Dim DT As New DataTable
        If E_Data.Open_Data(Me, DT, SQL, Prs, True) = False Then Throw New ApplicationException("خواندن " & Name_Table)
        DT.TableName = Name_Table
        Return DT
    End Function

    ''' <summary>The time of the last sync of a kind (1 data sent, 2 data received, 3 attachments sent); 1900 when none.</summary>
    Private Function Last_Date(ByVal Noe_Update As Integer) As Date
        ' Save_Date only ever inserts, so the latest time of a kind is the Max over all of its
        ' rows.
        Dim DT As DataTable = Load_Table("User_GetUpdate", "Select Max(Date_Update) From User_GetUpdate Where Noe_Update = @Noe", Param("@Noe", Noe_Update))
        ' When a kind has never synced, the result is 1900-01-01, which is earlier than any
        ' Date_Update, so the first send takes every matching row. Recive_Data turns this date
        ' into an empty string.
        If DT.Rows.Count = 0 OrElse IsDBNull(DT.Rows(0)(0)) Then Return New Date(1900, 1, 1)
        Return DT.Rows(0)(0)
    End Function

    Private Sub Save_Date(ByVal Noe_Update As Integer, ByVal xDate As Date)
        ' The result of the insert is ignored, so a failed insert leaves the earlier time in
        ' place.
        E_Data.ExecuteNonquery(Me, "Insert Into User_GetUpdate (Noe_Update, Date_Update) Values (@Noe, @Date)", CommandType.Text,
                               {Param("@Noe", Noe_Update), Param("@Date", xDate, GetType(Date))}, True)
    End Sub

    ''' <summary>
    ''' The table is written with its schema so that ReadXml on the receiving side recovers the
    ''' column types, which Save_Rows then uses to type its parameters.
    ''' </summary>
    Private Function New_Item(ByVal DT As DataTable, ByVal Name_Key As String, ByVal Noe_Sync As Integer, ByVal Code_Shobe_To As Integer, ByVal Code_Transfer As Long) As Sync_Class
        Dim SW As New IO.StringWriter
        DT.WriteXml(SW, XmlWriteMode.WriteSchema)
        Return New Sync_Class With {.Code_Shobe = Val(txtUser.Text), .Code_Shobe_To = Code_Shobe_To, .Noe_Sync = Noe_Sync, .Name_Table = DT.TableName,
            .Name_Key = Name_Key, .Code_Transfer = Code_Transfer, .Date_Sync = MeDate, .Count_Row = DT.Rows.Count, .Data_Table = SW.ToString}
    End Function

    Private Function Send_Data(ByVal WS As Sync_Server.WS_Data) As Boolean
        Dim Code_S As Integer = Val(txtUser.Text), Err As String = ""
        ' The database clock is read before the rows are selected. The next send filters on
        ' Date_Update > this time, so a row changed while this run is in progress is sent again
        ' next time.
        Dim Now_DB As Date = E_Data.Find_Data(Me, "Select getdate()")
        Dim Last As Date = Last_Date(1)
        Dim Items As New List(Of Sync_Class)
        Dim DT As DataTable = Load_Table("S_Pardakht", "Select * From S_Pardakht Where " & Sync_Where & " AND Code_Shobe = @Code_Shobe AND Date_Update > @Last",
                                         Param("@Code_Shobe", Code_S), Param("@Last", Last, GetType(Date)))
        ' All of the branch's changed payments travel as one item with Noe_Sync 1 and no target
        ' branch (0).
        If DT.Rows.Count > 0 Then Items.Add(New_Item(DT, "Code_S_Pardakht", 1, 0, 0))
        Dim TR As DataTable = Load_Table("M_Transfer", "Select * From M_Transfer Where Code_Shobe = @Code_Shobe AND Date_Update > @Last",
                                         Param("@Code_Shobe", Code_S), Param("@Last", Last, GetType(Date)))
        ' Each transfer becomes four items that share Noe_Sync 2, the target branch and
        ' Code_Transfer. The receiver groups items by sending branch and Code_Transfer, so these
        ' four stay together. Clone plus ImportRow builds a one-row table with the same schema.
        For Each R As DataRow In TR.Rows
            Dim One As DataTable = TR.Clone
            One.ImportRow(R)
            ' Val of ToString turns a DBNull Code_Shobe_List or Code_M into 0.
            Dim To_S As Integer = Val(R("Code_Shobe_List").ToString), Code_T As Long = R("Code_Transfer"), Code_M As Long = Val(R("Code_M").ToString)
            Items.Add(New_Item(One, "Code_Transfer", 2, To_S, Code_T))
            Items.Add(New_Item(Load_Table("M_Madad", "Select * From M_Madad Where Code_M = @Code_M", Param("@Code_M", Code_M)), "Code_M", 2, To_S, Code_T))
            Items.Add(New_Item(Load_Table("M_Afrad", "Select * From M_Afrad Where Code_M = @Code_M", Param("@Code_M", Code_M)), "Code_MA", 2, To_S, Code_T))
            ' This item holds both the family's own attachments and its members' attachments. Its
            ' key is empty, so Save_Rows inserts these rows without looking for an existing one.
            Items.Add(New_Item(Load_Table("E_Atach", "Select * From " & E_Atach_Table & " Where (Table_Name = 'M_Madad' AND ID_Data = @Code_M) OR " &
                "(Table_Name Like 'M_Afrad%' AND ID_Data In (Select Code_MA From M_Afrad Where Code_M = @Code_M))", Param("@Code_M", Code_M)), "", 2, To_S, Code_T))
        Next
        ' When there are no items, nothing is sent, but the count is still logged and the kind 1
        ' time is still saved.
        If Items.Count > 0 AndAlso WS._Send_Data(Mdls_Web_Pack.Pack(Items.ToArray), txtUser.Text, txtPass.Text, Err) = False Then
            Log("ارسال اطلاعات انجام نشد: " & Err)
            Return False
        End If
        Log(DT.Rows.Count & " سند بین شعب و " & TR.Rows.Count & " پرونده انتقالی به سرور ارسال شد")
        ' The data time is saved before the attachments are sent, so a failed attachment send does
        ' not resend the data next run.
        Save_Date(1, Now_DB)

        Dim DA As New DataTable
        If Atach_Load_Sync(Me, DA) = False Then Return False
        If DA.Rows.Count > 0 Then
            ' A missing DateFile falls back to the database time, and a missing Data becomes
            ' Nothing.
            Dim Atachs As Sync_Atach() = DA.Rows.Cast(Of DataRow).Select(Function(A) New Sync_Atach With {.Code_Shobe = Code_S, .ID_Atach = A("ID_Atach"),
                .Table_Name = A("Table_Name").ToString, .ID_Data = Val(A("ID_Data").ToString), .FileName = A("FileName").ToString, .NoeFile = Val(A("NoeFile").ToString),
                .ISK = A("ISK").ToString, .DateFile = If(IsDBNull(A("DateFile")), Now_DB, A("DateFile")), .Data = If(IsDBNull(A("Data")), Nothing, A("Data"))}).ToArray
            If WS._Send_Atach(Mdls_Web_Pack.Pack(Atachs), txtUser.Text, txtPass.Text, Err) = False Then
                Log("ارسال پیوستها انجام نشد: " & Err)
                Return False
            End If
        End If
        Log(DA.Rows.Count & " پیوست به سرور ارسال شد")
        Save_Date(3, Now_DB)
        Return True
    End Function

    Private Sub Recive_Data(ByVal WS As Sync_Server.WS_Data, ByVal Server_Date As String)
        Dim Last As Date = Last_Date(2)
        ' A receive that has never run sends an empty string; otherwise the time is sent in a
        ' fixed invariant-culture format with milliseconds.
        Dim Last_S As String = If(Last.Year <= 1900, "", Last.ToString("yyyy-MM-dd HH:mm:ss.fff", CultureInfo.InvariantCulture))
        ' Appending "" turns a NULL maximum (an empty M_Madad) into "", which Val reads as 0.
        Dim MaxMadad As Long = Val(E_Data.Find_Data(Me, "Select Max(Code_M) From M_Madad") & "")
        Dim Items() As Sync_Class = Mdls_Web_Pack.UnPack(Of Sync_Class)(WS._Get_Update_New(Soft_Name, txtUser.Text, txtPass.Text, Last_S, MaxMadad))
        Dim N_Row, N_Skip As Integer
        ' Payments go through the normal update-or-insert rule. N_Row and N_Skip are passed ByRef
        ' and add up across all items.
        For Each It As Sync_Class In Items.Where(Function(x) x.Noe_Sync <> 2)
            Save_Rows(It, False, 0, N_Row, N_Skip)
        Next
        Log(N_Row & " سند از شعب دیگر دریافت شد" & If(N_Skip > 0, " و " & N_Skip & " سند با كد تكراری كنار گذاشته شد", ""))
        ' The key joins the sending branch and the transfer code, for example "3/12", so each
        ' group holds one family's items.
        For Each G In Items.Where(Function(x) x.Noe_Sync = 2).GroupBy(Function(x) x.Code_Shobe & "/" & x.Code_Transfer)
            Get_Transfer(G.ToList)
        Next
        ' The receive time is saved only after every item has been handled. An exception before
        ' this point leaves the old time, so the next run asks for the same data again.
        Save_Date(2, Date.Parse(Server_Date, CultureInfo.InvariantCulture))
    End Sub

    ''' <summary>The whitelisted tables a branch may receive, with the name the program reaches them by.</summary>
    Private Shared Function Table_Of(ByVal Name_Table As String) As String
        ' Any other name returns "", and Save_Rows then ignores that item.
        Select Case Name_Table
            Case "S_Pardakht", "M_Madad", "M_Afrad", "M_Transfer" : Return Name_Table
            Case "E_Atach" : Return E_Atach_Table
        End Select
        Return ""
    End Function

    ''' <summary>Writes the rows of an item: a row of the same branch is updated, a new one inserted; a code that
    ''' another branch's (or this branch's) row already holds is skipped. Only_New inserts every row (a transfer).</summary>
    Private Sub Save_Rows(ByVal It As Sync_Class, ByVal Only_New As Boolean, ByVal Code_Shobe_New As Long, ByRef N_Row As Integer, ByRef N_Skip As Integer)
        Dim Table As String = Table_Of(It.Name_Table)
        ' An unknown table or an empty payload is skipped without touching the counters.
        If Table = "" OrElse String.IsNullOrEmpty(It.Data_Table) Then Exit Sub
        Dim DT As New DataTable
        DT.ReadXml(New IO.StringReader(It.Data_Table))
        ' The Where 1 = 0 query returns only the local columns. Only columns present on both sides
        ' are written, and ID_Atach is never written.
        Dim Local As DataTable = Load_Table(It.Name_Table, "Select * From " & Table & " Where 1 = 0")
        Dim Cols As List(Of DataColumn) = DT.Columns.Cast(Of DataColumn).Where(Function(c) Local.Columns.Contains(c.ColumnName) AndAlso c.ColumnName <> "ID_Atach").ToList
        ' The key is empty for attachments and whenever the local table lacks the key column; in
        ' both cases every row is inserted.
        Dim Key As String = If(Cols.Any(Function(c) c.ColumnName = It.Name_Key), It.Name_Key, "")
        For Each R As DataRow In DT.Rows
            ' For a transfer, the row is moved to this branch before its parameters are built.
            If Code_Shobe_New > 0 AndAlso DT.Columns.Contains("Code_Shobe") Then R("Code_Shobe") = Code_Shobe_New
            Dim Prs As New List(Of SqlParameter)
            For i As Integer = 0 To Cols.Count - 1
                Prs.Add(Param("@P" & i, R(Cols(i)), Cols(i).DataType))
            Next
            Dim SQL As String = "Insert Into " & Table & " ([" & String.Join("],[", Cols.Select(Function(c) c.ColumnName)) & "]) Values (" &
                String.Join(",", Cols.Select(Function(c, i) "@P" & i)) & ")"
            If Key <> "" Then
                Dim Old As DataTable = Load_Table(It.Name_Table, "Select * From " & Table & " Where [" & Key & "] = @K", Param("@K", R(Key), DT.Columns(Key).DataType))
                If Old.Rows.Count > 0 Then
                    ' For example, take incoming payment 50 from branch 3. If local row 50 belongs
                    ' to branch 3, it is updated; if it belongs to branch 2, it is skipped. A
                    ' transfer (Only_New) skips any code that already exists.
                    If Only_New OrElse Not Old.Columns.Contains("Code_Shobe") OrElse Old.Rows(0)("Code_Shobe").ToString <> R("Code_Shobe").ToString Then
                        N_Skip += 1
                        Continue For
                    End If
                    ' The update rewrites every shared column, including the key itself, and finds
                    ' the row by @K.
                    SQL = "Update " & Table & " Set " & String.Join(",", Cols.Select(Function(c, i) "[" & c.ColumnName & "] = @P" & i)) & " Where [" & Key & "] = @K"
                    Prs.Add(Param("@K", R(Key), DT.Columns(Key).DataType))
                End If
            End If
            ' A failed write throws, which ends the whole receive; rows written before it stay in
            ' the table.
            If E_Data.ExecuteNonquery(Me, SQL, CommandType.Text, Prs.ToArray, True) = False Then Throw New ApplicationException("ذخیره " & It.Name_Table)
            N_Row += 1
        Next
    End Sub

    ''' <summary>A family another branch transferred to this one: its rows (already under the new file code the
    ''' server gave), and a row in M_Transfer_Get with the sending branch's code and its old file code.</summary>
    Private Sub Get_Transfer(ByVal G As List(Of Sync_Class))
        ' A group that lacks either the M_Transfer item or the M_Madad item is ignored completely.
        Dim TR As Sync_Class = G.FirstOrDefault(Function(x) x.Name_Table = "M_Transfer")
        Dim MM As Sync_Class = G.FirstOrDefault(Function(x) x.Name_Table = "M_Madad")
        If TR Is Nothing OrElse MM Is Nothing Then Exit Sub
        Dim T As New DataTable, M As New DataTable
        T.ReadXml(New IO.StringReader(TR.Data_Table))
        M.ReadXml(New IO.StringReader(MM.Data_Table))
        If T.Rows.Count = 0 OrElse M.Rows.Count = 0 Then Exit Sub
        Dim N_Row, N_Skip As Integer
        ' The M_Madad item is saved first and the others after it, every row as a new insert under
        ' this branch; the M_Transfer item itself is never saved.
        For Each It As Sync_Class In G.Where(Function(x) x.Name_Table <> "M_Transfer").OrderBy(Function(x) If(x Is MM, 0, 1))
            Save_Rows(It, True, Val(txtUser.Text), N_Row, N_Skip)
        Next
        ' One skipped row marks the family as already received, so no M_Transfer_Get row is added.
        If N_Skip > 0 Then Log("پرونده " & T.Rows(0)("Code_M").ToString & " از شعبه " & TR.Code_Shobe & " قبلا دریافت شده است") : Exit Sub
        Dim Prs As New ESH.Data.Databank.ESH_ParametrCollection
        Prs.Add("@Code_Get", SqlDbType.Int, E_Data.Max_Data(Me, "M_Transfer_Get", "Code_Get"))
        Prs.Add("@Date_Get", SqlDbType.VarChar, MeDate)
        Prs.Add("@Date_Send", SqlDbType.VarChar, T.Rows(0)("Date_Transfer"))
        ' Code_M_First is the sender's code taken from the transfer row, while Code_M is the code
        ' on the M_Madad row as it arrived.
        Prs.Add("@Code_M_First", SqlDbType.Int, T.Rows(0)("Code_M"))
        Prs.Add("@Code_M", SqlDbType.Int, M.Rows(0)("Code_M"))
        Prs.Add("@Code_Shobe_First", SqlDbType.Int, TR.Code_Shobe)
        Prs.Add("@Code_SL_Transfer", SqlDbType.Int, T.Rows(0)("Code_SL_Transfer"))
        Prs.Add("@Matn_Get", SqlDbType.VarChar, T.Rows(0)("Matn_Transfer"))
        Prs.Add("@Code_User", SqlDbType.Int, E_User.z_User.Code_User)
        Prs.Add("@Code_Shobe", SqlDbType.Int, Val(txtUser.Text))
        Prs.Add("@Save_Setting", SqlDbType.VarChar, Mdls_Amval.Save_Setting())
        ' A failed insert here is not thrown; it only leaves out the log line.
        If E_Data.ExecuteNonquery(Me, "Insert Into M_Transfer_Get (Code_Get, Date_Get, Date_Send, Code_M_First, Code_M, Code_Shobe_First, Code_SL_Transfer, Matn_Get, BGN, Code_User, Date_Update, Save_Setting, Code_Shobe, Level_U) " &
            "Values (@Code_Get, @Date_Get, @Date_Send, @Code_M_First, @Code_M, @Code_Shobe_First, @Code_SL_Transfer, @Matn_Get, 1, @Code_User, getdate(), @Save_Setting, @Code_Shobe, 0)", Prs, True) Then
            Log("پرونده " & T.Rows(0)("Code_M").ToString & " از شعبه " & TR.Code_Shobe & " با كد " & M.Rows(0)("Code_M").ToString & " دریافت شد")
        End If
    End Sub
End Class

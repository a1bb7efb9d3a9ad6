' Stand-in for the maker's ESH.Data.Databank: the program's SQL Server access (through System.Data.SqlClient),
' its settings file, database creation, queries, commands and transactions.
Imports System.Data.SqlClient
Imports System.IO
Imports System.Text.RegularExpressions
Imports ESH.Error

Namespace ESH.Data

    Public Class Databank

        ''' <summary>Named, typed parameters for ExecuteNonquery and Open_Data.</summary>
        Public Class ESH_ParametrCollection
            Private ReadOnly xList As New List(Of SqlParameter)

            ''' <summary>Adds (or replaces) a parameter. Nothing/DBNull goes as NULL when IS_Null, else as the type's
            ''' empty value (0, False, ""); the value is converted to the type. Text goes as Unicode so Persian survives.</summary>
            Public Sub Add(ByVal Name As String, ByVal Type As SqlDbType, ByVal Value As Object, Optional ByVal IS_Null As Boolean = False, Optional ByVal Size As Integer = 0)
                Select Case Type
                    Case SqlDbType.VarChar : Type = SqlDbType.NVarChar
                    Case SqlDbType.Char : Type = SqlDbType.NChar
                    Case SqlDbType.Text : Type = SqlDbType.NText
                End Select
                Dim P As New SqlParameter(Name, Type) With {.Value = Z_Value(Type, Value, IS_Null)}
                If Size > 0 Then P.Size = Size
                xList.RemoveAll(Function(x) String.Equals(x.ParameterName, Name, StringComparison.OrdinalIgnoreCase))
                xList.Add(P)
            End Sub

            Public ReadOnly Property Params As SqlParameter()
                Get
                    Return xList.ToArray
                End Get
            End Property

            Private Shared Function Z_Value(ByVal Type As SqlDbType, ByVal Value As Object, ByVal IS_Null As Boolean) As Object
                If TypeOf Value Is String AndAlso Value.ToString.Trim = "" AndAlso Z_Is_Number(Type) Then Value = Nothing
                If Value Is Nothing OrElse TypeOf Value Is DBNull Then
                    If IS_Null Then Return DBNull.Value
                    If Z_Is_Number(Type) Then Value = 0
                    If Type = SqlDbType.Bit Then Return False
                    If Type = SqlDbType.NVarChar OrElse Type = SqlDbType.NChar OrElse Type = SqlDbType.NText Then Return ""
                    If Value Is Nothing Then Return DBNull.Value
                End If
                If TypeOf Value Is String AndAlso Z_Is_Number(Type) Then Value = Val(Value.ToString.Replace(",", ""))
                ' A ticked box goes as 1 (VB's True is -1, which CByte makes 255), as SqlClient converts it.
                If TypeOf Value Is Boolean AndAlso Z_Is_Number(Type) Then Value = If(CBool(Value), 1, 0)
                Select Case Type
                    Case SqlDbType.BigInt : Return CLng(Value)
                    Case SqlDbType.Int : Return CInt(Value)
                    Case SqlDbType.SmallInt : Return CShort(Value)
                    Case SqlDbType.TinyInt : Return CByte(Value)
                    Case SqlDbType.Decimal, SqlDbType.Money, SqlDbType.SmallMoney : Return CDec(Value)
                    Case SqlDbType.Float : Return CDbl(Value)
                    Case SqlDbType.Real : Return CSng(Value)
                    Case SqlDbType.Bit
                        If TypeOf Value Is String AndAlso IsNumeric(Value) Then Return Val(Value) <> 0
                        Return CBool(Value)
                    Case SqlDbType.NVarChar, SqlDbType.NChar, SqlDbType.NText
                        If TypeOf Value Is [Enum] Then Return Convert.ToInt64(Value).ToString
                        Return CStr(Value)
                End Select
                Return Value
            End Function

            Private Shared Function Z_Is_Number(ByVal Type As SqlDbType) As Boolean
                Select Case Type
                    Case SqlDbType.BigInt, SqlDbType.Int, SqlDbType.SmallInt, SqlDbType.TinyInt, SqlDbType.Decimal,
                         SqlDbType.Money, SqlDbType.SmallMoney, SqlDbType.Float, SqlDbType.Real
                        Return True
                End Select
                Return False
            End Function
        End Class

        ''' <summary>The error box of the last Databank made; BackUP reports through it.</summary>
        Friend Shared Z_Error As ESH_Error

        Private ReadOnly E_Public As ESH.Public.Poblic
        Private ReadOnly E_Error As ESH_Error
        Private ReadOnly Time_Out As Integer
        Private ReadOnly IS_Trusted As Boolean
        Private _Con As SqlConnection
        Private _db_Name, _db_ServerName, _db_UserName, _db_Password As String
        Private _IS_Server As Boolean
        Private ReadOnly Tran_Names As New List(Of String)

        Public Sub New(ByVal db_Name As String, ByVal db_UserName As String, ByVal db_Password As String, ByVal E_Public As ESH.Public.Poblic,
                       ByVal E_Error As ESH_Error, Optional ByVal Time_Out As Integer = 300, Optional ByVal IS_Trusted As Boolean = False)
            _db_Name = db_Name
            _db_UserName = db_UserName
            _db_Password = db_Password
            Me.E_Public = E_Public
            Me.E_Error = E_Error
            Me.Time_Out = Time_Out
            Me.IS_Trusted = IS_Trusted
            Z_Error = E_Error
        End Sub

        Public ReadOnly Property Con As SqlConnection
            Get
                Return _Con
            End Get
        End Property
        Public ReadOnly Property db_Name As String
            Get
                Return _db_Name
            End Get
        End Property
        ''' <summary>The server as the connection string names it: "address,port".</summary>
        Public ReadOnly Property db_ServerName As String
            Get
                Return _db_ServerName
            End Get
        End Property
        Public ReadOnly Property db_UserName As String
            Get
                Return _db_UserName
            End Get
        End Property
        Public ReadOnly Property db_Password As String
            Get
                Return _db_Password
            End Get
        End Property
        ''' <summary>Whether the server runs on this computer (so its folders are this computer's).</summary>
        Public ReadOnly Property IS_Server As Boolean
            Get
                Return _IS_Server
            End Get
        End Property

        Friend Shared ReadOnly Property Program_Dir As String
            Get
                Return AppDomain.CurrentDomain.BaseDirectory
            End Get
        End Property

        Friend Function Z_Con_String(ByVal Database As String) As String
            Dim B As New SqlConnectionStringBuilder With {.DataSource = _db_ServerName, .InitialCatalog = Database, .Pooling = False,
                                                          .ConnectTimeout = 30, .PersistSecurityInfo = True}
            If IS_Trusted Then
                B.IntegratedSecurity = True
            Else
                B.UserID = _db_UserName
                B.Password = _db_Password
            End If
            Return B.ConnectionString
        End Function

        Private Sub Z_Err(ByVal ex As Exception, ByVal Meform As Object, ByVal IS_Msg As Boolean, ByVal Kar As String, ByVal Sql As String)
            If E_Error IsNot Nothing Then E_Error.Error_Box(ex, Meform, IS_Msg, Kar, Sql)
        End Sub

        ''' <summary>Reads the server's address and port from "Setting/Server.ini" in the program folder (lines
        ''' Server=... and Port=...) and connects Con to the server. False when the file is missing or the server
        ''' can't be reached.</summary>
        Public Function Dir_Server(ByVal ID_Server As Integer) As Boolean
            Dim Ini As String = Path.Combine(Program_Dir, "Setting", "Server.ini")
            If Not File.Exists(Ini) Then
                If E_Error IsNot Nothing Then E_Error.MDL_MsgBox("فایل تنظیمات سرور یافت نشد" & vbCrLf & Ini, ESH_Error.Noe_Msgbox.Error_Box, "اتصال به سرور")
                Return False
            End If
            Dim Server As String = "", Port As String = ""
            For Each Line As String In File.ReadAllLines(Ini)
                Dim i As Integer = Line.IndexOf("="c)
                If i <= 0 Then Continue For
                Select Case Line.Substring(0, i).Trim.ToLowerInvariant
                    Case "server" : Server = Line.Substring(i + 1).Trim
                    Case "port" : Port = Line.Substring(i + 1).Trim
                End Select
            Next
            If Server = "" Then
                If E_Error IsNot Nothing Then E_Error.MDL_MsgBox("نشانی سرور در فایل تنظیمات نیامده است" & vbCrLf & Ini, ESH_Error.Noe_Msgbox.Error_Box, "اتصال به سرور")
                Return False
            End If
            _db_ServerName = Server & If(Port <> "", "," & Port, "")
            _IS_Server = {"127.0.0.1", "::1", "localhost", ".", "(local)", Environment.MachineName.ToLowerInvariant}.Contains(Server.ToLowerInvariant)
            Return Z_Connect("master", Nothing)
        End Function

        ''' <summary>Connects Con to a database (closing the connection it had).</summary>
        Private Function Z_Connect(ByVal Database As String, ByVal Meform As Object) As Boolean
            Try
                Dim New_Con As New SqlConnection(Z_Con_String(Database))
                New_Con.Open()
                If _Con IsNot Nothing Then _Con.Dispose()
                _Con = New_Con
                Return True
            Catch ex As Exception
                Z_Err(ex, Meform, True, "اتصال به سرور " & _db_ServerName, Database)
                Return False
            End Try
        End Function

        ''' <summary>Opens the database Name, first creating it from "<program folder><Sub><FileName>.sql" when it is
        ''' missing (the script is split into batches on lines that are just GO), then connects Con to it.</summary>
        Public Function Database_Open(ByVal Name As String, ByVal FileName As String, ByVal [Sub] As String, Optional ByVal IS_Msg As Boolean = True, Optional ByVal Meform As Object = Nothing) As Boolean
            If String.IsNullOrEmpty(_db_ServerName) Then Return False
            Dim Created As Boolean = False
            Try
                Using M As New SqlConnection(Z_Con_String("master"))
                    M.Open()
                    Dim Exists As Boolean
                    Using Cmd As New SqlCommand("SELECT DB_ID(@Name)", M)
                        Cmd.Parameters.Add("@Name", SqlDbType.NVarChar, 128).Value = Name
                        Exists = Not IsDBNull(Cmd.ExecuteScalar)
                    End Using
                    If Not Exists Then
                        Dim Script As String = Path.Combine(Program_Dir, If([Sub], "").Replace("\"c, "/"c).Trim("/"c), FileName & ".sql")
                        If Not File.Exists(Script) Then Throw New FileNotFoundException("فایل ساخت بانک اطلاعاتی یافت نشد: " & Script)
                        Using Cmd As New SqlCommand("CREATE DATABASE " & Z_Name(Name), M)
                            Cmd.ExecuteNonQuery()
                        End Using
                        Created = True
                        Using D As New SqlConnection(Z_Con_String(Name))
                            D.Open()
                            For Each Batch As String In Regex.Split(File.ReadAllText(Script), "^\s*GO\s*;?\s*$", RegexOptions.Multiline Or RegexOptions.IgnoreCase)
                                If Batch.Trim = "" Then Continue For
                                Using Cmd As New SqlCommand(Batch, D) With {.CommandTimeout = Time_Out}
                                    Cmd.ExecuteNonQuery()
                                End Using
                            Next
                        End Using
                    End If
                End Using
            Catch ex As Exception
                Z_Err(ex, Meform, IS_Msg, "ساخت بانک اطلاعاتی " & Name, "")
                If Created Then Z_Drop(Name)
                Return False
            End Try
            If Not Z_Connect(Name, Meform) Then Return False
            _db_Name = Name
            Return True
        End Function

        ''' <summary>Drops a database left half made, so the next start makes it again.</summary>
        Private Sub Z_Drop(ByVal Name As String)
            Try
                Using M As New SqlConnection(Z_Con_String("master")), Cmd As New SqlCommand("DROP DATABASE " & Z_Name(Name), M)
                    M.Open()
                    Cmd.ExecuteNonQuery()
                End Using
            Catch ex As Exception
            End Try
        End Sub

        ''' <summary>A table, column or database name in brackets (each part of a dotted name).</summary>
        Friend Shared Function Z_Name(ByVal Name As String) As String
            Return String.Join(".", Name.Split("."c).Select(Function(p) "[" & p.Trim.Trim("["c, "]"c).Replace("]", "]]") & "]"))
        End Function

        ''' <summary>A command on Con, inside the open transaction when there is one.</summary>
        Private Function Z_Command(ByVal Sql As String, ByVal CmdType As CommandType, ByVal Params As SqlParameter()) As SqlCommand
            If _Con Is Nothing Then Throw New InvalidOperationException("اتصال به سرور برقرار نیست")
            If _Con.State <> ConnectionState.Open Then _Con.Open()
            Dim Cmd As New SqlCommand(Sql, _Con) With {.CommandType = CmdType, .CommandTimeout = Time_Out}
            If Params IsNot Nothing Then Cmd.Parameters.AddRange(Params)
            Return Cmd
        End Function

        Private Shared Sub Z_Free(ByVal Cmd As SqlCommand)
            If Cmd Is Nothing Then Exit Sub
            Cmd.Parameters.Clear()   ' the same parameters may go to the next command
            Cmd.Dispose()
        End Sub

        ''' <summary>Runs a command; Affected gets the rows it touched. Errors go to E_Error (shown when IS_Msg) and give False.</summary>
        Public Function ExecuteNonquery(ByVal Meform As Object, ByVal Sql As String, Optional ByVal CmdType As CommandType = CommandType.Text,
                                        Optional ByVal Params As SqlParameter() = Nothing, Optional ByVal IS_Msg As Boolean = True,
                                        Optional ByRef Affected As Long = 0) As Boolean
            If String.IsNullOrEmpty(Sql) Then Return True   ' nothing to run: callers chain optional statements (Frm_K_G_Sodor_Dtl)
            Dim Cmd As SqlCommand = Nothing
            Try
                Cmd = Z_Command(Sql, CmdType, Params)
                Affected = Cmd.ExecuteNonQuery()
                Return True
            Catch ex As Exception
                Z_Err(ex, Meform, IS_Msg, "ExecuteNonquery", Sql)
                Return False
            Finally
                Z_Free(Cmd)
            End Try
        End Function

        ''' <summary>The same with the parameters of a collection, as the chat form calls it.</summary>
        Public Function ExecuteNonquery(ByVal Meform As Object, ByVal Sql As String, ByVal Params As ESH_ParametrCollection, ByVal IS_Msg As Boolean) As Boolean
            Return ExecuteNonquery(Meform, Sql, CommandType.Text, Params.Params, IS_Msg)
        End Function

        ''' <summary>Runs a command, filling DT with what it returns when DT is given.</summary>
        Public Function Sql_Command(ByVal Meform As Object, ByVal Sql As String, Optional ByVal IS_Msg As Boolean = True,
                                    Optional ByVal TableName As String = "", Optional ByVal DT As DataTable = Nothing) As Boolean
            If DT IsNot Nothing Then Return Z_Fill(Meform, DT, Sql, Nothing, IS_Msg)
            Return ExecuteNonquery(Meform, Sql, CommandType.Text, Nothing, IS_Msg)
        End Function

        Private Function Z_Fill(ByVal Meform As Object, ByVal DT As DataTable, ByVal Sql As String, ByVal Params As SqlParameter(), ByVal IS_Msg As Boolean) As Boolean
            Dim Cmd As SqlCommand = Nothing
            Try
                Cmd = Z_Command(Sql, CommandType.Text, Params)
                DT.Reset()
                Using Ad As New SqlDataAdapter(Cmd)
                    Ad.Fill(DT)
                End Using
                Return True
            Catch ex As Exception
                Z_Err(ex, Meform, IS_Msg, "Open_Data", Sql)
                Return False
            Finally
                Z_Free(Cmd)
            End Try
        End Function

        Private Function Z_Fill_Set(ByVal Meform As Object, ByRef DS As DataSet, ByVal Sql As String, ByVal Params As SqlParameter(), ByVal IS_Msg As Boolean, ByVal TableName As String) As Boolean
            If DS Is Nothing Then DS = New DataSet
            If String.IsNullOrEmpty(TableName) Then TableName = "Table"
            Dim DT As DataTable = If(DS.Tables.Contains(TableName), DS.Tables(TableName), DS.Tables.Add(TableName))
            Return Z_Fill(Meform, DT, Sql, Params, IS_Msg)
        End Function

        ''' <summary>Fills DT with the rows of the query (DT is cleared first). False (and E_Error) when it fails.</summary>
        Public Function Open_Data(ByVal Meform As Object, ByRef DT As DataTable, ByVal Sql As String, Optional ByVal IS_Msg As Boolean = True, Optional ByVal TableName As String = "") As Boolean
            If DT Is Nothing Then DT = New DataTable
            If TableName <> "" Then DT.TableName = TableName
            Return Z_Fill(Meform, DT, Sql, Nothing, IS_Msg)
        End Function

        Public Function Open_Data(ByVal Meform As Object, ByRef DT As DataTable, ByVal Sql As String, ByVal Params As SqlParameter(), Optional ByVal IS_Msg As Boolean = True) As Boolean
            If DT Is Nothing Then DT = New DataTable
            Return Z_Fill(Meform, DT, Sql, Params, IS_Msg)
        End Function

        ''' <summary>Fills the table TableName ("Table" when none) of DS with the rows of the query.</summary>
        Public Function Open_Data(ByVal Meform As Object, ByRef DS As DataSet, ByVal Sql As String, Optional ByVal IS_Msg As Boolean = True, Optional ByVal TableName As String = "") As Boolean
            Return Z_Fill_Set(Meform, DS, Sql, Nothing, IS_Msg, TableName)
        End Function

        Public Function Open_Data(ByVal Meform As Object, ByRef DS As DataSet, ByVal Sql As String, ByVal Params As SqlParameter(), Optional ByVal IS_Msg As Boolean = True, Optional ByVal TableName As String = "") As Boolean
            Return Z_Fill_Set(Meform, DS, Sql, Params, IS_Msg, TableName)
        End Function

        ''' <summary>The first column of the first row; Nothing when there is no row, the value is NULL or the query fails.</summary>
        Public Function Find_Data(ByVal Meform As Object, ByVal Sql As String) As Object
            Dim V1, V2, V3, V4, V5, V6 As Object
            Return Find_Dual_Data(Meform, Sql, V1, V2, V3, V4, V5, V6)
        End Function

        ''' <summary>The first column of the first row; the next columns go to V1..V6 (NULL as Nothing). With no row
        ''' the V arguments are left as they were.</summary>
        Public Function Find_Dual_Data(ByVal Meform As Object, ByVal Sql As String, Optional ByRef V1 As Object = Nothing, Optional ByRef V2 As Object = Nothing,
                                       Optional ByRef V3 As Object = Nothing, Optional ByRef V4 As Object = Nothing, Optional ByRef V5 As Object = Nothing,
                                       Optional ByRef V6 As Object = Nothing) As Object
            Dim Cmd As SqlCommand = Nothing
            Try
                Cmd = Z_Command(Sql, CommandType.Text, Nothing)
                Dim Vals As Object() = Nothing
                Using R As SqlDataReader = Cmd.ExecuteReader()
                    If R.Read() Then
                        ReDim Vals(R.FieldCount - 1)
                        R.GetValues(Vals)
                    End If
                End Using
                If Vals Is Nothing Then Return Nothing
                For i As Integer = 0 To Vals.Length - 1
                    If TypeOf Vals(i) Is DBNull Then Vals(i) = Nothing
                Next
                If Vals.Length > 1 Then V1 = Vals(1)
                If Vals.Length > 2 Then V2 = Vals(2)
                If Vals.Length > 3 Then V3 = Vals(3)
                If Vals.Length > 4 Then V4 = Vals(4)
                If Vals.Length > 5 Then V5 = Vals(5)
                If Vals.Length > 6 Then V6 = Vals(6)
                Return Vals(0)
            Catch ex As Exception
                Z_Err(ex, Meform, True, "Find_Data", Sql)
                Return Nothing
            Finally
                Z_Free(Cmd)
            End Try
        End Function

        ''' <summary>The next code of a table: the largest code + 1, or Start when the table has none.</summary>
        Public Function Max_Data(ByVal Meform As Object, ByVal Table As String, ByVal Code_Name As String, Optional ByVal Start As Long = 1) As Long
            Dim Max As Object = Find_Data(Meform, "SELECT MAX(" & Z_Name(Code_Name) & ") FROM " & Z_Name(Table))
            If Max Is Nothing Then Return Start
            Return CLng(Math.Floor(CDec(Max))) + 1
        End Function

        ''' <summary>Checks that Code is free in Table (another row than TableCode holds it). When taken, tells the user,
        ''' puts the next free code in Code and returns False.</summary>
        Public Function Get_Code_Tekrar(ByVal Meform As Object, ByRef Code As String, ByVal Table As String, ByVal Code_Name As String, ByVal TableCode As Long) As Boolean
            If Trim(Code) = "" Then Code = Max_Data(Meform, Table, Code_Name, 1).ToString : Return True
            Dim P As New ESH_ParametrCollection
            If IsNumeric(Code) Then P.Add("@Code", SqlDbType.BigInt, Code) Else P.Add("@Code", SqlDbType.NVarChar, Code)
            Dim DT As New DataTable
            If Not Open_Data(Meform, DT, "SELECT COUNT(*) FROM " & Z_Name(Table) & " WHERE " & Z_Name(Code_Name) & " = @Code", P.Params, True) Then Return False
            If CLng(DT.Rows(0)(0)) = 0 OrElse (IsNumeric(Code) AndAlso Val(Code) = TableCode AndAlso TableCode <> 0) Then Return True
            Dim New_Code As Long = Max_Data(Meform, Table, Code_Name, 1)
            If E_Error IsNot Nothing Then E_Error.MDL_MsgBox("کد " & Code & " تکراری است؛ کد " & New_Code & " به جای آن گذاشته شد", ESH_Error.Noe_Msgbox.Warning, "کد تکراری")
            Code = New_Code.ToString
            Return False
        End Function

        ''' <summary>Asks (when IS_Ask) and deletes the row of Table whose Code_Name is Code (Filter, when given, is added to the WHERE).</summary>
        Public Function MsgBox_Delete(ByVal Meform As Object, ByVal Table As String, ByVal Code_Name As String, ByVal Code As Object,
                                      Optional ByVal Filter As String = "", Optional ByVal Message As String = "",
                                      Optional ByVal IS_Ask As Boolean = True, Optional ByVal IS_Msg_End As Boolean = False) As Boolean
            If Message = "" Then Message = "آیا مایل به حذف رکورد با کد " & Convert.ToString(Code) & " هستید؟"
            If IS_Ask AndAlso E_Error IsNot Nothing AndAlso E_Error.MDL_MsgBox(Message, ESH_Error.Noe_Msgbox.Wrrning_Yes_No, "حذف اطلاعات") <> MsgBoxResult.Yes Then Return False
            Dim P As New ESH_ParametrCollection
            If IsNumeric(Code) Then P.Add("@Code", SqlDbType.BigInt, Code) Else P.Add("@Code", SqlDbType.NVarChar, Code)
            Dim Sql As String = "DELETE FROM " & Z_Name(Table) & " WHERE " & Z_Name(Code_Name) & " = @Code" & If(Trim(Filter) <> "", " " & Filter, "")
            If Not ExecuteNonquery(Meform, Sql, CommandType.Text, P.Params, True) Then Return False
            If IS_Msg_End AndAlso E_Error IsNot Nothing Then E_Error.MDL_MsgBox("اطلاعات حذف شد", ESH_Error.Noe_Msgbox.Information)
            Return True
        End Function

        ''' <summary>Fills a grid (or a list control) with the rows of the query; Row/Col >= 0 selects that cell.</summary>
        Public Function SMA(ByVal Meform As Object, ByVal Grid As Object, ByVal Sql As String, Optional ByVal Row As Integer = -1, Optional ByVal Col As Integer = -1) As Boolean
            Dim DT As New DataTable
            If Not Z_Fill(Meform, DT, Sql, Nothing, True) Then Return False
            If TypeOf Grid Is DataGridView Then
                Dim G As DataGridView = CType(Grid, DataGridView)
                G.DataSource = DT
                If Row >= 0 AndAlso Row < G.RowCount AndAlso Col >= 0 AndAlso Col < G.ColumnCount Then G.CurrentCell = G.Rows(Row).Cells(Col)
            ElseIf TypeOf Grid Is ListControl Then
                Dim L As ListControl = CType(Grid, ListControl)
                If DT.Columns.Count > 1 Then L.ValueMember = DT.Columns(0).ColumnName : L.DisplayMember = DT.Columns(1).ColumnName
                L.DataSource = DT
            Else
                Grid.DataSource = DT
            End If
            Return True
        End Function

#Region "Transaction"
        ''' <summary>Begins a transaction on Con (a save point when one is already open). It is begun by a statement on
        ''' the connection, so that every command on Con takes part in it, the program's own too (Atach_Save_SQL).</summary>
        Public Function Begin_Transaction(ByVal Name As String) As Boolean
            Try
                If _Con Is Nothing Then Throw New InvalidOperationException("اتصال به سرور برقرار نیست")
                If Tran_Names.Count = 0 Then
                    Z_Tran("BEGIN TRANSACTION")
                Else
                    Z_Tran("SAVE TRANSACTION @Name", Name)
                End If
                Tran_Names.Add(Name)
                Return True
            Catch ex As Exception
                Z_Err(ex, Nothing, True, "Begin_Transaction", Name)
                Return False
            End Try
        End Function

        ''' <summary>Runs a transaction statement on Con, as a batch of its own (@Name is the save point's name).</summary>
        Private Sub Z_Tran(ByVal Sql As String, Optional ByVal Name As String = Nothing)
            Dim Cmd As SqlCommand = Z_Command(Sql, CommandType.Text, If(Name Is Nothing, Nothing, {New SqlParameter("@Name", Name)}))
            Try
                Cmd.ExecuteNonQuery()
            Finally
                Z_Free(Cmd)
            End Try
        End Sub

        Public Function Commit_Transaction(ByVal Name As String) As Boolean
            Try
                If Tran_Names.Count = 0 Then Throw New InvalidOperationException("تراکنش " & Name & " باز نیست")
                Tran_Names.RemoveAt(Tran_Names.Count - 1)
                If Tran_Names.Count = 0 Then Z_Tran("COMMIT TRANSACTION")
                Return True
            Catch ex As Exception
                Z_Err(ex, Nothing, True, "Commit_Transaction", Name)
                Return False
            End Try
        End Function

        Public Function RollBack_Transaction(ByVal Meform As Object, ByVal Name As String) As Boolean
            If Tran_Names.Count = 0 Then Return False
            Try
                Tran_Names.RemoveAt(Tran_Names.Count - 1)
                If Tran_Names.Count = 0 Then
                    Z_Tran("ROLLBACK TRANSACTION")
                Else
                    Z_Tran("ROLLBACK TRANSACTION @Name", Name)
                End If
                Return True
            Catch ex As Exception
                Z_Err(ex, Meform, False, "RollBack_Transaction", Name)
                Return False
            End Try
        End Function
#End Region

    End Class

End Namespace

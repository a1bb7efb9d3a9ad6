''' <summary>
''' Stores, reads and deletes attachment rows in table E_Atach of a separate attachment database,
''' and builds SQL text that moves person photos and fingerprint images between that table and
''' temporary data tables. Atach_Open_DB is meant to run first: it opens that database, makes
''' ID_Soft a smallint column and redefines dbo.FN_Pic_Load, which Mdl_Pic_Load then calls.
''' Atach_Save_SQL stores Pass_Atach encrypted in ISK, and Atach_Load_SQL decrypts ISK and passes it
''' with each blob to UnZipByte. Load_Finger_Images creates the Name_TMP_Data_PIC table that
''' Merge_Finger_Images reads, so they run in that order. The module also holds contact mobile and
''' email lookups, and the file ends with an event type enum.
''' </summary>
Module Mdls_Andikator
    ''' <summary>
    ''' Database name placed in front of every E_Atach reference, so all queries here target that
    ''' database instead of the current one.
    ''' </summary>
    Dim E_Atach_DBName As String = "E_Atachment"
    ''' <summary>
    ''' Written into ID_Soft on every insert; matches the literal 100 that Atach_Open_DB writes into
    ''' existing rows.
    ''' </summary>
    Dim ID_Soft As Integer = 100
    Public Function Atach_Save_SQL(ByVal Meform As Form, ByVal TableCode As Double, ByVal ID_Data As Long, ByVal Table_Name As String, ByVal FileName As String, ByVal GetFile() As Byte, ByVal Noe_File As ESH.Tools.Z_Atach.Noe_Type) As Boolean
        Dim Pass_S As String = ""
        If Pass_Atach <> Nothing Then
            Pass_S = E_Public.Mdl_EncryptStr(Pass_Atach, Encript_Pass)
        End If

        ' A missing byte array counts as success with no row written, so callers cannot tell it
        ' apart from a real save.
        If GetFile Is Nothing Then
            Return True
        End If
        ' Noe_File goes in as the enum's numeric value, Pass_S is written into ISK as literal
        ' text, and DateFile comes from the server clock.
        Dim SqlCN As String = "insert into " & E_Atach_DBName & ".dbo.E_Atach " & "(ID_Soft,Table_Name,ID_Data,FileName,Data,NoeFile, ISK,DateFile) values (@ID_Soft,@Table_Name,@ID_Data,@Name, @Data," & Noe_File & ",'" & Pass_S & "',getdate())"
        Dim cmd As New SqlClient.SqlCommand(SqlCN)
        cmd.Parameters.Add("@Name", SqlDbType.VarChar).Value = FileName
        cmd.Parameters.Add("@Data", SqlDbType.Binary).Value = GetFile
        cmd.Parameters.Add("@ID_Soft", SqlDbType.Int).Value = ID_Soft
        cmd.Parameters.Add("@ID_Data", SqlDbType.BigInt).Value = ID_Data
        cmd.Parameters.Add("@Table_Name", SqlDbType.VarChar).Value = Table_Name
        cmd.CommandType = CommandType.Text
        cmd.Connection = E_Data.Con
        Try
            cmd.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            E_Error.Error_Box(ex, Nothing, True, "", Nothing)
            Return False
        Finally
        End Try
    End Function

    ''' <summary>
    ''' Table_Code names the column matched against ID_Data and defaults to ID_Data itself; the
    ''' result is whatever E_Data.ExecuteNonquery returns.
    ''' </summary>
    Public Function Atach_Delete(ByVal MeForm As Form, ByVal Table_Name As String, ByVal ID_Data As Double, Optional ByVal Table_Code As String = "ID_Data") As Boolean
        Return E_Data.ExecuteNonquery(MeForm, "Delete from " & E_Atach_DBName & ".dbo.E_Atach Where /* ID_Soft = " & ID_Soft & " AND */ Table_Name = '" & Replace(Table_Name, "'", "''") & "' AND " & Table_Code & "=" & ID_Data)
    End Function

    Public Function Atach_Load_SQL(MeForm As Form, ID_Data As Long, Table As String) As ESH.Tools.Z_Atach.File_Atach()
        Try
            Dim RC As New DataTable
            Dim Strsql As String
            Dim DD As Integer
            Dim Pass_S As String = ""
            E_Public.Mdl_Wait(MeForm, "لطفا چند لحظه صبر كنيد...")
            Strsql = "Select ID_Atach,FileName,Len(Data) as FileSize,Data, NoeFile, DateFile, ISK From " & E_Atach_DBName & ".dbo.E_Atach Where /* ID_Soft = " & ID_Soft & " AND */ Table_Name = '" & Replace(Table, "'", "''") & "' AND ID_Data=" & ID_Data
            ' Both early exits remove the wait message before returning Nothing, as the Catch
            ' block does, so the wait indicator never stays up.
            If E_Data.Open_Data(Nothing, RC, Strsql, True) = False Then E_Public.Mdl_Wait_Remove(MeForm) : Return Nothing
                If RC.Rows.Count = 0 Then E_Public.Mdl_Wait_Remove(MeForm) : Return Nothing
                Dim ATC(RC.Rows.Count - 1) As ESH.Tools.Z_Atach.File_Atach
                For DD = 0 To RC.Rows.Count - 1
                    Dim T1() As Byte = RC.Rows(DD)("Data")
                    ATC(DD).FileName = RC.Rows(DD)("FileName")
                    ' FilePath carries the row key ID_Atach instead of a disk path, and
                    ' IS_SQL_Saves marks the entry as coming from the database.
                    ATC(DD).FilePath = RC.Rows(DD)("ID_Atach")
                    ATC(DD).FileType = RC.Rows(DD)("NoeFile")
                    ATC(DD).IS_SQL_Saves = True
                    Pass_S = RC.Rows(DD)("ISK").ToString
                    ' An empty ISK is passed to UnZipByte unchanged, so rows saved without a
                    ' password unzip with an empty one.
                    If Pass_S <> "" Then
                        Pass_S = E_Public.Mdl_DecryptStr(Pass_S, Encript_Pass)
                    End If
                    ATC(DD).UnZipByte(T1, Pass_S)
                Next
                E_Public.Mdl_Wait_Remove(MeForm)
                Return ATC
        Catch ex As Exception
            E_Public.Mdl_Wait_Remove(MeForm)
            E_Error.Error_Box(ex, Nothing, True, "", Nothing)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' In VB a string compared with Nothing also equals "", so an empty value here makes
    ''' Atach_Save_SQL store an empty ISK.
    ''' </summary>
    Public Pass_Atach As String = "<ATTACHMENT_PASSWORD>"

    Public Function Atach_Open_DB(ByVal MeForm As Form) As Boolean
        Dim DB As New ESH.Data.Databank("ESH_Renbeno", E_Data.db_UserName, E_Data.db_Password, E_Public, E_Error, 300, False)
        If DB.Dir_Server(-1) = False Then Return False
        If DB.Database_Open(E_Atach_DBName, E_Atach_DBName, "\", True, MeForm) = False Then Return False
        DB = Nothing
        ' system_type_id 52 is SQL Server's smallint; a count of zero means ID_Soft is not yet
        ' smallint, so the column is altered and every row is stamped with 100.
        Dim Val1 As Double = Val(E_Data.Find_Data(MeForm, "Select Count(*) from " & E_Atach_DBName & ".sys.tables st inner join " & E_Atach_DBName & ".sys.columns sc on st.object_id = sc.object_id Where st.name = 'E_Atach' AND sc.name = 'ID_Soft' AND system_type_id = 52"))
        If Val1 = 0 Then
            E_Data.ExecuteNonquery(Frm_ST_Load, "Alter Table " & E_Atach_DBName & ".dbo.E_Atach Alter Column ID_Soft Smallint Not Null")
            E_Data.ExecuteNonquery(Frm_ST_Load, "Update  " & E_Atach_DBName & ".dbo.E_Atach Set ID_Soft = 100")
        End If
        ' ALTER needs FN_Pic_Load to exist already; the DB_ID check makes the function return NULL
        ' when the attachment database is absent.
        E_Data.ExecuteNonquery(Frm_ST_Load, "ALTER Function  dbo.FN_Pic_Load  " & " (@Table_Name as varchar(50),@Code_Data as bigint,@ID_Soft as bigint) returns varbinary(max) begin declare @Image varbinary(max) if DB_ID('" & E_Atach_DBName & "') is not null begin Select @Image = [Data] From " & E_Atach_DBName & ".dbo.E_Atach Where ID_Data in (@Code_Data) AND Table_Name = @Table_Name  end return @Image end")
        Return True
    End Function

    ''' <summary>
    ''' Returns SQL text without running it; Afrad_Table and IS_Print_Afrad are joined with no
    ''' separator to form the source of the Code_M subquery.
    ''' </summary>
    Public Function Atach_Open_Report_Finger(Afrad_Table As String, IS_Print_Afrad As String) As String
        Dim Str_SQL As String = "Select * From " & E_Atach_DBName & ".dbo.E_Atach Where Table_Name = 'M_Afrad_Finger' AND ID_Data in" & _
                                             "(Select Code_MA From M_Afrad Where Code_M in(Select Code_M From " & Afrad_Table & IS_Print_Afrad & ")) "
        Return Str_SQL
    End Function

    Public Function Atach_Load_Sync(MeForm As Form, ByRef DBL As DataTable) As Object
        ' isnull(...,0) turns a missing last update into datetime zero, so with no Noe_Update = 3
        ' record every attachment row is returned.
        Dim SQLStr As String = "Select * from " & E_Atach_DBName & ".dbo.E_Atach Where DateFile > isnull((Select Max(Date_Update) From User_GetUpdate Where Noe_Update = 3),0)"
        Return E_Data.Open_Data(MeForm, DBL, SQLStr, True)
    End Function

    Public Function Mdl_Find_Mobile(ByVal Meform As Form, ByVal cMobile As String, ByVal cCode_TC As Long) As Boolean
        Dim Name_CRM As String = ""
        ' Val gives 0 for an empty or non-numeric start, so such numbers are never checked.
        If Val(cMobile) = 0 Then
            Return False
        End If

        ' Excludes the contact being edited, cCode_TC, so a record does not match itself; Name_CRM
        ' is passed to receive the second column for the message.
        Dim Code_TC As Long = E_Data.Find_Dual_Data(Meform, "Select Code_TC,Name_CRM +' ' + Fame_CRM From T_Contact Where Mobile = '" & Replace(cMobile, "'", "''") & "' AND Code_TC <> " & cCode_TC, Name_CRM, Nothing, Nothing, Nothing, Nothing, Nothing)

        ' For a Long, comparing with Nothing means comparing with 0, so True is returned only when
        ' another contact already has this mobile.
        If Code_TC <> Nothing Then
            E_Error.MDL_MsgBox("اين شماره همراه با نام " & Name_CRM & " و كد " & Code_TC & " قبلا ذخيره شده است", ESH.Error.ESH_Error.Noe_Msgbox.Information, "", ESH.Error.ESH_Error.Noe_Button.OK)
        Else
            Return False
        End If
        Return True
    End Function

    Public Function Mdl_Find_Email(ByVal Meform As Form, Code_TC As Long, Code_User As Long) As String
        ' A positive contact code selects the contact's email; zero or negative falls back to the
        ' user's own setting, e.g. Code_TC 0 with Code_User 5 reads User_Setting row 5.
        If Code_TC > 0 Then
            Return E_Data.Find_Data(Meform, "Select Email From T_Contact Where Code_TC = " & Code_TC)
        Else
            Return E_Data.Find_Data(Meform, "Select Email_User From User_Setting Where Code_User = " & Code_User)
        End If
    End Function

    Public Function Merg_SQL_Pic(ByVal Name_TMP_Data As String, ByVal Code_Madad As Long, ByVal Code_M_New As Long) As String

        ' New key is Code_M_New followed by Code_MAM padded to two digits, e.g. 1234 and 7 give
        ' '123407'.
        Dim PIC_Code As String = "'" & Code_M_New & "' + right('00' + ltrim(M2.Code_MAM),2)"
        Dim MS As String = ""
        ' Rows belong to Code_Madad when ID_Data minus its last two characters equals it, e.g.
        ' 567803 gives 5678; IDs of two characters or fewer give ''.
        MS = MS & " if DB_ID('" & E_Atach_DBName & "') is not null begin MERGE INTO " & E_Atach_DBName & ".dbo.E_Atach AS M1 USING " & Name_TMP_Data & " AS M2 " & vbNewLine & _
            "  ON M2.Code_MA = M1.ID_Data AND M1.Table_Name = 'M_Afrad' AND M2.Pic is Not Null AND left(ltrim(ID_Data),case When len(ltrim(ID_Data)) >2 then len(ltrim(ID_Data))-2 else 0 end) = " & " " & Code_Madad & vbNewLine
        MS = MS & " WHEN MATCHED THEN " & vbNewLine & _
        "  UPDATE SET " & vbNewLine
        ' Matched photos are renumbered to the new key and their image replaced, moving them from
        ' Code_Madad to Code_M_New.
        MS = MS & "  M1.ID_Data = " & PIC_Code & " " & vbNewLine
        MS = MS & ", M1.Data = M2.Pic " & vbNewLine
        MS = MS & " WHEN NOT MATCHED AND Not M2.Pic is null THEN " & vbNewLine & _
        "  INSERT (ID_Soft,Table_Name,ID_Data,Data,FileName,NoeFile,DateFile,ISK)  " & vbNewLine
        MS = MS & "  Values (" & ID_Soft & ",'M_Afrad'," & PIC_Code & ",M2.Pic,ltrim(" & PIC_Code & ") + '.JPG',1,GETDATE(),1) " & vbNewLine
        ' Photos under Code_Madad with no source row are deleted; OUTPUT $action reports each
        ' row's action, and its semicolon ends the MERGE as required.
        MS = MS & " WHEN NOT MATCHED BY SOURCE " & " AND M1.Table_Name = 'M_Afrad' " & " AND left(ltrim(ID_Data),case When len(ltrim(ID_Data)) >2 then len(ltrim(ID_Data))-2 else 0 end) = " & Code_Madad & " THEN " & vbNewLine
        MS = MS & "   DELETE" & vbNewLine
        MS = MS & " OUTPUT " & vbNewLine
        MS = MS & "   $action;" & vbNewLine
        MS = MS & " End "
        Return MS
    End Function

    Public Function Merge_Finger_Images(ByVal Name_TMP_Data As String, ByVal Code_Madad As Long, ByVal Code_M_New As Long) As String
        Dim Code_MA As String = "'" & Code_M_New & "' + right('00' + ltrim(Code_MAM),2)"
        ' Deletes by the old Code_MA values in the _PIC table, then inserts under keys rebuilt
        ' from Code_M_New, so the delete must come first.
        Dim Sql_Str As String = vbNewLine & "        Delete From " & E_Atach_DBName & ".dbo.E_Atach Where ID_Soft = " & ID_Soft & " AND Table_Name = 'M_Afrad_Finger' AND ID_Data in(Select Code_MA FROM " & Name_TMP_Data & "_PIC);" & vbNewLine & _
            "        INSERT INTO " & E_Atach_DBName & ".dbo.E_Atach" & vbNewLine & _
            "           (ID_Soft" & vbNewLine & _
            "           ,Table_Name" & vbNewLine & _
            "           ,ID_Data" & vbNewLine & _
            "           ,Data" & vbNewLine & _
            "           ,FileName" & vbNewLine & _
            "           ,NoeFile" & vbNewLine & _
            "           ,DateFile" & vbNewLine & _
            "           ,ISK)" & vbNewLine & _
            "        Select " & vbNewLine & _
            "            " & ID_Soft & vbNewLine & _
            "            ,'M_Afrad_Finger'" & vbNewLine & _
            "            ," & Code_MA & vbNewLine & _
            "            ,Finger_Data" & vbNewLine & _
            "            ,Finger_ID" & vbNewLine & _
            "            ,1" & vbNewLine & _
            "            ,Getdate()" & vbNewLine & _
            "            ,1" & vbNewLine & _
            "               From " & Name_TMP_Data & "_PIC "
        Return Sql_Str
    End Function

    ''' <summary>
    ''' SELECT INTO fails if Name_TMP_Data_PIC already exists, so that table has to be dropped
    ''' between runs.
    ''' </summary>
    Public Function Load_Finger_Images(ByVal Name_TMP_Data As String, ByVal Code_M As Long) As String
        'Code_MAM	Finger_ID	Finger_Data	
        Dim Sql_Str As String = "Select " & vbNewLine & _
        "        Code_MAM" & vbNewLine & _
        "        ,FileName as Finger_ID" & vbNewLine & _
        "        ,[Data] as Finger_Data " & vbNewLine & _
        "        ,Code_MA" & vbNewLine & _
        "        Into " & Name_TMP_Data & "_PIC " & vbNewLine & _
        "        FROM " & E_Atach_DBName & ".dbo.E_Atach E" & vbNewLine & _
        vbTab & vbTab & "inner join M_Afrad A ON E.ID_Data = A.Code_MA" & vbNewLine & _
        "        Where Code_M = " & Code_M & " AND Table_Name = 'M_Afrad_Finger' "
        Return Sql_Str
    End Function

    Public Function Mdl_Pic_Load(Meform As Form, ByVal Name_Table As String, ByVal Code_Data As Long) As Drawing.Image
        Dim BPic() As Byte
        Dim Stm As IO.MemoryStream

        Try
            Dim GBTP As Object = E_Data.Find_Data(Meform, "Select dbo.FN_Pic_Load('" & Replace(Name_Table, "'", "''") & "'," & Code_Data & "," & ID_Soft & ")")
            ' A DBNull result means no matching row or no attachment database, and the method
            ' returns Nothing in that case.
            If IsDBNull(GBTP) Then Return Nothing
            BPic = GBTP
            If GBTP Is Nothing Then
                Return Nothing
            End If
            If BPic.Length > 0 Then
                Stm = New IO.MemoryStream(BPic, True)
                Stm.Write(BPic, 0, BPic.Length)
                ' Copying into a second Bitmap lets the returned image outlive the stream, which
                ' GDI+ otherwise needs kept open.
                Using BmpTmp As New Bitmap(Stm)
                    Return New Bitmap(BmpTmp)
                End Using
            Else
                Return Nothing
            End If
        Catch ex As Exception
            Return Nothing
        End Try

    End Function

End Module
Public Class Event_Class
    ''' <summary>
    ''' Values are explicit and grouped by tens with gaps, so a new member needs an unused number,
    ''' and reordering members does not change any value.
    ''' </summary>
    Public Enum Event_Type
        Note = 8
        SMS_Recive = 10
        SMS_Send = 11
        Email_Recive = 20
        AN_Recive = 30
        AN_Recive_Copy = 31
        AN_Send = 35
        AN_Send_E = 36
        AN_Send_Copy = 37
        Paraf = 50
    End Enum

End Class

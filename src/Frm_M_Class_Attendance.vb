Imports ESH.Public
Imports ESH.Data
Imports ESH.Tools
Public Class Frm_M_Class_Attendance
    ''' <summary>
    ''' The code of the stored session being edited; Save_Data sets it back to 0 when no stored row
    ''' was loaded, so that the save becomes an insert.
    ''' </summary>
    Dim TableCode As Long
    Dim Code_Class As Long
    ''' <summary>
    ''' Set only by L_Data once a stored row is read. It picks the query in L_Item, stops
    ''' Z_Class_Z_Change from reloading the students, and decides between update and insert in
    ''' Save_Data.
    ''' </summary>
    Dim EditMode As Boolean = False
    ''' <summary>
    ''' One row per student of the class: Code_MA, the name, IS_Hozor (present) and a note.
    ''' </summary>
    Dim DT_Item As New DataTable

    Public Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' TableCode: the session to edit, 0 for a new one. Code_Class: the class of a new session (0:
    ''' chosen on the form).
    ''' </summary>
    Sub New(ByVal TableCode As Long, ByVal Code_Class As Long)
        Me.TableCode = TableCode
        Me.Code_Class = Code_Class
        ' This call is required by the designer.
        InitializeComponent()
    End Sub

    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Z_User_Combo1.z_Load()
        Z_Date1.Reset()
        If TableCode > 0 Then
            L_Data()
        Else
            ' A new session gets a proposed code from Max_Data on M_Class_Attendance's
            ' Code_Class_Attendance column, and the user may change it before saving.
            txtCode.Text = E_Data.Max_Data(Me, "M_Class_Attendance", "Code_Class_Attendance", 1)
            If Code_Class > 0 Then
                ' A class passed by the caller is set and locked, so the student list comes from
                ' that class only.
                Z_Class.ID = Code_Class
                Z_Class.Enabled = False
            End If
            ' Loads the class's students, each marked present. When no class is set yet,
            ' Z_Class_Z_Change loads the list once one is chosen.
            L_Item()
        End If
    End Sub

    Public Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        If txtCode.Check_Validate(Nothing) = False Then Exit Sub
        If Z_Class.Check_Validate = False Then Exit Sub
        ' A class with no students gives an empty list, and a session without rows is not saved.
        If DT_Item.Rows.Count = 0 Then
            E_Error.MDL_MsgBox("این کلاس دانش پذیری ندارد", ESH.Error.ESH_Error.Noe_Msgbox.Warning, Me.Text)
            Exit Sub
        End If
        If Save_Data() = True Then
            E_Public.User_Log(ESH.Public.User.ZS_User_Log.Save, txtCode.Z_Val, Me.Text)
            Me.DialogResult = Windows.Forms.DialogResult.Yes
        End If
    End Sub

    Public Sub L_Data()
        Dim Dt As New DataTable
        If E_Data.Open_Data(Me, Dt, "Select * from M_Class_Attendance Where Code_Class_Attendance = " & Val(TableCode), True) = False Then Exit Sub
        With Dt
            If .Rows.Count = 0 Then Exit Sub
            Try
                ' Save stays visible only when Mdl_User_Level returns True for the row's Level_U
                ' and Code_User; otherwise the session can be viewed but not saved.
                CmdSave.Visible = Mdl_User_Level(.Rows(0)("Level_U"), .Rows(0)("Code_User"), False)
                EditMode = True
                txtCode.Text = .Rows(0)("Code_Class_Attendance")
                Z_Date1.Text = .Rows(0)("Date_Class_Attendance")
                Z_Class.ID = .Rows(0)("Code_Class")
                Z_Class.Enabled = False
                txtMatn.Text = .Rows(0)("Matn_Class_Attendance").ToString
                Z_User_Combo1.L_Data(Dt)
            Catch ex As Exception
                E_Error.Error_Box(ex, Me, True, "L_Data_" & Me.Text, Nothing)
            End Try
        End With
        ' Runs after the header is read, so Z_Class already holds the stored class and EditMode
        ' picks the query that merges stored rows with the class list.
        L_Item()
    End Sub

    ''' <summary>
    ''' The students of the class (M_Class_Item); for a stored session with what was recorded for
    ''' each, a new session marks everyone present.
    ''' </summary>
    Private Sub L_Item()
        Dim SQL As String
        If EditMode Then
            ' For a stored session this takes the rows recorded for it, plus every student of the
            ' class who has no row yet, added as absent (0) with an empty note. Order By 1 sorts
            ' the union by Code_MA. Example: recorded students 5 and 9, with class members 5, 9
            ' and 12, gives 5, 9 and 12, and 12 is absent.
            SQL = "Select CI.Code_MA,ISNULL(dbo.Get_Name_MA(CI.Code_MA),'') as Name_MA,CI.IS_Hozor,ISNULL(CI.Matn_Attendance,'') as Matn_Attendance From M_Class_Attendance_Item CI Where CI.Code_Class_Attendance = " & Val(TableCode) &
                  " Union All Select I.Code_MA,ISNULL(I.Name_MA,dbo.Get_Name_MA(I.Code_MA)),cast(0 as bit),'' From M_Class_Item I Where I.Code_Class = " & Z_Class.Val_ID &
                  " AND I.Code_MA Not in(Select Code_MA From M_Class_Attendance_Item Where Code_Class_Attendance = " & Val(TableCode) & ") Order By 1"
        Else
            ' A new session lists every student of the class as present (1). The note is cast to
            ' nvarchar(500) so its column is text and can take what the user types.
            SQL = "Select I.Code_MA,ISNULL(I.Name_MA,dbo.Get_Name_MA(I.Code_MA)) as Name_MA,cast(1 as bit) as IS_Hozor,cast('' as nvarchar(500)) as Matn_Attendance From M_Class_Item I Where I.Code_Class = " & Z_Class.Val_ID & " Order By I.Code_MA"
        End If
        ' A new table each time, so that the grid binds to the rows read now.
        DT_Item = New DataTable
        If E_Data.Open_Data(Me, DT_Item, SQL, True) = False Then Exit Sub
        DGV_Item.DataSource = DT_Item
        DGV_Item.ReadOnly = False
        DGV_Item.Columns("Code_MA").HeaderText = "کد مددجو"
        ' Only IS_Hozor and Matn_Attendance stay editable; the code and the name come from the
        ' class.
        DGV_Item.Columns("Code_MA").ReadOnly = True
        DGV_Item.Columns("Name_MA").HeaderText = "نام دانش پذیر"
        DGV_Item.Columns("Name_MA").ReadOnly = True
        DGV_Item.Columns("IS_Hozor").HeaderText = "حاضر"
        DGV_Item.Columns("Matn_Attendance").HeaderText = "توضیحات"
    End Sub

    Private Function Save_Data() As Boolean
        ' Commits a cell still in edit, such as a checkbox just clicked, into DT_Item before its
        ' rows are written.
        DGV_Item.EndEdit()
        ' A code given to the form whose row was not found leaves EditMode False, so the save
        ' inserts a new row instead of updating a missing one.
        If TableCode > 0 AndAlso EditMode = False Then TableCode = 0
        E_Data.Get_Code_Tekrar(Me, txtCode.Text, "M_Class_Attendance", "Code_Class_Attendance", TableCode)
        Dim Str As String = ""
        Select Case TableCode
            Case Is > 0
                Str = "Update M_Class_Attendance SET Code_Class_Attendance=@Code_Class_Attendance, Code_Class=@Code_Class, Date_Class_Attendance=@Date_Class_Attendance, Matn_Class_Attendance=@Matn_Class_Attendance, BGN=@BGN, Code_Shobe=@Code_Shobe, Code_User=@Code_User, Date_Update=Getdate(), Save_Setting=@Save_Setting, Level_U=@Level_U " &
                    " WHERE Code_Class_Attendance = @STID "
            Case Is = 0
                Str = "INSERT INTO M_Class_Attendance(Code_Class_Attendance, Code_Class, Date_Class_Attendance, Matn_Class_Attendance, BGN, Code_Shobe, Code_User, Date_Update, Save_Setting, Level_U) Values (" &
                      "@Code_Class_Attendance ,@Code_Class ,@Date_Class_Attendance ,@Matn_Class_Attendance ,@BGN ,@Code_Shobe ,@Code_User ,Getdate() ,@Save_Setting ,@Level_U)"
        End Select

        Dim Str_Parm As New Databank.ESH_ParametrCollection()
        ' @STID is the stored code the update looks for, while @Code_Class_Attendance is the code
        ' in txtCode, so an update can also change the key.
        Str_Parm.Add("@STID", SqlDbType.Int, TableCode, False, 0)
        Str_Parm.Add("@Code_Class_Attendance", SqlDbType.Int, txtCode.Z_Val, False, 0)
        Str_Parm.Add("@Code_Class", SqlDbType.Int, Z_Class.Val_ID, False, 0)
        Str_Parm.Add("@Date_Class_Attendance", SqlDbType.VarChar, Z_Date1.Text, False, 0)
        Str_Parm.Add("@Matn_Class_Attendance", SqlDbType.VarChar, txtMatn.Text.Trim, False, 0)
        Str_Parm.Add("@BGN", SqlDbType.TinyInt, 1, False, 0)
        Z_User_Combo1.Save_Data(Str_Parm, "@Code_User")

        If E_Data.Begin_Transaction("M_Class_Attendance" & MdlsLock.ID_SYS_TMP) = False Then Return False
        If E_Data.ExecuteNonquery(Me, Str, CommandType.Text, Str_Parm.Params, True, 0) = False Then GoTo RollBack
        ' Removes the student rows stored under the old code and under the new one, so rows under
        ' either code are replaced by the grid's rows. On an insert @STID is 0.
        If E_Data.ExecuteNonquery(Me, "Delete From M_Class_Attendance_Item Where Code_Class_Attendance = @STID OR Code_Class_Attendance = @Code_Class_Attendance", CommandType.Text, Str_Parm.Params, True, 0) = False Then GoTo RollBack
        For Each R As DataRow In DT_Item.Rows
            Dim PI As New Databank.ESH_ParametrCollection()
            ' Each row gets its own parameter collection, keyed by the code in txtCode, which is
            ' the code the header was just written under.
            PI.Add("@Code_Class_Attendance", SqlDbType.Int, txtCode.Z_Val, False, 0)
            PI.Add("@Code_MA", SqlDbType.BigInt, R("Code_MA"), False, 0)
            PI.Add("@IS_Hozor", SqlDbType.Bit, R("IS_Hozor"), False, 0)
            PI.Add("@Matn_Attendance", SqlDbType.VarChar, R("Matn_Attendance"), False, 0)
            If E_Data.ExecuteNonquery(Me, "INSERT INTO M_Class_Attendance_Item(Code_Class_Attendance,Code_MA,IS_Hozor,Matn_Attendance) Values (@Code_Class_Attendance,@Code_MA,@IS_Hozor,@Matn_Attendance)", CommandType.Text, PI.Params, True, 0) = False Then GoTo RollBack
        Next
        ' The commit's result is the save's result. The RollBack label below is reached only by
        ' GoTo from a failed statement, and its transaction name matches the one begun.
        Return E_Data.Commit_Transaction("M_Class_Attendance" & MdlsLock.ID_SYS_TMP)
RollBack:
        E_Data.RollBack_Transaction(Me, "M_Class_Attendance" & MdlsLock.ID_SYS_TMP)
        Return False
    End Function

    Private Sub Z_Class_Z_Change(ByVal sender As Object) Handles Z_Class.Z_Change
        ' A stored session keeps its class locked and its recorded rows. Only a new session
        ' rebuilds the list, which drops any marks already made.
        If EditMode = False Then L_Item()
    End Sub
End Class

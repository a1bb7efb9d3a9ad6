' Edits one row of the M_Doctor table in a form. The constructor receives the row's Code_Dr, or 0
' for a new row. Frm_Load then either reads that row into the controls through L_Data or proposes
' a code. CmdSave_Click validates the controls and calls Save_Data, which issues an UPDATE or an
' INSERT built from the same controls. EditMode is set only once L_Data finds the row; it stops
' the Khayer picker from overwriting loaded values and tells Save_Data whether an UPDATE is
' possible. Checkbox1 links the doctor to a K_Khayer row, and when it is unticked the link is
' stored as NULL.
Imports ESH.Error
Imports ESH.User
Imports ESH.Data
Imports ESH.Tools
Imports ESH.Public
Imports Janus.Windows.GridEX
Imports System.Data.SqlClient

Public Class Frm_M_Doctor

    ''' <summary>
    ''' Code_Dr of the row being edited, or 0 for a new doctor; it is the WHERE key of the UPDATE,
    ''' so it keeps the original code even if the user types a new one into txtCode.
    ''' </summary>
    Dim TableCode As Long
    ''' <summary>
    ''' Becomes True only after L_Data has read an existing row; Save_Data and the Z_Khayer handler
    ''' both branch on it.
    ''' </summary>
    Dim EditMode As Boolean = False
    ''' <summary>
    ''' TableCode is stored before InitializeComponent so it is ready when the Load event runs;
    ''' Z_Date_2 starts with a fixed text that L_Data replaces for an existing row.
    ''' </summary>
    Sub New(Optional ByVal TableCode As Long = 0)
        ''''''''''''''''''''''''''''''''''''''
        'نوشتن كد در زمان فراخواني 
        Me.TableCode = TableCode

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Z_Date_1.Reset()
        Z_Date_2.Text = "1399/01/01"
        ''''''''''''''''''''''''''''''''''''''

    End Sub

    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The user combo is loaded in both modes; for an existing row L_Data later passes it the
        ' whole row table through Z_User_Combo1.L_Data.
        Z_User_Combo1.z_Load()
        If TableCode > 0 Then
            L_Data()
        Else
            ' New row: txtCode is filled from E_Data.Max_Data over the Code_Dr column of M_Doctor,
            ' and the duplicate check in Save_Data still runs on whatever code is finally typed.
            txtCode.Text = E_Data.Max_Data(Me, "M_Doctor", "Code_Dr", 1)
        End If
    End Sub

    ''' <summary>
    ''' Copies details of the chosen K_Khayer row into the doctor fields: the full name is Name_KH
    ''' and Fame_KH joined by a space, plus phone, mobile, address and title. In edit mode, or when
    ''' the lookup fails or finds no row, the fields are left unchanged.
    ''' </summary>
    Private Sub Z_Khayer_Z_Change(ByVal sender As Object) Handles Z_Khayer.Z_Change
        If Not EditMode Then
            Dim Tbl As New DataTable
            If E_Data.Open_Data(Me, Tbl, "Select * From K_Khayer Where Code_KH = " & Z_Khayer.Val_ID, True) Then
                If Tbl.Rows.Count > 0 Then
                    txtFame.Text = Tbl.Rows(0)("Name_KH") & " " & Tbl.Rows(0)("Fame_KH")
                    txtTel.Text = Tbl.Rows(0)("Tel1").ToString
                    txtMobile.Text = Tbl.Rows(0)("Mobile").ToString
                    Z_ADD1.ID = Tbl.Rows(0)("ADD_Code")
                    Z_ADD1.ADD_Desc = Tbl.Rows(0)("ADD_Desc")
                    Z_ADD1.ADD_Pelak = Tbl.Rows(0)("ADD_Pelak")
                    Z_Sl_Onvan.ID = Tbl.Rows(0)("Code_SL_Onvan")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The Khayer picker is usable only while Checkbox1 is ticked, matching CmdSave_Click, which
    ''' validates it only then, and Save_Data, which otherwise writes NULL to Code_KH.
    ''' </summary>
    Private Sub Checkbox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Checkbox1.CheckedChanged
        Z_Khayer.Enabled = Checkbox1.Checked
    End Sub

    ''' <summary>
    ''' Each Check_Validate stops the save at the first invalid control, in the order listed.
    ''' Setting DialogResult to Yes closes a form shown as a dialog and tells the caller a row was
    ''' written; if Save_Data fails the form stays open.
    ''' </summary>
    Public Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        If Not txtCode.Check_Validate(Nothing) Then Exit Sub
        If Not txtFame.Check_Validate(Nothing) Then Exit Sub
        If Not Z_Sl_Onvan.Check_Validate Then Exit Sub
        If Not Z_Sl_Takhasos.Check_Validate Then Exit Sub
        If Not Z_Hesab_K.Check_Validate Then Exit Sub
        If Not Z_ADD1.Check_Validate Then Exit Sub
        If Checkbox1.Checked Then
            If Not Z_Khayer.Check_Validate Then Exit Sub
        End If

        If Save_Data() Then Me.DialogResult = Windows.Forms.DialogResult.Yes
    End Sub

    Sub L_Data()
        Dim Tbl As New DataTable

        ' Stops silently if the query fails; TableCode stays set but EditMode stays False, which
        ' Save_Data turns into an INSERT.
        If Not E_Data.Open_Data(Me, Tbl, "Select * from M_Doctor Where Code_Dr = " & TableCode, True) Then Exit Sub

        Try
            With Tbl
                ' No matching row has the same effect: the form stays in new-row mode.
                If .Rows.Count = 0 Then Exit Sub

                ' The save button is shown or hidden by Mdl_User_Level from the row's Level_U and
                ' Code_User, so the row can be viewed even when it cannot be saved.
                CmdSave.Visible = Mdl_User_Level(.Rows(0)("Level_U"), .Rows(0)("Code_User"), False)

                ' Set before Z_Khayer.ID is assigned, so if that assignment raises Z_Change the
                ' handler ignores it and does not overwrite the name, phones, address and title
                ' read from the row.
                EditMode = True

                ' Code_KH can be NULL, so it goes through E_Public.Null_Load; a positive ID ticks
                ' Checkbox1, which in turn enables Z_Khayer.
                Z_Khayer.ID = E_Public.Null_Load(.Rows(0)("Code_KH"))
                If Z_Khayer.ID > 0 Then
                    Checkbox1.Checked = True
                End If

                Z_Date_1.Text = .Rows(0)("Date_Dr1")
                Z_Date_1.Text = .Rows(0)("Date_Dr2")

                txtCode.Text = .Rows(0)("Code_Dr").ToString
                txtFame.Text = .Rows(0)("Name_Dr").ToString
                Z_Sl_Onvan.ID = .Rows(0)("Code_SL_Onvan")
                Z_Sl_Takhasos.ID = .Rows(0)("Code_SL_Takhasos")
                Z_Hesab_K.ID = .Rows(0)("Code_HS")
                txtMobile.Text = .Rows(0)("Mobile").ToString
                txtEmail.Text = .Rows(0)("Email").ToString
                txtTel.Text = .Rows(0)("tel1").ToString
                txtTel2.Text = .Rows(0)("tel2").ToString
                txtMatn.Text = .Rows(0)("Matn_Dr").ToString
                txtPaziresh.Value = .Rows(0)("Paziresh").ToString
                Z_Date_1.Value = .Rows(0)("Date_Dr1").ToString
                Z_Date_2.Value = .Rows(0)("Date_Dr2").ToString
                txt_Time.Text = .Rows(0)("WorkTime").ToString
                ' Code_SL_Hosbital is the other nullable column and is read the same way as
                ' Code_KH; all other columns are used directly or through ToString.
                Z_SL_Hosbital.ID = E_Public.Null_Load(.Rows(0)("Code_SL_Hosbital"))
                Z_ADD1.ID = .Rows(0)("ADD_Code")
                Z_ADD1.ADD_Desc = .Rows(0)("ADD_Desc")
                Z_ADD1.ADD_Pelak = .Rows(0)("ADD_Pelak")
                Z_ADD1.ADD_Vahed = .Rows(0)("ADD_Vahed")
                ' The Location value is handed to Z_ADD1 as it stands; on save,
                ' Z_ADD1.Save_Location is given the parameter collection.
                Z_ADD1.L_Data(.Rows(0)("Location"))

                ' The seven S and seven Z checkboxes map one to one onto the bit columns Dr_S_0 to
                ' Dr_S_6 and Dr_Z_0 to Dr_Z_6, and Save_Data writes them back in the same order.
                CHB_S_0.Checked = .Rows(0)("Dr_S_0")
                CHB_S_1.Checked = .Rows(0)("Dr_S_1")
                CHB_S_2.Checked = .Rows(0)("Dr_S_2")
                CHB_S_3.Checked = .Rows(0)("Dr_S_3")
                CHB_S_4.Checked = .Rows(0)("Dr_S_4")
                CHB_S_5.Checked = .Rows(0)("Dr_S_5")
                CHB_S_6.Checked = .Rows(0)("Dr_S_6")

                CHB_Z_0.Checked = .Rows(0)("Dr_Z_0")
                CHB_Z_1.Checked = .Rows(0)("Dr_Z_1")
                CHB_Z_2.Checked = .Rows(0)("Dr_Z_2")
                CHB_Z_3.Checked = .Rows(0)("Dr_Z_3")
                CHB_Z_4.Checked = .Rows(0)("Dr_Z_4")
                CHB_Z_5.Checked = .Rows(0)("Dr_Z_5")
                CHB_Z_6.Checked = .Rows(0)("Dr_Z_6")

                Z_User_Combo1.L_Data(Tbl)

            End With
        Catch ex As Exception
            ' Any error while filling controls is reported through E_Error.Error_Box, tagged with
            ' the form title; controls filled before the failure keep their values, and EditMode
            ' may already be True.
            E_Error.Error_Box(ex, Me, True, "L_Data_" & Me.Text, Nothing)
        End Try
    End Sub

    Private Function Save_Data() As Boolean
        ' A positive TableCode without EditMode means L_Data found no row, so the code is reset to
        ' 0 and the Select below builds an INSERT. Example: the form is opened with 42 for a
        ' deleted doctor, L_Data exits at Rows.Count = 0, TableCode becomes 0, and saving inserts
        ' a new row.
        If TableCode > 0 AndAlso Not EditMode Then TableCode = 0
        ''''''''''''''''''''''''''''''''''''
        'كنترل كد تكراري نباشد و اگر باشد پيغام دهد
        E_Data.Get_Code_Tekrar(Me, txtCode.Text, "M_Doctor", "Code_Dr", TableCode)
        ''''''''''''''''''''''''''''''''''''

        Dim SqlStr As String

        SqlStr = Nothing
        ' Any positive TableCode builds an UPDATE and 0 builds an INSERT; both name the same
        ' columns and set Date_Update with the server's GetDate() rather than a parameter.
        Select Case TableCode
            Case Is > 0
                ' WHERE uses @STID, the original code, while SET writes @Code_Dr from txtCode, so
                ' a doctor can be renumbered: opened as 15 and saved with 20, the row matching 15
                ' gets Code_Dr 20.
                SqlStr = "UPDATE M_Doctor SET Code_Dr = @Code_Dr " & _
                    ",Code_KH = @Code_KH " & _
                    ",Name_Dr = @Name_Dr " & _
                    ",Code_SL_Onvan = @Code_SL_Onvan " & _
                    ",Code_SL_Takhasos = @Code_SL_Takhasos " & _
                    ",Date_Dr1 = @Date_Dr1 " & _
                    ",Date_Dr2 = @Date_Dr2 " & _
                    ",Code_HS = @Code_HS " & _
                    ",Paziresh = @Paziresh " & _
                    ",Tel1 = @Tel1 " & _
                    ",Tel2 = @Tel2 " & _
                    ",Mobile = @Mobile " & _
                    ",Email = @Email " & _
                    ",ADD_Code = @ADD_Code " & _
                    ",ADD_Desc = @ADD_Desc " & _
                    ",ADD_Pelak = @ADD_Pelak " & _
                    ",Matn_Dr = @Matn_Dr " & _
                    ",Dr_S_0 = @Dr_S_0 " & _
                    ",Dr_S_1 = @Dr_S_1 " & _
                    ",Dr_S_2 = @Dr_S_2 " & _
                    ",Dr_S_3 = @Dr_S_3 " & _
                    ",Dr_S_4 = @Dr_S_4 " & _
                    ",Dr_S_5 = @Dr_S_5 " & _
                    ",Dr_S_6 = @Dr_S_6 " & _
                    ",Dr_Z_0 = @Dr_Z_0 " & _
                    ",Dr_Z_1 = @Dr_Z_1 " & _
                    ",Dr_Z_2 = @Dr_Z_2 " & _
                    ",Dr_Z_3 = @Dr_Z_3 " & _
                    ",Dr_Z_4 = @Dr_Z_4 " & _
                    ",Dr_Z_5 = @Dr_Z_5 " & _
                    ",Dr_Z_6 = @Dr_Z_6 " & _
                    ",Level_U = @Level_U " & _
                    ",Code_Shobe = @Code_Shobe " & _
                    ",BGN = @BGN " & _
                    ",Code_User = @Code_User " & _
                    ",Date_Update = Getdate() " & _
                    ",Save_Setting = @Save_Setting" & _
                    ",Location=@Location" & _
                    ",ADD_Vahed=@ADD_Vahed" & _
                    ",WorkTime=@WorkTime " & vbCrLf & _
                    "                    ,Code_SL_Hosbital = @Code_SL_Hosbital" & vbCrLf & _
                    "                    WHERE Code_Dr = @STID "

            Case 0
                ' The column list and the VALUES list must stay in the same order; adding a column
                ' means adding it to both here, to the UPDATE above and to Params below.
                SqlStr = "INSERT INTO M_Doctor("
                SqlStr &= "Code_Dr " & _
                    ",Code_KH " & _
                    ",Name_Dr " & _
                    ",Code_SL_Onvan " & _
                    ",Code_SL_Takhasos " & _
                    ",Date_Dr1 " & _
                    ",Date_Dr2 " & _
                    ",Code_HS " & _
                    ",Paziresh " & _
                    ",Tel1 " & _
                    ",Tel2 " & _
                    ",Mobile " & _
                    ",Email " & _
                    ",ADD_Code " & _
                    ",ADD_Desc " & _
                    ",ADD_Pelak " & _
                    ",Matn_Dr " & _
                    ",Dr_S_0 " & _
                    ",Dr_S_1 " & _
                    ",Dr_S_2 " & _
                    ",Dr_S_3 " & _
                    ",Dr_S_4 " & _
                    ",Dr_S_5 " & _
                    ",Dr_S_6 " & _
                    ",Dr_Z_0 " & _
                    ",Dr_Z_1 " & _
                    ",Dr_Z_2 " & _
                    ",Dr_Z_3 " & _
                    ",Dr_Z_4 " & _
                    ",Dr_Z_5 " & _
                    ",Dr_Z_6 " & _
                    ",Level_U " & _
                    ",Code_Shobe " & _
                    ",BGN " & _
                    ",Code_User " & _
                    ",Date_Update " & _
                    ",Save_Setting" & _
                    ",Location" & _
                    ",ADD_Vahed" & _
                    ",WorkTime " & vbCrLf & _
                    "                                ,Code_SL_Hosbital"
                SqlStr &= ") Values ("
                SqlStr &= "@Code_Dr " & _
                    ",@Code_KH " & _
                    ",@Name_Dr " & _
                    ",@Code_SL_Onvan " & _
                    ",@Code_SL_Takhasos " & _
                    ",@Date_Dr1 " & _
                    ",@Date_Dr2 " & _
                    ",@Code_HS " & _
                    ",@Paziresh " & _
                    ",@Tel1 " & _
                    ",@Tel2 " & _
                    ",@Mobile " & _
                    ",@Email " & _
                    ",@ADD_Code " & _
                    ",@ADD_Desc " & _
                    ",@ADD_Pelak " & _
                    ",@Matn_Dr " & _
                    ",@Dr_S_0 " & _
                    ",@Dr_S_1 " & _
                    ",@Dr_S_2 " & _
                    ",@Dr_S_3 " & _
                    ",@Dr_S_4 " & _
                    ",@Dr_S_5 " & _
                    ",@Dr_S_6 " & _
                    ",@Dr_Z_0 " & _
                    ",@Dr_Z_1 " & _
                    ",@Dr_Z_2 " & _
                    ",@Dr_Z_3 " & _
                    ",@Dr_Z_4 " & _
                    ",@Dr_Z_5 " & _
                    ",@Dr_Z_6 " & _
                    ",@Level_U " & _
                    ",@Code_Shobe " & _
                    ",@BGN " & _
                    ",@Code_User " & _
                    ",GetDate() " & _
                    ",@Save_Setting" & _
                    ",@Location" & _
                    ",@ADD_Vahed" & _
                    ",@WorkTime " & vbCrLf & _
                    "                                ,@Code_SL_Hosbital"
                SqlStr &= ")"
        End Select

        ' Every parameter is added in both modes, including @STID. The fourth argument is True
        ' only for @Code_KH when unlinked and for @Code_SL_Hosbital, the two columns L_Data reads
        ' through Null_Load.
        Dim Params As New Databank.ESH_ParametrCollection
        Params.Add("@STID", SqlDbType.Int, TableCode, False, 0)
        Params.Add("@Code_Dr", SqlDbType.Int, txtCode.Z_Val, False, 0)
        Params.Add("@Name_Dr", SqlDbType.VarChar, txtFame.Text, False, 0)
        Params.Add("@Code_Sl_Onvan", SqlDbType.Int, Z_Sl_Onvan.ID, False, 0)
        Params.Add("@Code_Sl_Takhasos", SqlDbType.Int, Z_Sl_Takhasos.ID, False, 0)
        Params.Add("@Code_HS", SqlDbType.Int, Z_Hesab_K.ID, False, 0)
        If Checkbox1.Checked Then
            Params.Add("@Code_KH", SqlDbType.Int, Z_Khayer.ID, False, 0)
        Else
            ' An unticked link stores NULL even if Z_Khayer still holds an ID chosen earlier.
            Params.Add("@Code_KH", SqlDbType.Int, Nothing, True, 0)
        End If
        Params.Add("@Date_Dr1", SqlDbType.VarChar, Z_Date_1.Text, False, 0)
        Params.Add("@Date_Dr2", SqlDbType.VarChar, Z_Date_2.Text, False, 0)
        Params.Add("@Paziresh", SqlDbType.TinyInt, txtPaziresh.Z_Val, False, 0)
        Params.Add("@WorkTime", SqlDbType.VarChar, txt_Time.Value, False, 0)
        Params.Add("@Tel1", SqlDbType.VarChar, txtTel.Text, False, 0)
        Params.Add("@Tel2", SqlDbType.VarChar, txtTel2.Text, False, 0)
        Params.Add("@Mobile", SqlDbType.VarChar, txtMobile.Text, False, 0)
        Params.Add("@Email", SqlDbType.VarChar, txtEmail.Text, False, 0)
        Params.Add("@ADD_Code", SqlDbType.Int, Z_ADD1.ID, False, 0)
        Params.Add("@ADD_Desc", SqlDbType.VarChar, Z_ADD1.ADD_Desc, False, 0)
        Params.Add("@ADD_Pelak", SqlDbType.Real, Z_ADD1.ADD_Pelak, False, 0)
        Params.Add("@ADD_Vahed", SqlDbType.Real, Z_ADD1.ADD_Vahed, False, 0)
        Params.Add("@Code_SL_Hosbital", SqlDbType.Int, Z_SL_Hosbital.ID_Null, True, 0)
        ' The statement also names @Level_U, @Code_Shobe, @Save_Setting and @Location, which no
        ' line here adds by name; Params is passed to Z_ADD1.Save_Location here and to
        ' Z_User_Combo1.Save_Data below before the command runs.
        Z_ADD1.Save_Location(Params)
        Params.Add("@Dr_S_0", SqlDbType.Bit, CHB_S_0.Checked, False, 0)
        Params.Add("@Dr_S_1", SqlDbType.Bit, CHB_S_1.Checked, False, 0)
        Params.Add("@Dr_S_2", SqlDbType.Bit, CHB_S_2.Checked, False, 0)
        Params.Add("@Dr_S_3", SqlDbType.Bit, CHB_S_3.Checked, False, 0)
        Params.Add("@Dr_S_4", SqlDbType.Bit, CHB_S_4.Checked, False, 0)
        Params.Add("@Dr_S_5", SqlDbType.Bit, CHB_S_5.Checked, False, 0)
        Params.Add("@Dr_S_6", SqlDbType.Bit, CHB_S_6.Checked, False, 0)
        Params.Add("@Dr_Z_0", SqlDbType.Bit, CHB_Z_0.Checked, False, 0)
        Params.Add("@Dr_Z_1", SqlDbType.Bit, CHB_Z_1.Checked, False, 0)
        Params.Add("@Dr_Z_2", SqlDbType.Bit, CHB_Z_2.Checked, False, 0)
        Params.Add("@Dr_Z_3", SqlDbType.Bit, CHB_Z_3.Checked, False, 0)
        Params.Add("@Dr_Z_4", SqlDbType.Bit, CHB_Z_4.Checked, False, 0)
        Params.Add("@Dr_Z_5", SqlDbType.Bit, CHB_Z_5.Checked, False, 0)
        Params.Add("@Dr_Z_6", SqlDbType.Bit, CHB_Z_6.Checked, False, 0)
        Params.Add("@Matn_Dr", SqlDbType.VarChar, txtMatn.Text, False, 0)

        ' BGN is written as 1 on every insert and update.
        Params.Add("@BGN", SqlDbType.TinyInt, 1, False, 0)
        Z_User_Combo1.Save_Data(Params, "@Code_User")
        ' The result of ExecuteNonquery is the only outcome of Save_Data; a False result leaves
        ' the form open in CmdSave_Click.
        If E_Data.ExecuteNonquery(Me, SqlStr, CommandType.Text, Params.Params, True, 0) Then
            Return True
        Else
            Return False
        End If
    End Function
End Class

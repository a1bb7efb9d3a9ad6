Imports ESH.Data
''' <summary>
''' A phone call (R_Tamas): when and with whom, its kind, reason and result (base lists) and a note.
''' The person called is a donor (Code_KH), a member of a needy family (Code_MA) or a contact
''' (Code_TC); for a charity box, a collector or a doctor the call keeps his name and number alone.
''' A referral of the call to a user (Frm_R_Erja, R_Erja) is saved with it.
''' </summary>
Public Class Frm_R_Tamas

    Private TableCode As Long
    ''' <summary>The call's referral (Frm_R_Erja fills it); saved with the call when it has a subject.</summary>
    Private Erja_Obj As New Frm_R_Erja.Erja_Obj_Str
    ''' <summary>The kinds of person CMB_CRM offers, in its order, and the column of each one's number.</summary>
    Private Shared ReadOnly Kinds() As Z_SH.Noe_SMA = {Z_SH.Noe_SMA.K_Khayer, Z_SH.Noe_SMA.K_Sandogh, Z_SH.Noe_SMA.M_Afrad, Z_SH.Noe_SMA.S_Tahsildar, Z_SH.Noe_SMA.M_Doctor, Z_SH.Noe_SMA.AN_Contact}
    Private Shared ReadOnly Tel_Cols() As String = {"ISNULL(NULLIF(Tel1, ''), Mobile)", "ISNULL(NULLIF(Tel, ''), Mobile)", "Mobile_MA", "Mobile", "ISNULL(NULLIF(Tel1, ''), Mobile)", "ISNULL(NULLIF(Tel_TC, ''), Mobile)"}

    Public Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' TableCode 0 records a new call with the record Code_Data of the list kind Noe_SMA (0 for none;
    ''' for a needy family, its head); a positive TableCode opens that call.
    ''' </summary>
    Public Sub New(ByVal TableCode As Long, ByVal Noe_SMA As Z_SH.Noe_SMA, ByVal Code_Data As Long)
        Me.TableCode = TableCode
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Z_Start()
        Set_CRM(Noe_SMA, Code_Data)
    End Sub

    ''' <summary>
    ''' A call of the phone line (IS_Voip) or a message's number: the number Tel with the note Matn; the
    ''' person is found by the number in V_Tel. UniqueId is the line's name of the call.
    ''' </summary>
    Public Sub New(ByVal Tel As String, ByVal Matn As String, ByVal UniqueId As String, ByVal IS_Voip As Boolean)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Z_Start()
        txtTel.Text = Tel
        txtTel.ReadOnly = IS_Voip
        txtMatn.Text = Matn
        Dim Noe_CRM As Object = Nothing
        Dim Params As New ESH.Data.Databank.ESH_ParametrCollection
        Params.Add("@Tel", SqlDbType.VarChar, Tel)
        Dim DT As New DataTable
        If Tel <> "" AndAlso E_Data.Open_Data(Me, DT, "Select Top 1 Code_CRM, Noe_CRM From V_Tel Where @Tel in (Tel, Tel2, Fax, Mobile) Order By Noe_CRM", Params.Params, True) AndAlso DT.Rows.Count > 0 Then
            Set_CRM(CType(CInt(DT.Rows(0)("Noe_CRM")), Z_SH.Noe_SMA), CLng(DT.Rows(0)("Code_CRM")))
        Else
            Set_CRM(Z_SH.Noe_SMA.K_Khayer, 0)
        End If
    End Sub

    Private Sub Z_Start()
        Z_User_Combo1.z_Load()
        Z_Date1.Reset()
        Z_Time1.Reset(Date.MinValue)
    End Sub

    ''' <summary>Shows the person Code_Data of the kind Noe: the donor kinds are donors, a needy family is its head.</summary>
    Private Sub Set_CRM(ByVal Noe As Z_SH.Noe_SMA, ByVal Code_Data As Long)
        Select Case Noe
            Case Z_SH.Noe_SMA.K_Khayer_A, Z_SH.Noe_SMA.K_Khayer_KM, Z_SH.Noe_SMA.K_Kol : Noe = Z_SH.Noe_SMA.K_Khayer
            Case Z_SH.Noe_SMA.M_Madad
                Noe = Z_SH.Noe_SMA.M_Afrad
                If Code_Data > 0 Then Code_Data = Val(E_Data.Find_Data(Me, "Select Min(Code_MA) From M_Afrad Where IS_Sarparast = 1 AND Code_M = " & Code_Data))
        End Select
        CMB_CRM.SelectedIndex = Math.Max(Array.IndexOf(Kinds, Noe), 0)
        If Code_Data > 0 Then Z_CRM.ID = Code_Data
    End Sub

    Private Sub CMB_CRM_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CMB_CRM.SelectedIndexChanged
        Z_CRM.Noe_Form = Kinds(CMB_CRM.SelectedIndex)
    End Sub

    ''' <summary>The person chosen gives the call his name, and his number when the call has none.</summary>
    Private Sub Z_CRM_Z_Change(ByVal sender As Object) Handles Z_CRM.Z_Change
        If Z_CRM.Val_ID = 0 Then Exit Sub
        txtName.Text = Z_CRM.Text
        If txtTel.Text.Trim = "" Then
            txtTel.Text = Convert.ToString(E_Data.Find_Data(Me, "Select " & Tel_Cols(CMB_CRM.SelectedIndex) & " From " & Z_CRM.Name_Table & " Where " & Z_CRM.Name_Code & " = " & Z_CRM.Val_ID))
        End If
    End Sub

    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If TableCode > 0 Then
            L_Data()
        Else
            txtCode.Text = E_Data.Max_Data(Me, "R_Tamas", "Code_R_Tamas", 1)
        End If
    End Sub

    Public Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        If Not txtCode.Check_Validate(Nothing) Then Exit Sub
        If Not txtName.Check_Validate(Nothing) Then Exit Sub
        If Not Z_SL_Noe.Check_Validate() Then Exit Sub
        If Not Z_SL_Elat.Check_Validate() Then Exit Sub
        If Not Z_SL_Natije.Check_Validate() Then Exit Sub
        If Save_Data() Then
            ' The referral is of the call's code as saved (Save_Data may renumber a repeated code).
            Erja_Obj.Code_R_Tamas = txtCode.Z_Val
            If Not MDL_CRM_SAVE_Erja(Me, Erja_Obj.Code_R_Tamas, Erja_Obj) Then Exit Sub
            E_Public.User_Log(ESH.Public.User.ZS_User_Log.New_Edit, txtCode.Text, Me.Text)
            Me.DialogResult = System.Windows.Forms.DialogResult.Yes
        End If
    End Sub

    Private Sub CmdErja_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdErja.Click
        ' Frm_R_Erja shows itself modally in its constructor and writes Erja_Obj back on its save.
        Call New Frm_R_Erja(Erja_Obj).Dispose()
    End Sub

    Public Sub L_Data()
        Dim dt As New DataTable
        If Not E_Data.Open_Data(Me, dt, "Select * from R_Tamas Where Code_R_Tamas = " & Val(TableCode), True) Then Exit Sub
        Try
            With dt
                If .Rows.Count = 0 Then Exit Sub
                CmdSave.Visible = Mdl_User_Level(E_Public.Null_Load(.Rows(0)("Level_U")), Val(E_Public.Null_Load(.Rows(0)("Code_User"))))
                txtCode.Text = CStr(.Rows(0)("Code_R_Tamas"))
                Z_Date1.Text = .Rows(0)("Date_R_Tamas").ToString
                If Not IsDBNull(.Rows(0)("Time_R_Tamas")) Then Z_Time1.L_Data(.Rows(0)("Time_R_Tamas"))
                If Val(E_Public.Null_Load(.Rows(0)("Code_KH"))) > 0 Then
                    Set_CRM(Z_SH.Noe_SMA.K_Khayer, .Rows(0)("Code_KH"))
                ElseIf Val(E_Public.Null_Load(.Rows(0)("Code_MA"))) > 0 Then
                    Set_CRM(Z_SH.Noe_SMA.M_Afrad, .Rows(0)("Code_MA"))
                ElseIf Val(E_Public.Null_Load(.Rows(0)("Code_TC"))) > 0 Then
                    Set_CRM(Z_SH.Noe_SMA.AN_Contact, .Rows(0)("Code_TC"))
                End If
                ' The saved name and number stay as they were written, after the person is shown.
                txtName.Text = .Rows(0)("Name_R_Tamas").ToString
                txtTel.Text = .Rows(0)("Tel_R_Tamas").ToString
                Z_SL_Noe.ID = E_Public.Null_Load(.Rows(0)("Code_SL_Noe"))
                Z_SL_Elat.ID = E_Public.Null_Load(.Rows(0)("Code_SL_Elat"))
                Z_SL_Natije.ID = E_Public.Null_Load(.Rows(0)("Code_SL_Natije"))
                txtMatn.Text = .Rows(0)("Matn_R_Tamas").ToString
                Z_User_Combo1.L_Data(dt)
            End With
        Catch ex As Exception
            E_Error.Error_Box(ex, Me, , "L_Data_" & Me.Text)
        End Try
    End Sub

    Private Function Save_Data() As Boolean
        E_Data.Get_Code_Tekrar(Me, txtCode.Text, "R_Tamas", "Code_R_Tamas", TableCode)
        Dim SQL As String = vbNullString
        Select Case TableCode
            Case Is > 0
                SQL = "UPDATE R_Tamas SET Code_R_Tamas=@Code_R_Tamas ,Date_R_Tamas=@Date_R_Tamas ,Time_R_Tamas=@Time_R_Tamas ,Name_R_Tamas=@Name_R_Tamas ,Tel_R_Tamas=@Tel_R_Tamas" & _
                      " ,Code_SL_Noe=@Code_SL_Noe ,Code_SL_Elat=@Code_SL_Elat ,Code_SL_Natije=@Code_SL_Natije ,Code_KH=@Code_KH ,Code_MA=@Code_MA ,Code_TC=@Code_TC ,Matn_R_Tamas=@Matn_R_Tamas ,BGN=@BGN" & _
                      " ,Code_IT=@Code_R_Tamas ,Date_IT=@Date_R_Tamas ,Time_IT=@Time_R_Tamas ,Tel_IT=@Tel_R_Tamas ,Matn=@Matn_R_Tamas ,Code_C_Elat=@Code_C_Elat ,Code_C_Natije=@Code_C_Natije" & _
                      " ,Code_User=@Code_User ,Date_Update=Getdate() ,Save_Setting=@Save_Setting ,Code_Shobe=@Code_Shobe ,Level_U=@Level_U WHERE Code_R_Tamas = @STID "
            Case 0
                SQL = "INSERT INTO R_Tamas(Code_R_Tamas ,Date_R_Tamas ,Time_R_Tamas ,Name_R_Tamas ,Tel_R_Tamas ,Code_SL_Noe ,Code_SL_Elat ,Code_SL_Natije ,Code_KH ,Code_MA ,Code_TC ,Matn_R_Tamas ,BGN" & _
                      " ,Code_IT ,Date_IT ,Time_IT ,Tel_IT ,Matn ,Code_C_Elat ,Code_C_Natije ,Code_C_Proje ,Noe_IT ,Fori ,Security" & _
                      " ,Code_User ,Date_Update ,Save_Setting ,Code_Shobe ,Level_U) Values (" & _
                      "@Code_R_Tamas ,@Date_R_Tamas ,@Time_R_Tamas ,@Name_R_Tamas ,@Tel_R_Tamas ,@Code_SL_Noe ,@Code_SL_Elat ,@Code_SL_Natije ,@Code_KH ,@Code_MA ,@Code_TC ,@Matn_R_Tamas ,@BGN" & _
                      " ,@Code_R_Tamas ,@Date_R_Tamas ,@Time_R_Tamas ,@Tel_R_Tamas ,@Matn_R_Tamas ,@Code_C_Elat ,@Code_C_Natije ,0 ,@Noe_IT ,0 ,0" & _
                      " ,@Code_User ,GetDate() ,@Save_Setting ,@Code_Shobe ,@Level_U)"
        End Select

        Dim Noe As Z_SH.Noe_SMA = Kinds(CMB_CRM.SelectedIndex)
        Dim [ParamArray] As New Databank.ESH_ParametrCollection
        [ParamArray].Add("@STID", SqlDbType.Int, TableCode)
        [ParamArray].Add("@Code_R_Tamas", SqlDbType.Int, txtCode.Z_Val)
        [ParamArray].Add("@Date_R_Tamas", SqlDbType.VarChar, Z_Date1.Text)
        [ParamArray].Add("@Time_R_Tamas", SqlDbType.DateTime, Z_Time1.Save_Data(Z_Date1.Text))
        [ParamArray].Add("@Name_R_Tamas", SqlDbType.VarChar, txtName.Text)
        [ParamArray].Add("@Tel_R_Tamas", SqlDbType.VarChar, txtTel.Text)
        [ParamArray].Add("@Code_SL_Noe", SqlDbType.Int, Z_SL_Noe.ID_Null, True)
        [ParamArray].Add("@Code_SL_Elat", SqlDbType.Int, Z_SL_Elat.ID_Null, True)
        [ParamArray].Add("@Code_SL_Natije", SqlDbType.Int, Z_SL_Natije.ID_Null, True)
        ' Only the person's own column is set; the others stay NULL.
        [ParamArray].Add("@Code_KH", SqlDbType.BigInt, If(Noe = Z_SH.Noe_SMA.K_Khayer, Z_CRM.ID_Null, Nothing), True)
        [ParamArray].Add("@Code_MA", SqlDbType.BigInt, If(Noe = Z_SH.Noe_SMA.M_Afrad, Z_CRM.ID_Null, Nothing), True)
        [ParamArray].Add("@Code_TC", SqlDbType.Int, If(Noe = Z_SH.Noe_SMA.AN_Contact, Z_CRM.ID_Null, Nothing), True)
        [ParamArray].Add("@Matn_R_Tamas", SqlDbType.VarChar, txtMatn.Text)
        ' The call's card (Frm_E_Tamas) reads the *_IT columns: a call of the phone line is incoming (0), one recorded by hand outgoing (1);
        ' its reason and result are the base lists' entries (C_Elat, C_Natije), 0 for none.
        [ParamArray].Add("@Noe_IT", SqlDbType.Int, If(txtTel.ReadOnly, 0, 1))
        [ParamArray].Add("@Code_C_Elat", SqlDbType.Int, Z_SL_Elat.ID)
        [ParamArray].Add("@Code_C_Natije", SqlDbType.Int, Z_SL_Natije.ID)
        [ParamArray].Add("@BGN", SqlDbType.TinyInt, 1)
        Z_User_Combo1.Save_Data([ParamArray], "@Code_User")

        Return E_Data.ExecuteNonquery(Me, SQL, CommandType.Text, [ParamArray].Params, True, 0)
    End Function
End Class

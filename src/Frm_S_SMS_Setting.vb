''' <summary>
''' A dialog that creates or edits one row of SMS_Setting_Send, a named SMS template tied to a form
''' type and a send mode. An ID of zero opens a blank record; a positive ID makes the Load handler
''' call L_Data to fill the controls from that row. Each change of CB_Form sets Noe_Form and reloads
''' xList_List, the placeholder list that Z_Magic_SMS1 attaches to the message box and that the
''' preview button uses. Saving validates the text boxes, then Save_Data chooses an UPDATE or an
''' INSERT and binds every value as a parameter.
''' </summary>
Public Class Frm_S_SMS_Setting
#Region "Declare"
    Private ID_SSS As Int64
    Private Noe_Form As Z_SH.Noe_SMA
    ''' <summary>
    ''' Stays Nothing until CB_Form's index first changes, so a preview before that passes Nothing.
    ''' </summary>
    Dim xList_List() As ESH.Public.Magic_SMS = Nothing
#End Region
    Public Sub New(Optional ByVal ID_SSS As Int64 = 0)
        Me.ID_SSS = ID_SSS
        InitializeComponent()
        ' Runs after InitializeComponent because the user combo control must exist before it can
        ' load.
        Z_User_Combo1.z_Load()
    End Sub
#Region "Load"
    Private Sub Frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' For an existing record, L_Data sets both combos from the row, so the defaults below are
        ' skipped.
        If ID_SSS > 0 Then
            L_Data()
            Exit Sub
        End If
        ' Moving the index to 0 raises SelectedIndexChanged, which loads the K_Khayer placeholder
        ' list.
        CB_Form.SelectedIndex = 0
        CB_Send.SelectedIndex = 0
    End Sub
#End Region

#Region "SaveInfo"

    Public Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        ' Each check that fails leaves the dialog open with nothing saved.
        If Not txt_Matn.Check_Validate Then Exit Sub
        If Not txt_Name.Check_Validate Then Exit Sub
        Save_Data()

        Me.DialogResult = Windows.Forms.DialogResult.Yes
    End Sub
#End Region
    Private Sub Cmd_Pish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_Pish.Click
        E_Error.MDL_MsgBox(MdiMainForm.Z_SMS1.Replcae_SMS_Find(xList_List, txt_Matn.Text))
    End Sub
    ''' <summary>
    ''' No Handles clause, and sender is late-bound; for example, text "Hi" with a Tag of "X"
    ''' becomes "Hi X".
    ''' </summary>
    Private Sub Cmd_ADD_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        txt_Matn.Text = txt_Matn.Text & " " & sender.Tag
        ' The caret moves to the end only when focusing the box succeeds.
        If MouseKeybord.Focus_(txt_Matn) Then txt_Matn.SelectionStart = txt_Matn.Text.Length
    End Sub
    Private Sub lbl_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        sender.BackColor = Color.Red
    End Sub
    Private Sub lbl_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        sender.BackColor = Color.SlateGray
    End Sub
    Private Sub CB_Form_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_Form.SelectedIndexChanged
        ' Index order must match the reverse mapping in L_Data; an index outside 0 to 8 leaves
        ' Noe_Form unchanged but still reloads the list.
        Select Case CB_Form.SelectedIndex
            Case 0
                Noe_Form = Z_SH.Noe_SMA.K_Khayer
            Case 1
                Noe_Form = Z_SH.Noe_SMA.K_Sandogh
            Case 2
                Noe_Form = Z_SH.Noe_SMA.K_Naghd
            Case 3
                Noe_Form = Z_SH.Noe_SMA.K_Takhlie
            Case 4
                Noe_Form = Z_SH.Noe_SMA.K_Tahod
            Case 5
                Noe_Form = Z_SH.Noe_SMA.K_Tahod_M
            Case 6
                Noe_Form = Z_SH.Noe_SMA.K_Tahod_H
            Case 7
                Noe_Form = Z_SH.Noe_SMA.K_Havale
            Case 8
                Noe_Form = Z_SH.Noe_SMA.K_Ghabz
        End Select
        xList_List = Mdls_SMS.MDL_SMS_Set_List(Noe_Form)
        Z_Magic_SMS1.Z_Magic_SMS_Load(txt_Matn, xList_List)

    End Sub
#Region " Data"
    Public Sub L_Data()
        ' Any failure below jumps to Error_ and is reported through E_Error.Error_Box.
        On Error GoTo Error_

        Dim Dt As New DataTable
        ' Rows(0) assumes at least one row; an empty result raises an error, which Error_ handles.
        If Not E_Data.Open_Data(Me, Dt, "Select * from SMS_Setting_Send Where ID_SSS=" & ID_SSS) Then Exit Sub
        With Dt
            txt_Name.Text = .Rows(0)("Name_SS")
            txt_Matn.Text = .Rows(0)("Matn_SMS")
            CHB_SMS.Checked = .Rows(0)("IS_SMS")
            CHB_BGN.Checked = .Rows(0)("BGN")
            ' The stored Noe_Send value is the combo index itself, the same number that Save_Data
            ' writes.
            CB_Send.SelectedIndex = .Rows(0)("Noe_Send")
            ' Setting CB_Form.SelectedIndex fires its change handler, which sets Noe_Form and
            ' loads the list; the last five types have no combo entry, so for them the combo is
            ' left untouched.
            Select Case CType(.Rows(0)("Noe_Form"), Z_SH.Noe_SMA)
                Case Z_SH.Noe_SMA.K_Khayer
                    CB_Form.SelectedIndex = 0
                Case Z_SH.Noe_SMA.K_Sandogh
                    CB_Form.SelectedIndex = 1
                Case Z_SH.Noe_SMA.K_Naghd
                    CB_Form.SelectedIndex = 2
                Case Z_SH.Noe_SMA.K_Takhlie
                    CB_Form.SelectedIndex = 3
                Case Z_SH.Noe_SMA.K_Tahod
                    CB_Form.SelectedIndex = 4
                Case Z_SH.Noe_SMA.K_Tahod_M
                    CB_Form.SelectedIndex = 5
                Case Z_SH.Noe_SMA.K_Tahod_H
                    CB_Form.SelectedIndex = 6
                Case Z_SH.Noe_SMA.K_Havale
                    CB_Form.SelectedIndex = 7
                Case Z_SH.Noe_SMA.K_Ghabz
                    CB_Form.SelectedIndex = 8
                Case Z_SH.Noe_SMA.K_Khadamat
                Case Z_SH.Noe_SMA.K_Other
                Case Z_SH.Noe_SMA.K_Taj
                Case Z_SH.Noe_SMA.K_Aytam
                Case Z_SH.Noe_SMA.K_Zebh
            End Select
            ' The user combo reads its own columns from the same table.
            Z_User_Combo1.L_Data(Dt)

        End With
        Exit Sub
Error_:
        E_Error.Error_Box(Err, Me, "L_Data_" & Me.Text)
    End Sub
    Private Function Save_Data() As Boolean
        Dim Sql_Str As String = Nothing

        Select Case ID_SSS
            Case Is > 0
                ' ID_SSS is rewritten with its current value, because lID equals ID_SSS when
                ' editing; @STID locates the row.
                Sql_Str = "UPDATE SMS_Setting_Send SET " & _
                          "ID_SSS = @ID_SSS " & _
                          ",Noe_Form = @Noe_Form " & _
                          ",Name_SS = @Name_SS " & _
                          ",IS_SMS = @IS_SMS " & _
                          ",Noe_Send=@Noe_Send" & _
                          ",Matn_SMS = @Matn_SMS " & _
                          ",Code_Shobe = @Code_Shobe " & _
                          ",BGN = @BGN " & _
                          ",Code_User = @Code_User " & _
                          ",Date_Update = Getdate() " & _
                          ",Save_Setting = @Save_Setting " & _
                          ",Level_U = @Level_U " & _
                          " WHERE ID_SSS = @STID "
            Case 0
                Sql_Str = "INSERT INTO SMS_Setting_Send("
                Sql_Str &= "ID_SSS ,Noe_Form ,Name_SS ,IS_SMS ,Noe_Send,Matn_SMS ,Code_Shobe ,BGN ,Code_User ,Date_Update ,Save_Setting ,Level_U "
                Sql_Str &= ") Values ("
                Sql_Str &= "@ID_SSS ,@Noe_Form ,@Name_SS ,@IS_SMS ,@Noe_Send ,@Matn_SMS ,@Code_Shobe ,@BGN ,@Code_User ,GetDate() ,@Save_Setting ,@Level_U "
                Sql_Str &= ")"
        End Select
        Dim lParam As New ESH.Data.Databank.ESH_ParametrCollection
        Dim lID As Int64 = ID_SSS
        ' New records take their key from E_Data.Max_Data on SMS_Setting_Send.ID_SSS.
        If ID_SSS = 0 Then lID = E_Data.Max_Data(Me, "SMS_Setting_Send", "ID_SSS", 1)
        lParam.Add("@STID", SqlDbType.Int, ID_SSS)
        lParam.Add("@ID_SSS", SqlDbType.Int, lID)
        lParam.Add("@Noe_Form", SqlDbType.TinyInt, Noe_Form)
        lParam.Add("@Name_SS", SqlDbType.VarChar, txt_Name.Text)
        lParam.Add("@Matn_SMS", SqlDbType.VarChar, txt_Matn.Text)
        ' Checkbox Booleans are bound to TinyInt columns.
        lParam.Add("@IS_SMS", SqlDbType.TinyInt, CHB_SMS.Checked)
        lParam.Add("@Noe_Send", SqlDbType.TinyInt, CB_Send.SelectedIndex)
        lParam.Add("@BGN", SqlDbType.TinyInt, CHB_BGN.Checked)
        Z_User_Combo1.Save_Data(lParam, "@Code_User")


        ' The result of ExecuteNonquery is returned, but CmdSave_Click does not read it.
        Return E_Data.ExecuteNonquery(Me, Sql_Str, CommandType.Text, lParam.Params, True)
    End Function

#End Region

End Class

''' <summary>
''' Loads the single settings row (Code_Set = 1) into the form's controls when the form opens, and
''' writes every control back to that same row with one parameterized UPDATE on save. L_Data and
''' Save_Data mirror each other column by column, so any column added to one needs matching handling
''' in the other. The VoIP password and the web code and password are decrypted on load and
''' re-encrypted on save with the same keys. Checkbox handlers enable or disable dependent inputs,
''' and on save those checkboxes also decide whether a value is stored or replaced by zero or null.
''' A successful save logs the edit, reloads the shared settings through Mdl_Setting_Data_load and
''' ends the dialog with DialogResult.Yes.
''' </summary>
Public Class Frm_ST_Setting
    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Call L_Data()
    End Sub
    Public Sub CmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Close()
    End Sub
    Public Sub CmdSave_Click(sender As Object, e As EventArgs) Handles CmdSave.Click
        ' Validation of the report title runs first, and a failure stops before anything is
        ' written.
        If Not txtname.Check_Validate(Nothing) Then Return
        ' Setting DialogResult ends the modal form. On failure the form stays open and focus
        ' returns to the title box so the user can retry.
        If Save_Data() Then Me.DialogResult = DialogResult.Yes Else MouseKeybord.Focus_(txtname)
    End Sub
    Public Sub L_Data()
        ' Any runtime error, such as a DBNull being assigned to a Checked or Value property, jumps
        ' to Err_. Controls filled before the failing column keep their new values.
        On Error GoTo Err_

        Dim Dt As New DataTable
        If Not E_Data.Open_Data(Me, Dt, "Select * from Setting Where Code_Set = 1", True) Then Exit Sub
        ' With no settings row, every control keeps its designer default.
        If Dt.Rows.Count = 0 Then Exit Sub
        txtname.Text = Dt.Rows(0).Item("Titr_Report").ToString
        txtmatn.Text = Dt.Rows(0).Item("Company_Desc").ToString
        txtadd.Text = Dt.Rows(0).Item("Company_ADD").ToString
        Voip_hostname.Text = Dt.Rows(0).Item("Voip_hostname").ToString
        Voip_port.Text = Dt.Rows(0).Item("Voip_port").ToString
        Voip_username.Text = Dt.Rows(0).Item("Voip_username").ToString
        ' The password is stored encrypted and must use the same key as the encryption in
        ' Save_Data.
        Voip_password.Text = E_Public.Mdl_DecryptStr(Dt.Rows(0).Item("Voip_password"), "<VOIP_ENCRYPTION_KEY>")
        Voip_City.Text = Dt.Rows(0).Item("Voip_City").ToString
        Voip_Code.Text = Dt.Rows(0).Item("Voip_Code").ToString
        CHB_Ghabz_K_Naghd.Checked = Dt.Rows(0).Item("Ghabz_K_Naghd")
        CHB_Ghabz_K_Havale.Checked = Dt.Rows(0).Item("Ghabz_K_Havale")
        CHB_Ghabz_K_Khadamat.Checked = Dt.Rows(0).Item("Ghabz_S_Khadamat")
        CHB_Sandogh_SS.Checked = Dt.Rows(0).Item("IS_Sandogh_SS")
        CHB_Bank_Saderat_SH.Checked = Dt.Rows(0).Item("Bank_Saderat_SH")
        CHB_Bank_Melat_SH.Checked = Dt.Rows(0).Item("Bank_Melat_SH")
        CHB_Bank_Meli_SH.Checked = Dt.Rows(0).Item("Bank_Meli_SH")
        CHB_Wait.Checked = Dt.Rows(0).Item("IS_Wait")
        ' The stored number is the combo's item index, so reordering the combo's items changes
        ' what each stored value means.
        CMB_Finger.SelectedIndex = Dt.Rows(0).Item("IS_Finger")
        CHB_Melli.Checked = Dt.Rows(0).Item("IS_CodeMelli")
        IS_Naghd_GS.Checked = Dt.Rows(0).Item("IS_Naghd_GS")
        txt_Riali.Value = Dt.Rows(0).Item("IS_Date_Riali")
        ' The checkbox is derived from the value. A stored 5 ticks it, and ticking it also fires
        ' its handler, which enables txt_Riali. A stored 0 leaves the checkbox as it was.
        If txt_Riali.Value > 0 Then CHB_Date_Riali.Checked = True
        CMB_Takhlie.Value = Dt.Rows(0).Item("Noe_SN_Takhlie")
        IS_Log_New_Save.Checked = Dt.Rows(0).Item("IS_Log_New")
        ' UIS2 and UIS3 go through Null_Load before decryption, because Save_Data writes null to
        ' them when web sending is off.
        TXT_Web_Code.Text = E_Public.Mdl_DecryptStr(E_Public.Null_Load(Dt.Rows(0).Item("UIS2")), Web_Madad_Enc)
        TXT_Web_Pass.Text = E_Public.Mdl_DecryptStr(E_Public.Null_Load(Dt.Rows(0).Item("UIS3")), Web_Madad_Enc)
        ' Web sending counts as on whenever a decrypted code is present.
        If TXT_Web_Code.Text <> Nothing Then CHB_Web_Send.Checked = True
        Z_Dore.ID = E_Public.Null_Load(Dt.Rows(0).Item("Code_Dore"))
        ' Only a positive period id ticks CHB_Dore, and its handler then enables or disables
        ' Z_Dore to match.
        If Z_Dore.Val_ID > 0 Then CHB_Dore.Checked = True Else CHB_Dore.Checked = False
        Z_Pic1.Z_Load_Byte(Dt.Rows(0).Item("Company_Logo"))
        Exit Sub
Err_:
        E_Error.Error_Box(Err, Me, "L_Data_" & Me.Text, True, "")
    End Sub
    Private Function Save_Data() As Boolean
        Dim Q As String = Nothing
        Q = "Update Setting Set Titr_Report = @Titr_Report,Company_Desc =@Company_Desc ,Company_ADD =@Company_ADD ,Code_Dore=@Code_Dore,Voip_hostname=@Voip_hostname
            ,Voip_port=@Voip_port,Voip_username=@Voip_username,Voip_password=@Voip_password,Voip_City=@Voip_City,Voip_Code=@Voip_Code,Ghabz_K_Naghd=@Ghabz_K_Naghd
            ,Company_Logo=@Company_Logo,UIS2=@UIS2,UIS3=@UIS3,Bank_Saderat_SH = @Bank_Saderat_SH,Bank_Melat_SH =@Bank_Melat_SH,Bank_Meli_SH=@Bank_Meli_SH
            ,Noe_SN_Takhlie=@Noe_SN_Takhlie,IS_Date_Riali=@IS_Date_Riali,IS_Sandogh_SS=@IS_Sandogh_SS,IS_Wait=@IS_Wait,IS_Finger=@IS_Finger ,IS_CodeMelli=@IS_CodeMelli,IS_Naghd_GS=@IS_Naghd_GS
            ,Ghabz_K_Havale=@Ghabz_K_Havale,Ghabz_S_Khadamat=@Ghabz_S_Khadamat,IS_Log_New = @IS_Log_New
            Where Code_Set = @STID "
        Dim Prs As New ESH.Data.Databank.ESH_ParametrCollection()
        ' The key is fixed at 1, the same row that L_Data reads.
        Prs.Add("@STID", SqlDbType.SmallInt, 1, False, 0)
        ' Clearing the selection when the box is unticked makes the value taken from ID_Null
        ' reflect no selection. This parameter is the one marked nullable.
        If Not CHB_Dore.Checked Then Me.Z_Dore.Clear()
        Prs.Add("@Code_Dore", SqlDbType.SmallInt, Me.Z_Dore.ID_Null, True, 0)
        Prs.Add("@Titr_Report", SqlDbType.VarChar, txtname.Text, False, 0)
        Prs.Add("@Company_Desc", SqlDbType.VarChar, txtmatn.Text, False, 0)
        Prs.Add("@Company_ADD", SqlDbType.VarChar, txtadd.Text, False, 0)
        Prs.Add("@Ghabz_K_Naghd", SqlDbType.Bit, CHB_Ghabz_K_Naghd.Checked, False, 0)
        Prs.Add("@Ghabz_K_Havale", SqlDbType.Bit, CHB_Ghabz_K_Havale.Checked, False, 0)
        Prs.Add("@Ghabz_S_Khadamat", SqlDbType.Bit, CHB_Ghabz_K_Khadamat.Checked, False, 0)
        Prs.Add("@IS_Sandogh_SS", SqlDbType.Bit, CHB_Sandogh_SS.Checked, False, 0)
        Prs.Add("@Bank_Saderat_SH", SqlDbType.Bit, CHB_Bank_Saderat_SH.Checked, False, 0)
        Prs.Add("@Bank_Melat_SH", SqlDbType.Bit, CHB_Bank_Melat_SH.Checked, False, 0)
        Prs.Add("@Bank_Meli_SH", SqlDbType.Bit, CHB_Bank_Meli_SH.Checked, False, 0)
        Prs.Add("@IS_Wait", SqlDbType.Bit, CHB_Wait.Checked, False, 0)
        Prs.Add("@IS_Finger", SqlDbType.TinyInt, CMB_Finger.SelectedIndex, False, 0)
        Prs.Add("@IS_CodeMelli", SqlDbType.Bit, CHB_Melli.Checked, False, 0)
        Prs.Add("@IS_Naghd_GS", SqlDbType.Bit, IS_Naghd_GS.Checked, False, 0)
        Prs.Add("@Voip_hostname", SqlDbType.VarChar, Me.Voip_hostname.Text, False, 0)
        Prs.Add("@Voip_port", SqlDbType.Int, Me.Voip_port.Z_Val, False, 0)
        Prs.Add("@Voip_username", SqlDbType.VarChar, Me.Voip_username.Text, False, 0)
        Prs.Add("@Voip_password", SqlDbType.VarChar, E_Public.Mdl_EncryptStr(Me.Voip_password.Text, "<VOIP_ENCRYPTION_KEY>"), False, 0)
        Prs.Add("@Voip_City", SqlDbType.VarChar, Me.Voip_City.Text, False, 0)
        Prs.Add("@Voip_Code", SqlDbType.VarChar, Me.Voip_Code.Text, False, 0)
        ' Noe_SN_Takhlie saves the value of CMB_Takhlie's Value property, which L_Data loaded from
        ' the same column.
        Prs.Add("@Noe_SN_Takhlie", SqlDbType.TinyInt, CMB_Takhlie.Value, False, 0)
        ' A Boolean Checked value is sent under TinyInt, and L_Data reads it back into Checked.
        Prs.Add("@IS_Log_New", SqlDbType.TinyInt, IS_Log_New_Save.Checked, False, 0)
        ' The logo is saved through Save_Thumb(150), so the next load shows that reduced image
        ' rather than the picture that was originally loaded.
        Prs.Add("@Company_Logo", SqlDbType.VarBinary, Z_Pic1.Z_Save_Byte(Z_Pic1.Save_Thumb(150)), True, 0)
        ' An unticked box stores 0, and L_Data then leaves the box unticked on reload.
        If CHB_Date_Riali.Checked Then Prs.Add("@IS_Date_Riali", SqlDbType.SmallInt, txt_Riali.Value, False, 0) Else Prs.Add("@IS_Date_Riali", SqlDbType.SmallInt, 0, False, 0)
        If CHB_Web_Send.Checked Then
            Prs.Add("@UIS2", SqlDbType.VarChar, E_Public.Mdl_EncryptStr(TXT_Web_Code.Text, Web_Madad_Enc), False, 0)
            Prs.Add("@UIS3", SqlDbType.VarChar, E_Public.Mdl_EncryptStr(TXT_Web_Pass.Text, Web_Madad_Enc), False, 0)
        Else
            ' Turning web sending off erases both stored credentials as nulls instead of keeping
            ' the old encrypted values.
            Prs.Add("@UIS2", SqlDbType.VarChar, Nothing, True, 0)
            Prs.Add("@UIS3", SqlDbType.VarChar, Nothing, True, 0)
        End If
        ' Only after a successful update is the edit logged and the shared settings reloaded, so
        ' other forms read the new values.
        If E_Data.ExecuteNonquery(Me, Q, CommandType.Text, Prs.Params, True, 0L) Then
            E_Public.User_Log(ESH.Public.User.ZS_User_Log.New_Edit, "0", Me.Text)
            Call Mdl_Setting_Data_load()
            Return True
        Else
            Return False
        End If
    End Function
    Private Sub CB_Naghd_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CHB_Dore.CheckedChanged
        ' This also fires when L_Data sets CHB_Dore, so Z_Dore's enabled state follows the loaded
        ' data.
        Me.Z_Dore.Enabled = CHB_Dore.Checked
    End Sub
    Private Sub CHB_Web_Send_CheckedChanged(sender As Object, e As EventArgs) Handles CHB_Web_Send.CheckedChanged
        ' Checked is read from sender through late binding, so this handler only works for a
        ' sender that has a Checked property.
        GRP_Web_Send.Enabled = sender.Checked
    End Sub
    Private Sub CHB_Date_Riali_CheckedChanged(sender As Object, e As EventArgs) Handles CHB_Date_Riali.CheckedChanged
        ' The same late-bound pattern keeps txt_Riali editable only while the Riali checkbox is
        ' ticked.
        Me.txt_Riali.Enabled = sender.Checked
    End Sub
End Class

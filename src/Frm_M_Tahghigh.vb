''' <summary>
''' Shows a dialog that edits one M_Tahghigh record, or creates one when the form is built with a
''' TableCode of zero. On load, an existing record's columns are pushed into the controls; for a new
''' record the code box is filled from E_Data.Max_Data instead. CmdSave_Click runs the control
''' validations in a fixed order and only then calls Save_Data. Save_Data builds an UPDATE or an
''' INSERT, fills parameters based on the two combo boxes, and writes the row and its attachments in
''' one named transaction. The two SelectedIndexChanged handlers keep control enablement in step
''' with the same combo indexes that Save_Data uses to decide which columns become null.
''' </summary>
Public Class Frm_M_Tahghigh
    ''' <summary>
    ''' Key of the record being edited; zero means a new record, and Save_Data picks INSERT or
    ''' UPDATE from this value.
    ''' </summary>
    Private TableCode As Long
    Public Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Dispose()
    End Sub

    Public Sub New(Optional ByVal TableCode As Long = 0)

        Me.TableCode = TableCode
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' The combo defaults below change SelectedIndex from its designer value, so the
        ' SelectedIndexChanged handlers run here and leave the form with the visit and referral
        ' controls disabled until the user picks another index.
        Z_Date_Darkhast.Reset()
        Z_Date_Tahghigh.Reset()
        ' Z_Date_Etebar starts twelve units after its current date. Save_Data stores it only when
        ' CMB_Nazar is 0.
        Z_Date_Etebar.Date_ADD(12, Nothing)

        CMB_BGN.SelectedIndex = 0
        CMB_Hemayat.SelectedIndex = 0
        CMB_Nazar.SelectedIndex = 0
        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Z_User_Combo1.z_Load()
        Z_Costume1.Z_Costume_Load(False)

        ' A positive key means edit mode, where the stored code is loaded; otherwise the code box
        ' gets the value returned by E_Data.Max_Data for Code_Tahghigh.
        If TableCode > 0 Then
            L_Data()
        Else
            txtCode.Text = E_Data.Max_Data(Me, "M_Tahghigh", "Code_Tahghigh", 1)
        End If
    End Sub
    Public Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        ' Each check stops the save at the first control that fails, so the user fixes one problem
        ' per click. A Costume failure also switches to TabPage3, where those fields live.
        If Not txtCode.Check_Validate(Nothing) Then Exit Sub
        If Not Z_Afrad.Check_Validate() Then Exit Sub

        If Not Z_SL_Elat.Check_Validate Then Exit Sub
        If Not Z_SL_Mohaghegh.Check_Validate Then Exit Sub

        If Not Z_Costume1.Check_Validate Then
            TabControl1.SelectedTab = TabPage3
            Exit Sub
        End If

        ' Chech_Date_Riali gets both the record key and the request date, so the check can tell
        ' the record being edited apart from others.
        If Not Chech_Date_Riali(Me, TableCode, Z_Date_Darkhast.Value) Then Exit Sub

        If Not Z_SL_Tahgig.Check_Validate Then Exit Sub
        If Not Z_SL_Noe.Check_Validate Then Exit Sub

        If Not Z_SL_Mafogh.Check_Validate Then Exit Sub
        If Not Z_SL_Erja.Check_Validate Then Exit Sub

        ' DialogResult Yes lets the caller of a modal ShowDialog know that a row was written.
        If Save_Data() Then Me.DialogResult = System.Windows.Forms.DialogResult.Yes
    End Sub
    Public Sub L_Data() ' Load کردن اطلاعات از بانک اطلاعاتی
        ' Every exit path must remove the wait overlay shown below, including the error handler at
        ' L0 and the early exits on a failed query or an empty result.
        On Error GoTo L0

        Dim DT As New DataTable
        E_Public.Mdl_Wait(Me, "لطفا چند لحظه صبر كنيد...")

        If Not E_Data.Open_Data(Me, DT, "Select * from M_Tahghigh Where Code_Tahghigh = " & Val(TableCode), True) Then E_Public.Mdl_Wait_Remove(Me) : Exit Sub
        With DT
            If .Rows.Count = 0 Then E_Public.Mdl_Wait_Remove(Me) : Exit Sub

            ' The save button is shown only when Mdl_User_Level accepts the record's stored
            ' Level_U and Code_User, so a user without that level can view the record but not
            ' resave it.
            CmdSave.Visible = MdlUser.Mdl_User_Level(.Rows(0).Item("Level_U"), .Rows(0).Item("Code_User"), False)

            txtCode.Text = .Rows(0).Item("Code_Tahghigh")
            Z_Date_Darkhast.Text = .Rows(0).Item("Date_Tahghigh")
            ' Columns that Save_Data can write as null, such as the visit fields when CMB_BGN is
            ' 0, are read through Null_Load.
            Z_Date_Etebar.Text = E_Public.Null_Load(.Rows(0).Item("Date_Etebar"))

            Z_Afrad.ID = .Rows(0).Item(Z_Afrad.Name_Code)
            Z_SL_Tahgig.ID = E_Public.Null_Load(.Rows(0).Item("Code_SL_Natije"))
            Z_SL_Mohaghegh.ID = .Rows(0).Item("Code_SL_Mohageg")
            txtMatn_Darkhast.Text = .Rows(0).Item("Matn_Tahghigh")
            Z_SL_Elat.ID = E_Public.Null_Load(.Rows(0).Item("Code_SL_TG_Elat"))
            Z_SL_Noe.ID = E_Public.Null_Load(.Rows(0).Item("Code_SL_TG_Noe"))

            Z_SL_Mafogh.ID = E_Public.Null_Load(.Rows(0).Item("Code_SL_TG_Mafogh"))
            Z_SL_Erja.ID = E_Public.Null_Load(.Rows(0).Item("Code_SL_TG_Erja"))

            Z_Date_Tahghigh.Value = E_Public.Null_Load(.Rows(0).Item("Date_Bazdid"))
            CMB_BGN.SelectedIndex = E_Public.Null_Load(.Rows(0).Item("Vaziat_Bazdid"))
            CMB_Hemayat.SelectedIndex = E_Public.Null_Load(.Rows(0).Item("Noe_Hemayat"))
            txtMatn_Tahghigh.Value = E_Public.Null_Load(.Rows(0).Item("Bazdid_Sharh"))
            txtTaghir_Tahghigh.Value = E_Public.Null_Load(.Rows(0).Item("Bazdid_Taghir"))
            txtPishnahad_Tahghigh.Value = E_Public.Null_Load(.Rows(0).Item("Bazdid_Pishnahad"))

            CMB_Nazar.SelectedIndex = E_Public.Null_Load(.Rows(0).Item("Nazar_Mafogh"))
            txtMatn_Adam.Value = E_Public.Null_Load(.Rows(0).Item("Mafogh_Adam"))
            txtMant_Mafogh.Value = E_Public.Null_Load(.Rows(0).Item("Mafogh_Sharh"))
            ' The user combo and the Costume control read their own columns from the same table,
            ' so the select must keep returning every column (Select *).
            Z_User_Combo1.L_Data(DT)

            Z_Costume1.L_Data(DT)

            ' Attachments are stored apart from M_Tahghigh and are looked up by TableCode.
            Dim F() As ESH.Tools.Z_Atach.File_Atach = Atach_Load_SQL(Me, TableCode, "M_Tahghigh")
            Z_Atach1.Load_Atach(F)

            E_Public.Mdl_Wait_Remove(Me)
        End With

        Exit Sub
L0:
        E_Error.Error_Box(Err, Me, "L_Data_" & Me.Text, True, "")
        E_Public.Mdl_Wait_Remove(Me)
    End Sub
    Private Function Save_Data() As Boolean

        ' The key is passed so the stored record itself does not count as a duplicate of its own
        ' code.
        E_Data.Get_Code_Tekrar(Me, txtCode.Text, "M_Tahghigh", "Code_Tahghigh", TableCode)

        Dim Cmd As String = ""
        Select Case TableCode
            Case Is > 0
                ' The Costume control appends its own SET assignments, so its column list must
                ' match the parameters it adds in Z_Costume1.Save_Data.
                Cmd = "Update M_Tahghigh SET Code_Tahghigh=@Code_Tahghigh, Date_Tahghigh=@Date_Tahghigh, Code_MA=@Code_MA, Code_SL_Mohageg=@Code_SL_Mohageg, Code_SL_Natije=@Code_SL_Natije, Matn_Tahghigh=@Matn_Tahghigh, BGN=@BGN, Code_Shobe=@Code_Shobe, Code_User=@Code_User, Date_Update=Getdate(), Save_Setting=@Save_Setting, Level_U=@Level_U, Date_Etebar=@Date_Etebar, Code_SL_TG_Elat=@Code_SL_TG_Elat, Code_SL_TG_Noe=@Code_SL_TG_Noe, Code_SL_TG_Mafogh=@Code_SL_TG_Mafogh, Code_SL_TG_Erja=@Code_SL_TG_Erja, Date_Bazdid=@Date_Bazdid, Vaziat_Bazdid=@Vaziat_Bazdid, Noe_Hemayat=@Noe_Hemayat, Bazdid_Sharh=@Bazdid_Sharh, Bazdid_Taghir=@Bazdid_Taghir, Bazdid_Pishnahad=@Bazdid_Pishnahad, Nazar_Mafogh=@Nazar_Mafogh, Mafogh_Adam=@Mafogh_Adam, Mafogh_Sharh=@Mafogh_Sharh " & Z_Costume1.S_Update & " WHERE Code_Tahghigh = @STID "

            Case 0
                ' Column order here must line up one to one with the VALUES list below, including
                ' the Costume fragments from S_Insert(True) and S_Insert(False).
                Cmd = "INSERT INTO M_Tahghigh("
                Cmd &= "Code_Tahghigh, Date_Tahghigh, Code_MA, Code_SL_Mohageg, Code_SL_Natije, Matn_Tahghigh, BGN, Code_Shobe, Code_User, Date_Update, Save_Setting, Level_U, Date_Etebar, Code_SL_TG_Elat, Code_SL_TG_Noe, Code_SL_TG_Mafogh, Code_SL_TG_Erja, Date_Bazdid, Vaziat_Bazdid, Noe_Hemayat, Bazdid_Sharh, Bazdid_Taghir, Bazdid_Pishnahad, Nazar_Mafogh, Mafogh_Adam, Mafogh_Sharh " & Z_Costume1.S_Insert(True) & ") Values ("
                Cmd &= "@Code_Tahghigh ,@Date_Tahghigh ,@Code_MA ,@Code_SL_Mohageg ,@Code_SL_Natije ,@Matn_Tahghigh ,@BGN ,@Code_Shobe ,@Code_User ,Getdate() ,@Save_Setting ,@Level_U ,@Date_Etebar ,@Code_SL_TG_Elat ,@Code_SL_TG_Noe ,@Code_SL_TG_Mafogh ,@Code_SL_TG_Erja ,@Date_Bazdid ,@Vaziat_Bazdid ,@Noe_Hemayat ,@Bazdid_Sharh ,@Bazdid_Taghir ,@Bazdid_Pishnahad ,@Nazar_Mafogh ,@Mafogh_Adam ,@Mafogh_Sharh " & Z_Costume1.S_Insert(False) & ")"
        End Select


        ' --------------------------------------------------
        ' ذخیره کردن اطلاعات
        Dim Params As New ESH.Data.Databank.ESH_ParametrCollection
        ' @STID is always added but only the UPDATE statement refers to it.
        Params.Add("@STID", SqlDbType.Int, TableCode, False, 0)
        Params.Add("@Code_Tahghigh", SqlDbType.Int, txtCode.Z_Val(), False, 0)
        Params.Add("@Date_Tahghigh", SqlDbType.VarChar, Z_Date_Darkhast.Text, False, 0)
        Params.Add("@Code_MA", SqlDbType.Int, Z_Afrad.ID, False, 0)
        Params.Add("@Code_SL_Mohageg", SqlDbType.Int, Z_SL_Mohaghegh.ID, False, 0)
        Params.Add("@Matn_Tahghigh", SqlDbType.VarChar, txtMatn_Darkhast.Text.Trim, False, 0)
        Params.Add("@Code_SL_TG_Elat", SqlDbType.Int, Z_SL_Elat.ID, False, 0)


        ' اگر وضعیت عدم بازدید یا بازدید انجام شده باشد
        Select Case CMB_BGN.SelectedIndex
            ' Index 0 stores only Vaziat_Bazdid; every visit, result and referral column is
            ' written as null, which also clears values left from an earlier save.
            Case 0

                Params.Add("@Code_SL_TG_Noe", SqlDbType.Int, Nothing, True, 0)
                Params.Add("@Code_SL_TG_Mafogh", SqlDbType.Int, Nothing, True, 0)
                Params.Add("@Code_SL_TG_Erja", SqlDbType.Int, Nothing, True, 0)
                Params.Add("@Date_Bazdid", SqlDbType.VarChar, Nothing, True, 0)

                Params.Add("@Vaziat_Bazdid", SqlDbType.TinyInt, CMB_BGN.SelectedIndex, False, 0)

                Params.Add("@Noe_Hemayat", SqlDbType.TinyInt, Nothing, True, 0)
                Params.Add("@Code_SL_Natije", SqlDbType.Int, Nothing, True, 0)


                Params.Add("@Bazdid_Sharh", SqlDbType.VarChar, Nothing, True, 0)
                Params.Add("@Bazdid_Taghir", SqlDbType.VarChar, Nothing, True, 0)
                Params.Add("@Bazdid_Pishnahad", SqlDbType.VarChar, Nothing, True, 0)
                Params.Add("@Nazar_Mafogh", SqlDbType.TinyInt, Nothing, True, 0)
                Params.Add("@Mafogh_Adam", SqlDbType.VarChar, Nothing, True, 0)
                Params.Add("@Mafogh_Sharh", SqlDbType.VarChar, Nothing, True, 0)

                Params.Add("@Date_Etebar", SqlDbType.VarChar, Nothing, True, 0)
            ' For index 1 or 2, the visit fields come from the controls. CMB_Nazar then decides
            ' which of the two branch groups is stored, and the other group is set to null.
            Case 1, 2
                Params.Add("@Code_SL_TG_Noe", SqlDbType.Int, Z_SL_Noe.ID, False, 0)
                Params.Add("@Code_SL_TG_Mafogh", SqlDbType.Int, Z_SL_Mafogh.ID, False, 0)
                Params.Add("@Date_Bazdid", SqlDbType.VarChar, Z_Date_Tahghigh.Value, False, 0)

                Params.Add("@Vaziat_Bazdid", SqlDbType.TinyInt, CMB_BGN.SelectedIndex, False, 0)
                Params.Add("@Noe_Hemayat", SqlDbType.TinyInt, CMB_Hemayat.SelectedIndex, False, 0)
                Params.Add("@Code_SL_Natije", SqlDbType.Int, Z_SL_Tahgig.ID, False, 0)

                Params.Add("@Bazdid_Sharh", SqlDbType.VarChar, txtMatn_Tahghigh.Value, False, 0)
                Params.Add("@Bazdid_Taghir", SqlDbType.VarChar, txtTaghir_Tahghigh.Value, False, 0)
                Params.Add("@Bazdid_Pishnahad", SqlDbType.VarChar, txtPishnahad_Tahghigh.Value, False, 0)
                Params.Add("@Mafogh_Sharh", SqlDbType.VarChar, txtMant_Mafogh.Value, False, 0)
                Params.Add("@Nazar_Mafogh", SqlDbType.TinyInt, CMB_Nazar.SelectedIndex, False, 0)

                Select Case CMB_Nazar.SelectedIndex
                    ' For example, CMB_BGN 2 with CMB_Nazar 0 stores Date_Etebar from
                    ' Z_Date_Etebar and nulls Mafogh_Adam and Code_SL_TG_Erja. CMB_Nazar 1 stores
                    ' the reverse.
                    Case 0
                        Params.Add("@Date_Etebar", SqlDbType.VarChar, Z_Date_Etebar.Text, False, 0)
                        Params.Add("@Mafogh_Adam", SqlDbType.VarChar, Nothing, True, 0)
                        Params.Add("@Code_SL_TG_Erja", SqlDbType.Int, Nothing, True, 0)
                    Case 1
                        Params.Add("@Date_Etebar", SqlDbType.VarChar, Nothing, True, 0)
                        Params.Add("@Mafogh_Adam", SqlDbType.VarChar, txtMatn_Adam.Value, False, 0)
                        Params.Add("@Code_SL_TG_Erja", SqlDbType.Int, Z_SL_Erja.ID, False, 0)
                End Select
        End Select

        ' BGN is written as 1 on every save, whatever the combo values are.
        Params.Add("@BGN", SqlDbType.TinyInt, 1, False, 0) ' سير دور تهیه
        Z_User_Combo1.Save_Data(Params, "@Code_User")

        ' -----------------------------------
        ' Costume
        Z_Costume1.Save_Data(Params)


        ' The transaction name includes ID_SYS_TMP. Commit and rollback must use the same name to
        ' end this transaction.
        If E_Data.Begin_Transaction("M_Tahghigh" & ID_SYS_TMP) = False Then Exit Function

        ' Any failure from here on jumps to L_End, so the row and its attachments are rolled back
        ' together.
        If E_Data.ExecuteNonquery(Me, Cmd, CommandType.Text, Params.Params, True, 0) = False Then GoTo L_End
        ' Attachments are replaced, not merged: all stored ones for TableCode are deleted, then
        ' every file currently in Z_Atach1 is zipped with Pass_Atach and saved again.
        Atach_Delete(Me, "M_Tahghigh", TableCode, "ID_Data")
        For Each Atach As ESH.Tools.Z_Atach.File_Atach In Z_Atach1.File_Atachs
            If Not Atach_Save_SQL(Me, TableCode, CLng(Val(txtCode.Text)), "M_Tahghigh", Atach.FileName, Atach.ZipByte(Pass_Atach), Atach.FileType) Then GoTo L_End
        Next

        ' The result of the commit becomes the result of Save_Data. Execution never falls through
        ' into L_End after it.
        Return E_Data.Commit_Transaction("M_Tahghigh" & ID_SYS_TMP)
L_End:
        E_Data.RollBack_Transaction(Me, "M_Tahghigh" & ID_SYS_TMP)
        Return False
    End Function

    Private Sub CMB_Nazar_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CMB_Nazar.SelectedIndexChanged
        ' Referral controls are enabled only when CMB_Nazar is not 0, which matches Save_Data
        ' storing Mafogh_Adam and Code_SL_TG_Erja only for index 1.
        Z_SL_Erja.Enabled = Not CMB_Nazar.SelectedIndex = 0
        txtMatn_Adam.Enabled = Not CMB_Nazar.SelectedIndex = 0
        Label4.Enabled = Not CMB_Nazar.SelectedIndex = 0
    End Sub

    Private Sub CMB_BGN_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CMB_BGN.SelectedIndexChanged
        Dim Visib As Boolean = True
        ' Index 0 disables the visit controls and the TbP_Mafogh tab, matching the null columns
        ' Save_Data writes for that index. Visib starts True, so any other index leaves them
        ' enabled.
        Select Case CMB_BGN.SelectedIndex
            Case 0
                Visib = False
            Case 1, 2
                Visib = True
        End Select
        Z_SL_Noe.Enabled = Visib
        Z_SL_Tahgig.Enabled = Visib
        Z_Date_Tahghigh.Enabled = Visib
        CMB_Hemayat.Enabled = Visib
        txtMatn_Tahghigh.Enabled = Visib
        txtTaghir_Tahghigh.Enabled = Visib
        txtPishnahad_Tahghigh.Enabled = Visib
        TbP_Mafogh.Enabled = Visib
    End Sub
End Class

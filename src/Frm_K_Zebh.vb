''' <summary>
''' Edits one row of table K_Zebh. The form either loads an existing row by key or starts a new one
''' with a generated code, then validates the controls and writes them back with a parameterized
''' INSERT or UPDATE. The optional slaughter and delivery sections are enabled by check boxes; each
''' section's fields are validated, loaded and saved only while its box is checked, and otherwise
''' written as NULL. Price_Mande keeps the payment control's amount and its text label equal to
''' price times the weight that currently applies. It runs whenever a weight, the price or the
''' slaughter check box changes.
''' </summary>
Public Class Frm_K_Zebh
    ''' <summary>
    ''' Key of the row being edited; 0 means a new row. Save_Data may reset it to 0 and then decides
    ''' between INSERT and UPDATE from it.
    ''' </summary>
    Private TableCode As Long
    ''' <summary>
    ''' Becomes True only after L_Data has actually read a row, so Save_Data can tell a real edit
    ''' from a key that matched nothing.
    ''' </summary>
    Private EditMode As Boolean = False
    ''' <summary>
    ''' Copied into the address box by the Z_SL_Mohal key-lost handler when that box is empty.
    ''' </summary>
    Private xADD_ As String = ""
    Public Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        ' Closes the form without setting DialogResult, so a caller waiting on ShowDialog gets no
        ' Yes result.
        Me.Dispose()
    End Sub

    Public Sub New(Optional ByVal TableCode As Long = 0)
        ' The key must be stored before the Load event runs, because Frm_Load uses it to choose
        ' between loading a row and generating a new code.
        Me.TableCode = TableCode
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    ''' <summary>
    ''' Opens a new record with the Z_Khayer value and text already filled in. TableCode stays 0, so
    ''' Load generates a new code instead of reading a row.
    ''' </summary>
    Public Sub New(ByVal Code_KH As Long, ByVal Matn_Naghd As String, ByVal IS_Enabled_KH As Boolean)


        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Z_Khayer.ID = Code_KH
        ' The caller can lock Z_Khayer so that the value passed in cannot be changed on this form.
        Z_Khayer.Enabled = IS_Enabled_KH
        txtMatn.Text = Matn_Naghd
    End Sub

    Private Sub Frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The controls are initialised and the dates reset before any data is loaded, so values
        ' read by L_Data overwrite the defaults rather than the reverse.
        Z_User_Combo1.z_Load()

        Z_Costume1.Z_Costume_Load(False)
        Z_Date1.Reset()
        Z_Date3.Reset()
        Z_Z_Date.Reset()
        ' Any positive key loads that row; 0 asks E_Data.Max_Data for a value for Code_K_Zebh in
        ' K_Zebh and shows it as the new code.
        If TableCode > 0 Then
            L_Data()
        Else
            txtCode.Text = E_Data.Max_Data(Me, "K_Zebh", "Code_K_Zebh", 1)

        End If

    End Sub
    ''' <summary>
    ''' Shared by the Save and Tasvie buttons. The validations run in order and the first failure
    ''' stops the save. Only a failing Z_Costume1 check also switches to its tab so the user can see
    ''' the problem.
    ''' </summary>
    Public Sub CmdSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdSave.Click, cmdTasvie.Click
        If txtCode.Check_Validate(Nothing) = False Then Exit Sub
        If Z_Khayer.Check_Validate() = False Then Exit Sub
        If Z_Hesab.Check_Validate() = False Then Exit Sub


        If txtNum.Check_Validate(Nothing) = False Then Exit Sub
        If txtVazn.Check_Validate(Nothing) = False Then Exit Sub
        If Z_Price.Check_Validate(Nothing, True) = False Then Exit Sub

        If Z_Sl_Noe.Check_Validate() = False Then Exit Sub
        If Z_SL_Mohal.Check_Validate() = False Then Exit Sub
        If Z_Sl_Shive.Check_Validate() = False Then Exit Sub

        ' The slaughter weight and Ghasab fields are required only while the slaughter section is
        ' checked, which matches Save_Data writing NULL for them otherwise.
        If CHB_Zebh.Checked = True Then
            If txt_Z_Vazn.Check_Validate(Nothing) = False Then Exit Sub
            If Z_SL_Ghasab.Check_Validate() = False Then Exit Sub
        End If
        If CHB_Tahvil.Checked = True Then
            If txt_T_Name.Check_Validate(Nothing) = False Then Exit Sub
        End If

        If Z_Costume1.Check_Validate() = False Then
            TabControl1.SelectedTab = TabPage5
            Exit Sub
        End If
        If Save_Data() Then
            ' The check is late-bound on sender's name, so the Frm_K_Naghd dialog opens only for
            ' the Tasvie button and only after the row was saved.
            If sender.name = cmdTasvie.Name Then
                ' The dialog receives the saved code, Z_Khayer, the price and Z_Hesab, and is
                ' disposed by Using once it closes.
                Using fr As New Frm_K_Naghd(0, Z_Khayer.Value, txtCode.Value, Z_Price.Value, Z_SH.Noe_SMA.K_Zebh, Z_Hesab.Value)

                    fr.ShowDialog(Me.ParentForm)
                End Using


            End If

            ' Setting DialogResult on a modal form closes it, and the caller sees Yes only when
            ' Save_Data succeeded.
            Me.DialogResult = Windows.Forms.DialogResult.Yes
        End If


    End Sub
    ''' <summary>
    ''' Both weight boxes trigger a recalculation when focus leaves them. Price_Mande itself decides
    ''' which of the two weights counts.
    ''' </summary>
    Private Sub txt_Z_Vazn_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtVazn.Z_Keylost, txt_Z_Vazn.Z_Keylost

        Price_Mande()


    End Sub
    Private Sub Price_Vahed_Z_Change(ByVal Sender As System.Object, ByVal e As System.EventArgs) Handles Z_Price.Z_Change

        Price_Mande()
    End Sub
    ''' <summary>
    ''' Reads the row whose key is TableCode and copies each column into its control. An empty
    ''' result leaves EditMode False and the controls untouched.
    ''' </summary>
    Public Sub L_Data()
        Dim DT As New DataTable
        If E_Data.Open_Data(Me, DT, "Select * from K_Zebh Where Code_K_Zebh = " & Val(TableCode), True) = False Then Exit Sub
        Try
            With DT
                If .Rows.Count = 0 Then Exit Sub
                ' The save button is hidden when Mdl_User_Level rejects the row's stored level and
                ' user.
                CmdSave.Visible = Mdl_User_Level(.Rows(0).Item("Level_U"), .Rows(0).Item("Code_User"), False)


                EditMode = True
                txtCode.Text = .Rows(0).Item("Code_K_Zebh")
                Z_Date1.Text = .Rows(0).Item("Date_K_Zebh")
                Z_Hesab.ID = .Rows(0).Item("Code_HS")
                Z_Khayer.ID = .Rows(0).Item("Code_KH")
                Z_Sl_Noe.ID = .Rows(0).Item("Code_SL_Noe")
                txtVazn.Text = .Rows(0).Item("Vazn")
                Z_Price.z_Price = .Rows(0).Item("Price_K_Zebh")

                txtNiat.Text = .Rows(0).Item("Niat")
                txtName.Text = .Rows(0).Item("Sefaresh")
                txtADD.Text = .Rows(0).Item("ADD_K_Zebh")
                txtPelak.Text = .Rows(0).Item("Pelak_Zebh")
                txtMatn.Text = .Rows(0).Item("Matn_K_Zebh")
                txtGhosht.Text = .Rows(0).Item("Gosht")
                txtNum.Text = .Rows(0).Item("Num_Zebh")
                Z_SL_Mohal.ID = .Rows(0).Item("Code_SL_Mohal")
                Z_Sl_Shive.ID = .Rows(0).Item("Code_SL_Shive")
                txt_Jigar.Value = .Rows(0).Item("IS_Jigar")
                txt_Kale.Value = .Rows(0).Item("IS_Kale")
                txt_Ran.Value = .Rows(0).Item("IS_Ran")
                txt_Shaghe.Value = .Rows(0).Item("IS_Shaghe")


                Z_Tahsildar.ID = E_Public.Null_Load(.Rows(0).Item("Code_KT"))
                ' Checkbox2 is ticked only for a positive collector ID. Its CheckedChanged handler
                ' enables Z_Tahsildar, and Save_Data writes Code_KT only while it is ticked.
                If Val(Z_Tahsildar.ID) > 0 Then Checkbox2.Checked = True


                ' The slaughter section counts as present when Val of the stored Zebh_Date is
                ' above 0; otherwise it stays unchecked and its controls keep their reset values.
                If Val(E_Public.Null_Load(.Rows(0).Item("Zebh_Date"))) > 0 Then
                    ' Checking the box fires CHB_Zebh_CheckedChanged, which copies txtPelak
                    ' (already loaded above) into an empty txt_Z_Pelak; the next lines then
                    ' overwrite it with the stored value.
                    CHB_Zebh.Checked = True
                    txt_Z_Matn.Text = .Rows(0).Item("Zebh_Matn")
                    txt_Z_Pelak.Text = .Rows(0).Item("Zebh_Pelak")
                    Z_SL_Ghasab.ID = .Rows(0).Item("Code_SL_Ghasab")
                    txt_Z_Vazn.Text = Val(.Rows(0).Item("Zebh_Vazn"))
                    Z_Z_Date.Text = .Rows(0).Item("Zebh_Date")


                End If
                ' The delivery section uses the same rule with Tahvil_Date: a value not above 0
                ' leaves the section unchecked and disabled.
                If Val(E_Public.Null_Load(.Rows(0).Item("Tahvil_Date"))) > 0 Then
                    CHB_Tahvil.Checked = True
                    CHB_T_Jigar.Checked = .Rows(0).Item("T_IS_Jigar")
                    CHB_T_Kale.Checked = .Rows(0).Item("T_IS_Kale")

                    CHB_T_Ran.Checked = .Rows(0).Item("T_IS_Ran")

                    CHB_T_Shaghe.Checked = .Rows(0).Item("T_IS_Shaghe")
                    txt_T_Vazn.Text = .Rows(0).Item("Tahvil_Vazn")
                    txt_T_Matn.Text = .Rows(0).Item("Tahvil_Matn")
                    Z_Date3.Text = .Rows(0).Item("Tahvil_Date")
                    txt_T_Name.Text = .Rows(0).Item("Tahvil_Name")

                End If

                ' Both controls read their own columns from the same DataTable, so they depend on
                ' the SELECT * above returning those columns.
                Z_Costume1.L_Data(DT)

                Z_User_Combo1.L_Data(DT)
                ' The payment control is enabled and tied to this row only when editing; a new
                ' record never reaches this point.
                Z_Pardakht1.Enabled = True
                Z_Pardakht1.Code_KH = Z_Khayer.ID
                Z_Pardakht1.Code_NN = TableCode
                Z_Pardakht1.Noe_NN = Z_SH.Noe_SMA.K_Zebh


                ' Runs after the slaughter weight has been loaded, so the amount uses the final
                ' weight and not an intermediate value from an earlier event.
                Price_Mande()

                Z_Pardakht1.Code_HS = .Rows(0).Item("Code_HS")
                Z_Pardakht1.SMA("Code_K_Zebh")


            End With

        Catch ex As Exception
            ' Any exception from the column copies above, such as an unexpected NULL, is reported
            ' here and leaves the form partly filled.
            E_Error.Error_Box(ex, Me, True, "L_Data_" & Me.Text, Nothing)

        End Try
    End Sub
    ''' <summary>
    ''' Multiplies the price by the slaughter weight when that section is checked, otherwise by the
    ''' main weight. For example, a price of 1000 with a weight of 2.5 gives 2500. The result is
    ''' held in a Long, is written to the payment control and is shown in words in lblHorof.
    ''' </summary>
    Private Sub Price_Mande()
        Dim Vazn As Long

        If CHB_Zebh.Checked = True Then
            Vazn = Z_Price.z_Price * txt_Z_Vazn.Z_Val_Ashar
        Else
            Vazn = Z_Price.z_Price * txtVazn.Z_Val_Ashar
        End If


        Z_Pardakht1.Z_Price1.z_Price = Vazn
        lblHorof.Text = E_Adad.ConvertNumber(Z_Pardakht1.Z_Price1.z_Price, CType(1, ESH.Public.Adad_To_Harf.Exchange))


    End Sub

    Private Function Save_Data() As Boolean
        ' A positive key without a loaded row falls back to an INSERT, so the save never updates a
        ' row that L_Data did not find.
        If TableCode > 0 AndAlso EditMode = False Then TableCode = 0
        ' Called with the entered code and the current key before any SQL is built.
        E_Data.Get_Code_Tekrar(Me, txtCode.Text, "K_Zebh", "Code_K_Zebh", TableCode)
        Dim sql As String = Nothing
        Select Case TableCode
            ' The UPDATE filters on @STID, the old key, while @Code_K_Zebh may hold a changed
            ' code. Date_Update is set by the server, and Z_Costume1 adds its own SET fragment.
            Case Is > 0 '''''''''''Upadate

                sql = "UPDATE K_Zebh SET " & _
                "Code_K_Zebh = @Code_K_Zebh ," & _
                "Date_K_Zebh = @Date_K_Zebh ," & _
                "Code_HS = @Code_HS ," & _
                "Code_KH = @Code_KH ," & _
                "Code_SL_Noe = @Code_SL_Noe ," & _
                "Num_Zebh = @Num_Zebh ," & _
                "Vazn = @Vazn ," & _
                "Price_K_Zebh = @Price_K_Zebh ," & _
                "Niat = @Niat ," & _
                "Sefaresh = @Sefaresh ," & _
                "IS_Jigar = @IS_Jigar ," & _
                "IS_Kale = @IS_Kale ," & _
                "IS_Ran = @IS_Ran ," & _
                "IS_Shaghe = @IS_Shaghe ," & _
                "Gosht = @Gosht ," & _
                "Code_SL_Mohal = @Code_SL_Mohal ," & _
                "Code_SL_Shive = @Code_SL_Shive ," & _
                "ADD_K_Zebh = @ADD_K_Zebh ," & _
                "Matn_K_Zebh = @Matn_K_Zebh," & _
                "Pelak_Zebh=@Pelak_Zebh ," & _
                "Zebh_Pelak = @Zebh_Pelak ," & _
                "Zebh_Date = @Zebh_Date ," & _
                "Code_SL_Ghasab = @Code_SL_Ghasab ," & _
                "Zebh_Vazn = @Zebh_Vazn ," & _
                "Zebh_Matn = @Zebh_Matn ," & _
                "Tahvil_Name = @Tahvil_Name ," & _
                "Tahvil_Date = @Tahvil_Date ," & _
                "T_IS_Jigar = @T_IS_Jigar ," & _
                "T_IS_Kale = @T_IS_Kale ," & _
                "T_IS_Ran = @T_IS_Ran ," & _
                "T_IS_Shaghe = @T_IS_Shaghe ," & _
                "Tahvil_Vazn = @Tahvil_Vazn ," & _
                "Tahvil_Matn = @Tahvil_Matn ," & _
                "BGV = @BGV ," & _
                "BGN = @BGN ," & _
                "Code_Shobe = @Code_Shobe ," & _
                "Code_User = @Code_User ," & _
                "Date_Update = Getdate() ," & _
                "Save_Setting = @Save_Setting ," & _
                "Level_U = @Level_U ," & _
                "ACC_BGN = @ACC_BGN," & _
                "Code_KT=@Code_KT " & Z_Costume1.S_Update() & _
                " WHERE Code_K_Zebh = @STID "

            ' S_Insert(True) adds the column names and S_Insert(False) adds the matching values.
            ' The two lists must stay in the same order as the values list below.
            Case 0 '''''''''''''''''''''''''Insert 
                sql = "INSERT INTO K_Zebh("
                sql &= "Code_K_Zebh ," & _
                "Date_K_Zebh ," & _
                "Code_HS ," & _
                "Code_KH ," & _
                "Code_SL_Noe ," & _
                "Num_Zebh ," & _
                "Vazn ," & _
                "Price_K_Zebh ," & _
                "Niat ," & _
                "Sefaresh ," & _
                "IS_Jigar ," & _
                "IS_Kale ," & _
                "IS_Ran ," & _
                "IS_Shaghe ," & _
                "Gosht ," & _
                "Code_SL_Mohal ," & _
                "Code_SL_Shive ," & _
                "ADD_K_Zebh ," & _
                "Matn_K_Zebh ," & _
                "Pelak_Zebh," & _
                "Zebh_Pelak ," & _
                "Zebh_Date ," & _
                "Code_SL_Ghasab ," & _
                "Zebh_Vazn ," & _
                "Zebh_Matn ," & _
                "Tahvil_Name ," & _
                "Tahvil_Date ," & _
                "T_IS_Jigar ," & _
                "T_IS_Kale ," & _
                "T_IS_Ran ," & _
                "T_IS_Shaghe ," & _
                "Tahvil_Vazn ," & _
                "Tahvil_Matn ," & _
                "BGV ," & _
                "BGN ," & _
                "Code_Shobe ," & _
                "Code_User ," & _
                "Date_Update ," & _
                "Save_Setting ," & _
                "Level_U ," & _
                "ACC_BGN,Code_KT " & Z_Costume1.S_Insert(True) & ") Values ("

                sql &= "@Code_K_Zebh ," & _
                "@Date_K_Zebh ," & _
                "@Code_HS ," & _
                "@Code_KH ," & _
                "@Code_SL_Noe ," & _
                "@Num_Zebh ," & _
                "@Vazn ," & _
                "@Price_K_Zebh ," & _
                "@Niat ," & _
                "@Sefaresh ," & _
                "@IS_Jigar ," & _
                "@IS_Kale ," & _
                "@IS_Ran ," & _
                "@IS_Shaghe ," & _
                "@Gosht ," & _
                "@Code_SL_Mohal ," & _
                "@Code_SL_Shive ," & _
                "@ADD_K_Zebh ," & _
                "@Matn_K_Zebh ," & _
                "@Pelak_Zebh," & _
                "@Zebh_Pelak ," & _
                "@Zebh_Date ," & _
                "@Code_SL_Ghasab ," & _
                "@Zebh_Vazn ," & _
                "@Zebh_Matn ," & _
                "@Tahvil_Name ," & _
                "@Tahvil_Date ," & _
                "@T_IS_Jigar ," & _
                "@T_IS_Kale ," & _
                "@T_IS_Ran ," & _
                "@T_IS_Shaghe ," & _
                "@Tahvil_Vazn ," & _
                "@Tahvil_Matn ," & _
                "@BGV ," & _
                "@BGN ," & _
                "@Code_Shobe ," & _
                "@Code_User ," & _
                "GetDate() ," & _
                "@Save_Setting ," & _
                "@Level_U ," & _
                "@ACC_BGN,@Code_KT " & Z_Costume1.S_Insert(False) & ")"

        End Select

        ' Parameters are bound by name, so their order here does not matter. The INSERT also
        ' receives @STID without using it.
        Dim prams As New ESH.Data.Databank.ESH_ParametrCollection

        prams.Add("@STID", SqlDbType.Int, TableCode, False, 0)
        prams.Add("@Code_K_Zebh", SqlDbType.Int, txtCode.Z_Val, False, 0)
        prams.Add("@Date_K_Zebh", SqlDbType.VarChar, Z_Date1.Text, False, 0)
        prams.Add("@Code_HS", SqlDbType.SmallInt, Z_Hesab.ID, False, 0)
        prams.Add("@Code_KH", SqlDbType.Int, Z_Khayer.ID, False, 0)
        prams.Add("@Code_SL_Noe", SqlDbType.Int, Z_Sl_Noe.ID, False, 0)
        prams.Add("@Vazn", SqlDbType.SmallMoney, txtVazn.Z_Val_Ashar, False, 0)
        prams.Add("@Num_Zebh", SqlDbType.TinyInt, txtNum.Z_Val, False, 0)
        prams.Add("@Price_K_Zebh", SqlDbType.Int, Z_Price.z_Price, False, 0)

        prams.Add("@Niat", SqlDbType.VarChar, txtNiat.Text, False, 0)
        prams.Add("@Sefaresh", SqlDbType.VarChar, txtName.Text, False, 0)
        prams.Add("@IS_Jigar", SqlDbType.TinyInt, txt_Jigar.Value, False, 0)
        prams.Add("@IS_Kale", SqlDbType.TinyInt, txt_Kale.Value, False, 0)
        prams.Add("@IS_Ran", SqlDbType.TinyInt, txt_Ran.Value, False, 0)
        prams.Add("@IS_Shaghe", SqlDbType.TinyInt, txt_Shaghe.Value, False, 0)
        prams.Add("@Gosht", SqlDbType.SmallMoney, txtGhosht.Z_Val_Ashar, False, 0)

        prams.Add("@Code_SL_Mohal", SqlDbType.Int, Z_SL_Mohal.ID, False, 0)
        prams.Add("@Code_SL_Shive", SqlDbType.Int, Z_Sl_Shive.ID, False, 0)
        prams.Add("@ADD_K_Zebh", SqlDbType.VarChar, txtADD.Text, False, 0)
        prams.Add("@Matn_K_Zebh", SqlDbType.VarChar, txtMatn.Text, False, 0)
        prams.Add("@Pelak_Zebh", SqlDbType.VarChar, txtPelak.Text, False, 0)
        ' BGV, ACC_BGN and later BGN are always saved as 1.
        prams.Add("@BGV", SqlDbType.TinyInt, 1, False, 0)
        prams.Add("@ACC_BGN", SqlDbType.TinyInt, 1, False, 0)

        ' An unticked collector box stores NULL in Code_KT, whatever Z_Tahsildar still shows.
        If Checkbox2.Checked = True Then
            prams.Add("@Code_KT", SqlDbType.SmallInt, Z_Tahsildar.ID, False, 0)
        Else
            prams.Add("@Code_KT", SqlDbType.SmallInt, Nothing, True, 0)
        End If


        If CHB_Zebh.Checked = True Then
            prams.Add("@Zebh_Matn", SqlDbType.VarChar, txt_Z_Matn.Text, False, 0)
            prams.Add("@Zebh_Pelak", SqlDbType.VarChar, txt_Z_Pelak.Text, False, 0)
            prams.Add("@Code_SL_Ghasab", SqlDbType.Int, Z_SL_Ghasab.ID, False, 0)
            prams.Add("@Zebh_Vazn", SqlDbType.SmallMoney, txt_Z_Vazn.Z_Val_Ashar, False, 0)
            prams.Add("@Zebh_Date", SqlDbType.VarChar, Z_Z_Date.Text, False, 0)

        Else
            ' When the slaughter section is unchecked, all its columns become NULL except
            ' Zebh_Pelak, which is stored as an empty string.
            prams.Add("@Zebh_Matn", SqlDbType.VarChar, Nothing, True, 0)
            prams.Add("@Zebh_Pelak", SqlDbType.VarChar, "", False, 0)
            prams.Add("@Code_SL_Ghasab", SqlDbType.Int, Nothing, True, 0)
            prams.Add("@Zebh_Vazn", SqlDbType.SmallMoney, Nothing, True, 0)
            prams.Add("@Zebh_Date", SqlDbType.VarChar, Nothing, True, 0)

        End If
        If CHB_Tahvil.Checked = True Then
            prams.Add("@T_IS_Jigar", SqlDbType.Bit, CHB_T_Jigar.Checked, False, 0)
            prams.Add("@T_IS_Kale", SqlDbType.Bit, CHB_T_Kale.Checked, False, 0)
            prams.Add("@T_IS_Ran", SqlDbType.Bit, CHB_T_Ran.Checked, False, 0)
            prams.Add("@T_IS_Shaghe", SqlDbType.Bit, CHB_T_Shaghe.Checked, False, 0)
            prams.Add("@Tahvil_Vazn", SqlDbType.SmallMoney, txt_T_Vazn.Z_Val_Ashar, False, 0)
            prams.Add("@Tahvil_Matn", SqlDbType.VarChar, txt_T_Matn.Text, False, 0)
            prams.Add("@Tahvil_Date", SqlDbType.VarChar, Z_Date3.Text, False, 0)
            prams.Add("@Tahvil_Name", SqlDbType.VarChar, txt_T_Name.Text, False, 0)


        Else

            ' An unchecked delivery section clears all eight delivery columns to NULL, so
            ' unchecking it on an existing row erases the earlier delivery data.
            prams.Add("@T_IS_Jigar", SqlDbType.Bit, Nothing, True, 0)
            prams.Add("@T_IS_Kale", SqlDbType.Bit, Nothing, True, 0)
            prams.Add("@T_IS_Ran", SqlDbType.Bit, Nothing, True, 0)
            prams.Add("@T_IS_Shaghe", SqlDbType.Bit, Nothing, True, 0)
            prams.Add("@Tahvil_Vazn", SqlDbType.SmallMoney, Nothing, True, 0)
            prams.Add("@Tahvil_Matn", SqlDbType.VarChar, Nothing, True, 0)
            prams.Add("@Tahvil_Date", SqlDbType.VarChar, Nothing, True, 0)
            prams.Add("@Tahvil_Name", SqlDbType.VarChar, Nothing, True, 0)

        End If

        prams.Add("@BGN", SqlDbType.TinyInt, 1, False, 0)


        ' The user combo adds @Code_User and Z_Costume1 adds parameters for the columns it placed
        ' in the SQL. Both must be added before the command runs.
        Z_User_Combo1.Save_Data(prams, "@Code_User")

        Z_Costume1.Save_Data(prams)
        ' Logging and the SMS step run only after a successful write. On an insert, TableCode is
        ' still 0 when they receive it.
        If E_Data.ExecuteNonquery(Me, sql, CommandType.Text, prams.Params, True, 0) Then

            User_Log_Save(txtCode.Z_Val, Me.Text, TableCode)
            MDL_SMS_Send_Save(Me, TableCode, Z_SH.Noe_SMA.K_Zebh, txtCode.Z_Val, Nothing, True, False)
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Reloads the Z_SUM_Khayer1 summary for the newly chosen Z_Khayer ID, using the K_Zebh kind.
    ''' </summary>
    Private Sub Z_S_Hesab_Z_Change(ByVal sender As Object) Handles Z_Khayer.Z_Change
        Z_SUM_Khayer1.L_Data(Val(Z_Khayer.ID), Z_SH.Noe_SMA.K_Zebh)

    End Sub

    Private Sub Z_Khayer_Z_KeyLost(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Z_Khayer.Z_KeyLost
        ' Moves focus on to Z_Hesab, the next field checked in the save order.
        Z_Hesab.Focus()
    End Sub

    Private Sub Z_SL_Mohal_Z_KeyLost(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Z_SL_Mohal.Z_KeyLost
        ' Fills the address from xADD_ only when the address is empty and the Z_SL_Mohal code is
        ' above 2. A code of 1 or 2 leaves the address box as it is.
        If txtADD.Text = "" And Z_SL_Mohal.Code > 2 Then txtADD.Text = xADD_
    End Sub

    Private Sub CHB_Zebh_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CHB_Zebh.CheckedChanged
        ' Enabling the group follows the check box directly. An empty slaughter plate is seeded
        ' from the main plate, and the amount is recalculated because the weight in use has
        ' changed.
        GR_Zebh.Enabled = CHB_Zebh.Checked
        If txt_Z_Pelak.Text = "" Then txt_Z_Pelak.Text = txtPelak.Text
        Price_Mande()
    End Sub

    Private Sub CHB_Tahvil_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CHB_Tahvil.CheckedChanged
        GR_Tahvil.Enabled = CHB_Tahvil.Checked
    End Sub

    Private Sub Checkbox2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Checkbox2.CheckedChanged
        ' The sender is the check box itself, read late-bound.
        Z_Tahsildar.Enabled = sender.Checked
    End Sub
End Class

' Edits a single M_Avamel row: the constructor receives the row's code, or 0 for a new row, and
' the Load handler either fills the controls through L_Data or prefills the code box from
' E_Data.Max_Data. The checkbox and radio handlers switch controls on and off. Save_Data reads
' those Enabled flags to decide whether each optional field is written or sent as 0 or Nothing, so
' a control's enabled state means the field is in use. Save validates the controls in order, then
' runs an UPDATE or an INSERT and sets DialogResult to Yes only on success.
Imports ESH

Public Class Frm_M_HG_Avamel
    Private TableCode As Long
    ''' <summary>
    ''' Becomes True only after L_Data has read a row, and Save_Data relies on it to choose UPDATE.
    ''' </summary>
    Private EditMode As Boolean = False
    Public Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        ' Closes without setting DialogResult.Yes, which only a successful save sets.
        Me.Dispose()
    End Sub
    Public Sub New(Optional ByVal TableCode As Long = 0)
        Me.TableCode = TableCode
        InitializeComponent()
        ' Both dates start reset; L_Data overwrites them only when a row is found.
        Z_Date1.Reset()
        Z_Date2.Reset()
    End Sub

    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The user combo is loaded first, because Save_Data later asks it to add the @Code_User
        ' parameter.
        Z_User_Combo1.z_Load()

        If TableCode > 0 Then
            Call L_Data()
        Else
            ' For a new row the code box is prefilled from Max_Data over the Code_M_Avamel column,
            ' and the user may still change it before saving.
            txtCode.Text = CStr(E_Data.Max_Data(Me, "M_Avamel", "Code_M_Avamel", 1))
        End If

    End Sub

    ''' <summary>
    ''' Both radio buttons share this handler, so the fixed price and the price formula are enabled
    ''' one at a time. With RadioButton2 checked, Z_Price is disabled and Save_Data writes 0 as the
    ''' price.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged, RadioButton2.CheckedChanged
        Z_Price.Enabled = RadioButton1.Checked
        txt_Formul_Price.Enabled = RadioButton2.Checked
    End Sub

    ''' <summary>
    ''' A single handler recomputes every dependent Enabled flag from the current check states, so
    ''' it gives the same result whichever box raised the event. The Aele box enables both bounds
    ''' and their labels together.
    ''' </summary>
    Private Sub CHB_Formul_ALL_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CHB_Formul_Filter.CheckedChanged, CHB_Formul_ALL.CheckedChanged, CHB_Sahm_M.CheckedChanged, CHB_Khadamat.CheckedChanged, CHB_Vaziat.CheckedChanged, CHB_Aele.CheckedChanged
        txt_Formul_ALL.Enabled = CHB_Formul_ALL.Checked
        txt_Formul_Filter.Enabled = CHB_Formul_Filter.Checked

        Z_List_Khadamat.Enabled = CHB_Khadamat.Checked

        Z_List_Sahm_M.Enabled = CHB_Sahm_M.Checked
        Z_List_Vaziat.Enabled = CHB_Vaziat.Checked
        txtAele1.Enabled = CHB_Aele.Checked
        txtAele2.Enabled = CHB_Aele.Checked

        lblaz_KM.Enabled = CHB_Aele.Checked
        lblTa_KM.Enabled = CHB_Aele.Checked

    End Sub
    Public Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        ' The checks run in order and stop at the first failure, so nothing is saved while any
        ' control is invalid.
        If Not txtCode.Check_Validate() Then Exit Sub
        If Not txtName.Check_Validate() Then Exit Sub
        If Not Z_Hesab.Check_Validate() Then Exit Sub
        If Not Z_Price.Check_Validate() Then Exit Sub
        If Not txt_Formul_Price.Check_Validate() Then Exit Sub
        If Not Z_List_Sahm_M.Check_Validate() Then Exit Sub
        If Not Z_List_Khadamat.Check_Validate() Then Exit Sub
        If Not Z_List_Vaziat.Check_Validate() Then Exit Sub
        If Not txt_Formul_Filter.Check_Validate() Then Exit Sub
        If Save_Data() Then
            ' On a failed save DialogResult stays unset and the form stays open.
            Me.DialogResult = Windows.Forms.DialogResult.Yes
        End If
    End Sub
    Public Sub L_Data()
        Dim Dt As New DataTable
        ' If the query fails, EditMode stays False, and a later save becomes an INSERT.
        If Not E_Data.Open_Data(Me, Dt, "Select * from M_Avamel Where Code_M_Avamel = " & Val(TableCode)) Then Exit Sub
        With Dt
            Try
                ' No matching row leaves EditMode False; Save_Data then resets TableCode to 0 and
                ' inserts.
                If .Rows.Count = 0 Then Exit Sub
                EditMode = True
                txtCode.Text = .Rows(0).Item("Code_M_Avamel")
                txtName.Text = .Rows(0).Item("Name_M_Avamel")
                txtMatn.Text = .Rows(0).Item("Matn_M_Avamel")

                ' Nullable columns go through Null_Load, while name, text, dates, price and BGN
                ' are read directly.
                Z_Hesab.ID = E_Public.Null_Load(.Rows(0).Item("Code_HS"))
                Z_Date1.Text = .Rows(0).Item("Date_M_Avamel_AZ")
                Z_Date2.Text = .Rows(0).Item("Date_M_Avamel_TA")
                Z_Price.z_Price = .Rows(0).Item("Price_M_Avamel")
                txt_Formul_Price.Text = CStr(E_Public.Null_Load(.Rows(0).Item("Price_M_Furmul")))
                ' In VB a string compared with Nothing is compared with "", so only a non-empty
                ' formula selects RadioButton2, and the shared handler then disables Z_Price.
                If txt_Formul_Price.Text <> Nothing Then RadioButton2.Checked = True

                txtAele1.Text = CStr(E_Public.Null_Load(.Rows(0).Item("Num_Aele_Az")))
                ' The Aele box is checked from the lower bound alone, and it enables both bound
                ' boxes.
                If txtAele1.Text <> Nothing Then CHB_Aele.Checked = True
                txtAele2.Text = CStr(E_Public.Null_Load(.Rows(0).Item("Num_Aele_Ta")))

                Z_List_Sahm_M.L_data(E_Public.Null_Load(.Rows(0).Item("Z_List_Sahm")))
                ' Any ID other than "(0)" marks the list as in use and checks its box, which
                ' enables the list for saving. The same test applies to the next two lists.
                If Z_List_Sahm_M.ID <> "(0)" Then CHB_Sahm_M.Checked = True
                Z_List_Khadamat.L_data(E_Public.Null_Load(.Rows(0).Item("Z_List_Khadamat")))
                If Z_List_Khadamat.ID <> "(0)" Then CHB_Khadamat.Checked = True
                Z_List_Vaziat.L_data(E_Public.Null_Load(.Rows(0).Item("Z_List_Vaziat")))
                If Z_List_Vaziat.ID <> "(0)" Then CHB_Vaziat.Checked = True
                txt_Formul_Filter.Text = CStr(E_Public.Null_Load(.Rows(0).Item("Z_List_Formul")))
                If txt_Formul_Filter.Text <> Nothing Then CHB_Formul_Filter.Checked = True
                txt_Formul_ALL.Text = CStr(E_Public.Null_Load(.Rows(0).Item("Formul_M_Avamel")))
                If txt_Formul_ALL.Text <> Nothing Then CHB_Formul_ALL.Checked = True



                ' BGN is assigned straight to Checked and is saved back through @BGN.
                CHB_BGN.Checked = .Rows(0).Item("BGN")
            Catch ex As Exception
                ' Controls filled before the failing column keep their values, and EditMode may
                ' already be True.
                E_Error.Error_Box(ex, Me, True, "L_Data_" & Me.Text)
            End Try
        End With
    End Sub
    Private Function Save_Data() As Boolean
        Dim St_Qry As String = Nothing
        ' A nonzero code that did not load a row is treated as new, so the Select below inserts.
        If TableCode > 0 AndAlso Not EditMode Then TableCode = 0
        ' TableCode chooses between UPDATE and INSERT. The UPDATE matches the row through
        ' @STID, which holds the code the form was opened with, so the code itself can be changed
        ' on save.
        Select Case TableCode
            Case Is > 0
                St_Qry = "UPDATE M_Avamel SET " & _
                              "Code_M_Avamel = @Code_M_Avamel ," & _
                              "Name_M_Avamel = @Name_M_Avamel ," & _
                              "Code_HS = @Code_HS ," & _
                              "Date_M_Avamel_AZ = @Date_M_Avamel_AZ ," & _
                              "Date_M_Avamel_TA = @Date_M_Avamel_TA ," & _
                              "Price_M_Avamel = @Price_M_Avamel ," & _
                              "Price_M_Furmul = @Price_M_Furmul ," & _
                              "Num_Aele_Az = @Num_Aele_Az ," & _
                              "Num_Aele_Ta = @Num_Aele_Ta ," & _
                              "Z_List_Sahm = @Z_List_Sahm ," & _
                              "Z_List_Khadamat = @Z_List_Khadamat ," & _
                              "Z_List_Vaziat = @Z_List_Vaziat ," & _
                              "Z_List_Formul = @Z_List_Formul ," & _
                              "Formul_M_Avamel = @Formul_M_Avamel ," & _
                              "Matn_M_Avamel = @Matn_M_Avamel ," & _
                              "BGN = @BGN ," & _
                              "Code_Shobe = @Code_Shobe ," & _
                              "Code_User = @Code_User ," & _
                              "Date_Update = Getdate() ," & _
                              "Save_Setting = @Save_Setting ," & _
                              "Level_U = @Level_U " & _
                               "WHERE Code_M_Avamel = @STID "
            ' Only TableCode 0 builds the INSERT.
            Case Is = 0
                St_Qry = "INSERT INTO M_Avamel("
                St_Qry &= "Code_M_Avamel ," & _
                              "Name_M_Avamel ," & _
                              "Code_HS ," & _
                              "Date_M_Avamel_AZ ," & _
                              "Date_M_Avamel_TA ," & _
                              "Price_M_Avamel ," & _
                              "Price_M_Furmul ," & _
                              "Num_Aele_Az ," & _
                              "Num_Aele_Ta ," & _
                              "Z_List_Sahm ," & _
                              "Z_List_Khadamat ," & _
                              "Z_List_Vaziat ," & _
                              "Z_List_Formul ," & _
                              "Formul_M_Avamel ," & _
                              "Matn_M_Avamel ," & _
                              "BGN ," & _
                              "Code_Shobe ," & _
                              "Code_User ," & _
                              "Date_Update ," & _
                              "Save_Setting ," & _
                              "Level_U "
                St_Qry &= ") Values ("
                ' Values follow the column list above one for one, with GetDate() in the
                ' Date_Update slot.
                St_Qry &= "@Code_M_Avamel ," & _
                              "@Name_M_Avamel ," & _
                              "@Code_HS ," & _
                              "@Date_M_Avamel_AZ ," & _
                              "@Date_M_Avamel_TA ," & _
                              "@Price_M_Avamel ," & _
                              "@Price_M_Furmul ," & _
                              "@Num_Aele_Az ," & _
                              "@Num_Aele_Ta ," & _
                              "@Z_List_Sahm ," & _
                              "@Z_List_Khadamat ," & _
                              "@Z_List_Vaziat ," & _
                              "@Z_List_Formul ," & _
                              "@Formul_M_Avamel ," & _
                              "@Matn_M_Avamel ," & _
                              "@BGN ," & _
                              "@Code_Shobe ," & _
                              "@Code_User ," & _
                              "GetDate() ," & _
                              "@Save_Setting ," & _
                              "@Level_U "
                St_Qry &= ")"
        End Select

        Dim CMD As New ESH.Data.Databank.ESH_ParametrCollection
        ' @STID is added for both queries, but only the UPDATE's WHERE clause reads it.
        CMD.Add("@STID", SqlDbType.SmallInt, TableCode, False, 0)
        CMD.Add("@Code_M_Avamel", SqlDbType.SmallInt, txtCode.Z_Val, False, 0)
        CMD.Add("@Name_M_Avamel", SqlDbType.VarChar, txtName.Text, False, 0)
        CMD.Add("@Code_HS", SqlDbType.SmallInt, Z_Hesab.Val_ID, False, 0)
        CMD.Add("@Matn_M_Avamel", SqlDbType.VarChar, txtMatn.Text, False, 0)
        CMD.Add("@Date_M_Avamel_AZ", SqlDbType.VarChar, Z_Date1.Text, False, 0)
        CMD.Add("@Date_M_Avamel_TA", SqlDbType.VarChar, Z_Date2.Text, False, 0)
        ' A disabled price is written as 0, not NULL, and its fourth argument is False like the
        ' other parameters that never receive Nothing.
        CMD.Add("@Price_M_Avamel", SqlDbType.Int, IIf(Z_Price.Enabled = True, Z_Price.z_Price, 0), False, 0)
        ' The parameters that can receive Nothing, from here through @Formul_M_Avamel, pass True
        ' as the fourth argument. A disabled control sends Nothing.
        CMD.Add("@Price_M_Furmul", SqlDbType.VarChar, IIf(txt_Formul_Price.Enabled = True, txt_Formul_Price.Text, Nothing), True, 0)
        ' The family-count bounds are sent only while the Aele box has enabled them, as TinyInt.
        CMD.Add("@Num_Aele_Az", SqlDbType.TinyInt, IIf(txtAele1.Enabled = True, txtAele1.Z_Val, Nothing), True, 0)
        CMD.Add("@Num_Aele_Ta", SqlDbType.TinyInt, IIf(txtAele2.Enabled = True, txtAele2.Z_Val, Nothing), True, 0)
        ' Each list sends its ID string only while enabled; otherwise it sends Nothing.
        CMD.Add("@Z_List_Sahm", SqlDbType.VarChar, IIf(Z_List_Sahm_M.Enabled = True, Z_List_Sahm_M.ID(), Nothing), True, 0)
        CMD.Add("@Z_List_Khadamat", SqlDbType.VarChar, IIf(Z_List_Khadamat.Enabled = True, Z_List_Khadamat.ID(), Nothing), True, 0)
        CMD.Add("@Z_List_Vaziat", SqlDbType.VarChar, IIf(Z_List_Vaziat.Enabled = True, Z_List_Vaziat.ID(), Nothing), True, 0)
        CMD.Add("@Z_List_Formul", SqlDbType.VarChar, IIf(txt_Formul_Filter.Enabled = True, txt_Formul_Filter.Text, Nothing), True, 0)
        CMD.Add("@Formul_M_Avamel", SqlDbType.VarChar, IIf(txt_Formul_ALL.Enabled = True, txt_Formul_ALL.Text, Nothing), True, 0)
        ' The Boolean check state is sent as a TinyInt.
        CMD.Add("@BGN", SqlDbType.TinyInt, CHB_BGN.Checked, False, 0)
        ' The user combo adds @Code_User to the same collection.
        Z_User_Combo1.Save_Data(CMD, "@Code_User")

        ' True comes back only when ExecuteNonquery reports success, which lets CmdSave_Click set
        ' DialogResult.Yes.
        If E_Data.ExecuteNonquery(Me, St_Qry, CommandType.Text, CMD.Params, True) Then
            Return True
        End If
        Return False
    End Function
End Class

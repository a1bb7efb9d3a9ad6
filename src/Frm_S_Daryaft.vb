' Collects, validates and stores one receipt row in the S_Daryaft table, either creating a new row
' or editing the row whose key is passed in as TableCode. CMB_Naghd picks one of five receipt
' modes (0 to 4); that index decides which group boxes are shown, which inputs are validated,
' which columns get values and which get nulls. On load an existing row is read back into the
' controls, or the next free code is proposed. Saving checks for repeated slip numbers and asks
' before continuing, then writes the row and its attachments inside one named transaction. The
' cheque mode also looks up earlier receipts that used the same cheque number.
Imports ESH.Data
Public Class Frm_S_Daryaft
    ''' <summary>
    ''' Closes the form by disposing it, without setting a DialogResult, so a caller sees no Yes
    ''' result from this path.
    ''' </summary>
    Public Sub CmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Dispose()
    End Sub

    ''' <summary>
    ''' Key of the row being edited; 0 means a new receipt. Load, both save paths, the duplicate
    ''' queries and the attachment calls all read it, and the "new" button sets it back to 0.
    ''' </summary>
    Private TableCode As Long
    ''' <summary>
    ''' TableCode is stored before InitializeComponent so it is already set when Load runs. Setting
    ''' SelectedIndex to 0 raises SelectedIndexChanged, which lays out the cash-only group boxes.
    ''' </summary>
    Public Sub New(Optional ByVal TableCode As Long = 0)

        ' This call is required by the Windows Form Designer.
        Me.TableCode = TableCode
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        CMB_Naghd.SelectedIndex = 0
        Z_User_Combo1.z_Load()
        Z_Date_Check.Reset()
        Z_Date_Variz.Reset()

    End Sub
    ''' <summary>
    ''' Only prefills the description and starts in mode 0. TableCode keeps its default of 0, so
    ''' Load treats the form as a new receipt and proposes a fresh code.
    ''' </summary>
    Public Sub New(ByVal Code_KH As Long, ByVal Matn_Naghd As String, ByVal IS_Enabled_KH As Boolean)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        txtMatn.Text = Matn_Naghd
        CMB_Naghd.SelectedIndex = 0

        Z_Date_Check.Reset()
        Z_Date_Variz.Reset()

    End Sub
    ''' <summary>
    ''' Runs after either constructor and repeats some of their resets. The custom fields are loaded
    ''' before L_Data so that Z_Costume1.L_Data can fill them from the row.
    ''' </summary>
    Private Sub Frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Z_User_Combo1.z_Load()
        Z_Date1.Reset()
        Z_Date_Check.Reset()
        Z_Costume1.Z_Costume_Load(False)
        If TableCode > 0 Then
            L_Data()
        Else
            ' Proposes the next receipt code from the Code_S_Daryaft column; it is only a
            ' proposal, and Save_Data checks the typed code again.
            txtCode.Text = E_Data.Max_Data(Me, "S_Daryaft", "Code_S_Daryaft", 1)

        End If
    End Sub




    ''' <summary>
    ''' Brings the given tab to the front so the user sees the control that failed validation.
    ''' </summary>
    Private Sub TP_Select(ByVal xTab As System.Windows.Forms.TabPage)
        Me.TabControl1.SelectedTab = xTab
    End Sub
    ''' <summary>
    ''' Handles both Save and New. Each check returns at the first failure, so at most one tab
    ''' switch happens and nothing is written until every required input for the chosen mode passes.
    ''' </summary>
    Public Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click, cmdNew.Click
        If txtCode.Check_Validate() = False Then
            TP_Select(TabPage1)
            Return
        End If
        If Z_Price.Check_Validate() = False Then
            TP_Select(TabPage1)
            Return
        End If
        If Z_Hesab.Check_Validate() = False Then
            TP_Select(TabPage1)
            Return
        End If
        If Z_Costume1.Check_Validate() = False Then
            TabControl1.SelectedTab = TabPage3
            Return
        End If

        ' Required inputs depend on the mode: 0 needs a fund; 1 needs a fund, bank and slip; 2 and
        ' 4 need a bank and slip; 3 needs a fund, cheque number and account number. This must stay
        ' in step with the parameter cases in Save_Data.
        Select Case CMB_Naghd.SelectedIndex
            Case 0
                If Z_Sandogh.Check_Validate() = False Then
                    TP_Select(TabPage1)
                    Return
                End If
            Case 1
                If Z_Sandogh.Check_Validate() = False Then
                    TP_Select(TabPage1)
                    Return
                End If
                If Z_Bank.Check_Validate() = False Then
                    TP_Select(TabPage1)
                    Return
                End If
                If txtFish.Check_Validate() = False Then
                    TP_Select(TabPage1)
                    Return
                End If
            Case 2, 4
                If Z_Bank.Check_Validate() = False Then
                    TP_Select(TabPage1)
                    Return
                End If
                If txtFish.Check_Validate() = False Then
                    TP_Select(TabPage1)
                    Return
                End If
            Case 3
                If Z_Sandogh.Check_Validate() = False Then
                    TP_Select(TabPage1)
                    Return
                End If
                If txtCheck.Check_Validate() = False Then
                    TP_Select(TabPage1)
                    Return
                End If
                If txtHesab.Check_Validate() = False Then
                    TP_Select(TabPage1)
                    Return
                End If
        End Select

        ' ''''''''''''''''''''''''''
        Dim Value As Long
        ' Slip numbers of zero or one character are skipped, which matches the len(Code_Fish)>1
        ' filter in the query.
        If txtFish.Text.Length > 1 Then
            Dim Tarikh As String = ""

            ' Finds the most recent other receipt, ordered by Date_Fish descending, that used the
            ' same slip number, and excludes the current row by its key. Single quotes are doubled
            ' so the text stays one SQL literal. The date of that receipt comes back in Tarikh for
            ' the message.
            Value = E_Data.Find_Dual_Data(Me, "Select Top 1 Code_S_Daryaft,Date_Fish From S_Daryaft Where len(Code_Fish)>1 AND Code_S_Daryaft <> " & TableCode & " AND Code_Fish ='" & txtFish.Text.Replace("'", "''") & "' Order By Date_Fish Desc ", Tarikh)
            ' A match only warns the user: answering Yes continues the save, and any other answer
            ' ends it.
            If Value > 0 Then
                If E_Error.MDL_MsgBox("این شماره فیش/ارجاع در رسید شماره " & Value & " مورخه " & Tarikh & " استفاده شده است؛ آیا مایل به ذخیره هستید؟", ESH.Error.ESH_Error.Noe_Msgbox.vbYes_vbNo, "اطلاعات تکراری") <> MsgBoxResult.Yes Then Exit Sub
            End If
        End If


        ' The receipt date must pass Chech_Date_Riali for the current key before anything is
        ' saved.
        If Chech_Date_Riali(Me, TableCode, Z_Date1.Value) = False Then Exit Sub

        ' Uses the late-bound name of the clicked button to choose between save-and-close and
        ' save-and-start-over.
        Select Case sender.name
            Case CmdSave.Name
                If Save_Data() = True Then
                    If E_Error.MDL_MsgBox("رسید چاپ شود؟", ESH.Error.ESH_Error.Noe_Msgbox.vbYes_No, Me.Text) = MsgBoxResult.Yes Then
                    End If
                    ' Yes tells the code that opened this form that a row was saved; the form is
                    ' not closed here.
                    Me.DialogResult = Windows.Forms.DialogResult.Yes
                End If
            Case cmdNew.Name
                If Save_Data() = True Then
                    If E_Error.MDL_MsgBox("رسید چاپ شود؟", ESH.Error.ESH_Error.Noe_Msgbox.vbYes_No, Me.Text) = MsgBoxResult.Yes Then
                    End If

                    ' Returning TableCode to 0 makes the next Save_Data build an INSERT and
                    ' excludes nothing in the duplicate queries.
                    TableCode = 0
                    Z_User_Combo1.z_Load()
                    Z_Date_Check.Reset()
                    Z_Date_Variz.Reset()
                    txtCode.Text = E_Data.Max_Data(Me, "S_Daryaft", "Code_S_Daryaft", 1)
                    ' The receipt number follows on from the last one; for example, 57 becomes 58.
                    ' When it is 0 or empty the field is cleared instead.
                    If txtGhabz.Z_Val > 0 Then
                        txtGhabz.Text = txtGhabz.Z_Val + 1
                    Else
                        txtGhabz.Clear()
                    End If
                    Z_Price.Clear()
                    Z_Hesab.Clear()
                    txtMatn.Clear()
                    ' Setting the index to 0 raises SelectedIndexChanged, which hides the bank and
                    ' cheque groups again.
                    CMB_Naghd.SelectedIndex = 0
                    Z_Sandogh.Clear()
                    Z_Bank.Clear()
                    txtFish.Clear()
                    txtCheck.Clear()
                    txtHesab.Clear()
                    txtBank.Text = ""
                    Z_Price_Check.Clear()
                    ' Loading an empty array removes the attachments of the receipt that was just
                    ' saved.
                    Z_Atach1.Load_Atach(New ESH.Tools.Z_Atach.File_Atach() {})
                    Z_Price1.Clear()
                    Z_Price2.Clear()
                    Z_Price3.Clear()
                End If
        End Select

    End Sub


    ''' <summary>
    ''' Whenever the amount changes, lblHorof is updated from the amount control's get_z_Horof.
    ''' </summary>
    Private Sub Price_Vahed_Z_Change(ByVal Sender As System.Object, ByVal e As System.EventArgs) Handles Z_Price.Z_Change
        If Sender.name = Z_Price.Name Then
            lblHorof.Text = Z_Price.get_z_Horof()
        End If
    End Sub

    ''' <summary>
    ''' Leaving the amount moves focus to the fund picker, which is the next input in the cash
    ''' modes.
    ''' </summary>
    Private Sub Z_Price_Vahed_Z_KeyLost(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Z_Price.Z_KeyLost
        Z_Sandogh.Focus()
    End Sub

    ''' <summary>
    ''' All four groups are hidden first, so each case only needs to show its own. The cash group
    ''' sits at Top 170 and the bank or cheque group is placed 10 pixels below its bottom. For
    ''' example, if the cash group ends at 250, the bank group's Top becomes 260.
    ''' </summary>
    Private Sub CMB_Naghd_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMB_Naghd.SelectedIndexChanged
        GB_Naghd.Visible = False
        GB_Bank.Visible = False
        GB_Check.Visible = False
        GRP_Check.Visible = False
        Select Case CMB_Naghd.SelectedIndex
            Case 0
                GB_Naghd.Visible = True
                GB_Naghd.Top = 170
                GB_Naghd.Text = "دریافت نقد"
                txtFish.Visible = False
            Case 1
                GB_Naghd.Visible = True
                GB_Naghd.Top = 170
                GB_Naghd.Text = "دریافت نقد و واریز به بانک"
                txtFish.Visible = True
                GB_Bank.Text = "واریز به بانک"
                GB_Bank.Top = GB_Naghd.Bottom + 10
                GB_Bank.Visible = True
            Case 3
                GB_Naghd.Text = "صندوق دریافت کننده چک"
                GB_Naghd.Visible = True
                GB_Naghd.Top = 170
                GB_Check.Visible = True
                GB_Check.Top = GB_Naghd.Bottom + 10
                txtFish.Visible = True
                GRP_Check.Visible = True
                ' Refreshes the cheque summary quietly, without asking the user, whenever cheque
                ' mode is selected.
                Check_Check(False)
            Case 2
                GB_Bank.Visible = True
                GB_Bank.Top = 170
                lblVariz.Text = "فیش بانکی:"
                GB_Bank.Text = "واریز به بانک"
                txtFish.Visible = True
            Case 4
                GB_Bank.Visible = True
                GB_Bank.Top = 170
                lblVariz.Text = "شماره ارجاع:"
                GB_Bank.Text = "حواله الکترونیکی"
                txtFish.Visible = True
        End Select

    End Sub

    ''' <summary>
    ''' Fills the controls from the row with key TableCode. Nothing happens when the query fails or
    ''' returns no row.
    ''' </summary>
    Sub L_Data()
        Dim db As New DataTable
        If E_Data.Open_Data(Me, db, "Select * from S_Daryaft Where Code_S_Daryaft = " & Val(TableCode)) = False Then Exit Sub
        Try
            With db
                If .Rows.Count = 0 Then Exit Sub

                ' Mdl_User_Level decides from the row's level and owner whether the current user
                ' may save. Hiding Save also hides New, so a read-only row cannot be saved through
                ' either button.
                CmdSave.Visible = Mdl_User_Level(.Rows(0).Item("Level_U"), .Rows(0).Item("Code_User"))
                If CmdSave.Visible = False Then cmdNew.Visible = False
                txtCode.Text = .Rows(0).Item("Code_S_Daryaft")
                txtGhabz.Text = .Rows(0).Item("Code_Ghabz")
                Z_Date1.Text = .Rows(0).Item("Date_S_Daryaft")
                Z_Price.z_Price = .Rows(0).Item("Price_S_Daryaft")
                Z_Hesab.ID = .Rows(0).Item("Code_HS")
                txtMatn.Text = .Rows(0).Item("Matn_S_Daryaft").ToString
                ' Setting the mode here raises the layout handler before the mode-specific fields
                ' below are filled, so their controls are already visible.
                CMB_Naghd.SelectedIndex = .Rows(0).Item("Noe_S_Daryaft")
                Select Case CMB_Naghd.SelectedIndex
                    Case 0
                        Z_Sandogh.ID = .Rows(0).Item("Code_SN")
                    Case 1
                        Z_Sandogh.ID = .Rows(0).Item("Code_SN")
                        Z_Bank.ID = .Rows(0).Item("Code_Bank")
                        txtFish.Text = .Rows(0).Item("Code_Fish")
                        Z_Date_Variz.Text = .Rows(0).Item("Date_Fish")
                    Case 2, 4
                        Z_Bank.ID = .Rows(0).Item("Code_Bank")
                        txtFish.Text = .Rows(0).Item("Code_Fish")
                        Z_Date_Variz.Text = .Rows(0).Item("Date_Fish")
                    Case 3
                        ' Only the cheque mode passes Code_SN through Null_Load before assigning
                        ' it.
                        Z_Sandogh.ID = E_Public.Null_Load(.Rows(0).Item("Code_SN"))
                        txtCheck.Text = .Rows(0).Item("Code_Fish")
                        Z_Date_Check.Text = .Rows(0).Item("Date_Fish")
                        txtHesab.Text = .Rows(0).Item("Code_Hesab")
                        Z_Price_Check.z_Price = .Rows(0).Item("Price_Check")
                        txtBank.Text = .Rows(0).Item("Bank")
                        Check_Check(False)
                End Select


                ' Attachments are read for this key and shown, followed by the user selection and
                ' custom fields stored on the same row.
                Dim atach() As ESH.Tools.Z_Atach.File_Atach = Atach_Load_SQL(Me, TableCode, "S_Daryaft")
                Z_Atach1.Load_Atach(atach)
                Z_User_Combo1.L_Data(db)
                Z_Costume1.L_Data(db)
            End With
        Catch ex As Exception
            E_Error.Error_Box(ex, Me, True, "L_Data_" & Me.Text)
        End Try
    End Sub
    ''' <summary>
    ''' Returns True only when the row and all attachments are committed. If the transaction cannot
    ''' begin, the function falls through and returns the Boolean default, False.
    ''' </summary>
    Private Function Save_Data() As Boolean
        E_Data.Get_Code_Tekrar(Me, txtCode.Text, "S_Daryaft", "Code_S_Daryaft", TableCode)
        '////////////////////////////////////////////

        Dim SQL As String = Nothing

        ' A positive key builds an UPDATE and zero builds an INSERT.
        Select Case TableCode
            Case Is > 0
                ' The WHERE clause uses @STID, the old key, while Code_S_Daryaft is set from the
                ' text box, so an edit can change the receipt code. Date_Update is always the
                ' server's time. Z_Costume1.S_Update adds the custom columns.
                SQL = "Update S_Daryaft SET " & _
                                    "Code_S_Daryaft=@Code_S_Daryaft, " & _
                                    "Code_Ghabz=@Code_Ghabz, " & _
                                    "Date_S_Daryaft=@Date_S_Daryaft, " & _
                                    "Price_S_Daryaft=@Price_S_Daryaft, " & _
                                    "Code_HS=@Code_HS, " & _
                                    "Matn_S_Daryaft=@Matn_S_Daryaft, " & _
                                    "Noe_S_Daryaft=@Noe_S_Daryaft, " & _
                                    "Code_SN=@Code_SN, " & _
                                    "Code_Fish=@Code_Fish, " & _
                                    "Date_Fish=@Date_Fish, " & _
                                    "Code_Hesab=@Code_Hesab, " & _
                                    "Price_Check=@Price_Check, " & _
                                    "Bank=@Bank, " & _
                                    "Code_Shobe=@Code_Shobe, " & _
                                    "BGN=@BGN, " & _
                                    "Code_User=@Code_User, " & _
                                    "Date_Update=Getdate(), " & _
                                    "Save_Setting=@Save_Setting, " & _
                                    "Level_U=@Level_U, " & _
                                    "Code_Bank=@Code_Bank " & _
                                    Z_Costume1.S_Update() & " " & _
                                    " WHERE Code_S_Daryaft = @STID "

            Case 0
                ' The column list here and the value list below must keep the same order.
                ' S_Insert(True) adds the custom column names and S_Insert(False) adds their
                ' values.
                SQL = "INSERT INTO S_Daryaft("
                SQL &= "Code_S_Daryaft, " & _
                        "Code_Ghabz, " & _
                        "Date_S_Daryaft, " & _
                        "Price_S_Daryaft, " & _
                        "Code_HS, " & _
                        "Matn_S_Daryaft, " & _
                        "Noe_S_Daryaft, " & _
                        "Code_SN, " & _
                        "Code_Fish, " & _
                        "Date_Fish, " & _
                        "Code_Hesab, " & _
                        "Price_Check, " & _
                        "Bank, " & _
                        "Code_Shobe, " & _
                        "BGN, " & _
                        "Code_User, " & _
                        "Date_Update, " & _
                       "Save_Setting, " & _
                        "Level_U, " & _
                        "Code_Bank " & _
                        Z_Costume1.S_Insert(True) & ")"
                SQL &= " Values ("
                SQL &= "@Code_S_Daryaft ," & _
                            "@Code_Ghabz ," & _
                            "@Date_S_Daryaft ," & _
                            "@Price_S_Daryaft ," & _
                            "@Code_HS ," & _
                            "@Matn_S_Daryaft ," & _
                            "@Noe_S_Daryaft ," & _
                            "@Code_SN ," & _
                            "@Code_Fish ," & _
                            "@Date_Fish ," & _
                            "@Code_Hesab ," & _
                            "@Price_Check ," & _
                            "@Bank ," & _
                            "@Code_Shobe ," & _
                            "@BGN ," & _
                            "@Code_User ," & _
                            "Getdate() ," & _
                            "@Save_Setting ," & _
                            "@Level_U ," & _
                            "@Code_Bank " & _
                            Z_Costume1.S_Insert(False) & _
                            ")"

        End Select

        '///////////////////////////////////// set parameters
        Dim xParametr As New Databank.ESH_ParametrCollection
        ' @STID is added in every case, even though only the UPDATE refers to it.
        xParametr.Add("@STID", SqlDbType.BigInt, TableCode)
        xParametr.Add("@Code_S_Daryaft", SqlDbType.BigInt, txtCode.Z_Val)
        xParametr.Add("@Code_Ghabz", SqlDbType.Int, txtGhabz.Z_Val)
        xParametr.Add("@Date_S_Daryaft", SqlDbType.VarChar, Z_Date1.Text)
        xParametr.Add("@Price_S_Daryaft", SqlDbType.BigInt, Z_Price.z_Price)
        xParametr.Add("@Code_HS", SqlDbType.SmallInt, Z_Hesab.ID)
        xParametr.Add("@Matn_S_Daryaft", SqlDbType.VarChar, txtMatn.Text)
        xParametr.Add("@Noe_S_Daryaft", SqlDbType.TinyInt, CMB_Naghd.SelectedIndex)
        ' Every mode supplies all six mode-dependent parameters, and the columns a mode does not
        ' use get Nothing with the extra True flag. That way each name in the SQL has a parameter
        ' whatever the mode. In cheque mode, Code_Fish holds the cheque number and Date_Fish holds
        ' the cheque date.
        Select Case CMB_Naghd.SelectedIndex
            Case 0
                xParametr.Add("@Code_SN", SqlDbType.SmallInt, Z_Sandogh.ID)
                xParametr.Add("@Code_Fish", SqlDbType.VarChar, Nothing, True)
                xParametr.Add("@Date_Fish", SqlDbType.VarChar, Nothing, True)
                xParametr.Add("@Code_Bank", SqlDbType.SmallInt, Nothing, True)
                xParametr.Add("@Code_Hesab", SqlDbType.VarChar, Nothing, True)
                xParametr.Add("@Price_Check", SqlDbType.Int, Nothing, True)
                xParametr.Add("@Bank", SqlDbType.VarChar, Nothing, True)
            Case 1
                xParametr.Add("@Code_SN", SqlDbType.SmallInt, Z_Sandogh.ID)
                xParametr.Add("@Code_Fish", SqlDbType.VarChar, txtFish.Z_Val)
                xParametr.Add("@Date_Fish", SqlDbType.VarChar, Z_Date_Variz.Text)
                xParametr.Add("@Code_Bank", SqlDbType.SmallInt, Z_Bank.ID)
                xParametr.Add("@Code_Hesab", SqlDbType.VarChar, Nothing, True)
                xParametr.Add("@Price_Check", SqlDbType.BigInt, Nothing, True)
                xParametr.Add("@Bank", SqlDbType.VarChar, Nothing, True)
            Case 2, 4
                xParametr.Add("@Code_Bank", SqlDbType.SmallInt, Z_Bank.ID)
                xParametr.Add("@Code_Fish", SqlDbType.VarChar, txtFish.Z_Val)
                xParametr.Add("@Date_Fish", SqlDbType.VarChar, Z_Date_Variz.Text)
                xParametr.Add("@Code_SN", SqlDbType.SmallInt, Nothing, True)
                xParametr.Add("@Code_Hesab", SqlDbType.VarChar, Nothing, True)
                xParametr.Add("@Price_Check", SqlDbType.BigInt, Nothing, True)
                xParametr.Add("@Bank", SqlDbType.VarChar, Nothing, True)
            Case 3
                xParametr.Add("@Code_SN", SqlDbType.SmallInt, Z_Sandogh.ID)
                xParametr.Add("@Code_Fish", SqlDbType.VarChar, txtCheck.Z_Val)
                xParametr.Add("@Date_Fish", SqlDbType.VarChar, Z_Date_Check.Text)
                xParametr.Add("@Code_Hesab", SqlDbType.VarChar, txtHesab.Text)
                xParametr.Add("@Price_Check", SqlDbType.BigInt, Z_Price_Check.z_Price)
                xParametr.Add("@Bank", SqlDbType.VarChar, txtBank.Text)
                xParametr.Add("@Code_Bank", SqlDbType.SmallInt, Nothing, True)
        End Select
        ' BGN is written as 1 on every insert and update from this form.
        xParametr.Add("@BGN", SqlDbType.TinyInt, 1)
        ' The user and custom-field controls add their own parameters to match the columns named
        ' in the SQL.
        Z_User_Combo1.Save_Data(xParametr)
        Z_Costume1.Save_Data(xParametr)
        '//////////////////////////////////////////////

        If E_Data.Begin_Transaction("S_Daryaft" & ID_SYS_TMP) = True Then
            ' Any failure jumps to the rollback, so the row and its attachments are stored
            ' together or not at all.
            If E_Data.ExecuteNonquery(Me, SQL, CommandType.Text, xParametr.Params) = False Then GoTo Err_Trans
            ' Existing attachments for this key are deleted and then the whole current list is
            ' written again.
            Atach_Delete(Me, "S_Daryaft", TableCode)

            For Each file As ESH.Tools.Z_Atach.File_Atach In Z_Atach1.File_Atachs
                ' Each file is compressed with Pass_Atach and saved with both the key and the
                ' numeric receipt code. The first failure ends the loop and rolls back.
                If Atach_Save_SQL(Me, TableCode, Val(txtCode.Text), "S_Daryaft", file.FileName, file.ZipByte(Pass_Atach), file.FileType) = False Then GoTo Err_Trans
            Next
            ' Commit_Transaction's result is returned as the result of the save.
            Return E_Data.Commit_Transaction("S_Daryaft" & ID_SYS_TMP)

Err_Trans:  'If this code is reached, it means there has been a problem since it didn't hit committransaction at the end
            ' Reached only through GoTo, because a successful path has already returned.
            E_Data.RollBack_Transaction(Me, "S_Daryaft" & ID_SYS_TMP)
            Return False
        End If
    End Function

    ''' <summary>
    ''' When the user leaves the cheque number, the lookup runs and may ask to copy the earlier
    ''' cheque's details.
    ''' </summary>
    Private Sub txtCheck_Z_Keylost(ByVal Sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCheck.Z_Keylost
        Check_Check(True)
    End Sub
    ''' <summary>
    ''' Returns True when there is no cheque number or the user accepts a known cheque, and False in
    ''' every other case. is_MSGBox controls whether the question is shown and whether details are
    ''' copied in.
    ''' </summary>
    Private Function Check_Check(ByVal is_MSGBox As Boolean) As Boolean
        ' A zero or empty cheque number is not looked up.
        If txtCheck.Z_Val = 0 Then Return True

        If CMB_Naghd.SelectedIndex = 3 Then

            Dim Value As String
            Dim Price_Check As Double = 0
            Dim Bank As String = ""
            Dim Code_Hesab As String = ""
            Dim Date_Fish As String = ""

            ' Looks for another cheque-mode receipt with this cheque number, excluding the current
            ' key. The first match's amount, bank, account and date come back in the ByRef
            ' variables.
            Value = E_Data.Find_Dual_Data(Me, "Select Code_Fish,Price_Check,Bank,Code_Hesab,Date_Fish From S_Daryaft Where Noe_S_Daryaft = 3 AND  Code_S_Daryaft <> " & TableCode & " AND Code_Fish = '" & txtCheck.Z_Val & "'", Price_Check, Bank, Code_Hesab, Date_Fish)
            If CDbl(Value) > 0 Then
                GRP_Check.Visible = True
                Z_Price1.z_Price = Price_Check
                ' This is the total amount of every other cheque receipt with this number,
                ' not only the first match.
                Z_Price2.z_Price = Val(E_Data.Find_Data(Me, "Select Sum(Price_S_Daryaft) From S_Daryaft Where Noe_S_Daryaft = 3 AND Code_S_Daryaft <> " & TableCode & " AND Code_Fish = '" & txtCheck.Z_Val & "'"))
                ' For example, a cheque of 10,000,000 with 6,000,000 already received leaves
                ' 4,000,000.
                Z_Price3.z_Price = Z_Price1.z_Price - Z_Price2.z_Price
                If is_MSGBox Then
                    Dim Msg As String = "این چک به مبلغ " & Price_Check & " ریال " & vbCrLf
                    Msg &= "در مورخه " & Date_Fish & vbCrLf
                    Msg &= "از بانک " & Bank & vbCrLf
                    Msg &= "ثبت شده است, مایل به ذخیره هستید؟"
                    If E_Error.MDL_MsgBox(Msg, ESH.Error.ESH_Error.Noe_Msgbox.vbYes_vbNo, "ذخیره چک") = MsgBoxResult.Yes Then

                        ' On Yes, the earlier cheque's account, date, bank and amount replace what
                        ' the user typed, so both receipts describe the cheque the same way.
                        txtHesab.Text = Code_Hesab
                        Z_Date_Check.Text = Date_Fish
                        txtBank.Text = Bank
                        Z_Price_Check.z_Price = Price_Check
                        Return True
                    Else
                        Return False
                    End If
                End If
            End If
            ' Reached when no earlier cheque was found, or when the summary was refreshed without
            ' asking.
            Return False
        Else
            Return False
        End If
    End Function
End Class

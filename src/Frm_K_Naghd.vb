' Enters, browses, copies and saves K_Naghd rows, either one at a time or as a batch built from
' several K_Ghabz rows. Each constructor picks a mode by setting TableCode, Noe_Naghd, IS_Copy or
' IS_Multi and by pre-filling or locking controls. Frm_Load then either loads the row named by
' TableCode through L_Data or proposes a new code. CmdSave_Click checks the controls needed by the
' chosen payment method (the CMB_Shive index) and the optional links, asks about likely
' duplicates, and calls Save_Data. Save_Data runs a parameterised UPDATE, INSERT or INSERT…SELECT,
' then updates the linked KD_Ghabz and K_Ghabz rows and the SMS handling. TableCode,
' Code_KD_Ghabz_Old, ID_Khayer and ID_Bedehi carry state between these handlers, so an edited row
' has to pass through L_Data before Save_Data can release its old KD_Ghabz link.
Imports ESH.SMS
Imports ESH.Public
Imports ESH.Error
Imports System.Windows.Forms
Public Class Frm_K_Naghd
    ''' <summary>
    ''' Key of the K_Naghd row being edited. A value of 0 means a new row: Save_Data then builds an
    ''' INSERT, and the duplicate queries exclude "Code_K_Naghd &lt;&gt; 0", which matches no real
    ''' row.
    ''' </summary>
    Dim TableCode As Long
    Dim Noe_Naghd As Z_SH.Noe_SMA
    ''' <summary>
    ''' True only when the Code_Ghabz constructor is used. It skips most per-record checks in
    ''' CmdSave_Click and makes Save_Data insert one K_Naghd row for each K_Ghabz code listed in
    ''' Code_Ghabz.
    ''' </summary>
    Dim IS_Multi As Boolean
    ''' <summary>
    ''' Concatenated as-is into SQL "in(...)" clauses, so it must be a list of K_Ghabz codes that is
    ''' valid inside IN, for example "12,15,18".
    ''' </summary>
    Dim Code_Ghabz As String
    ''' <summary>
    ''' The Code_KD_Ghabz the loaded row pointed to, or 0. Save_Data resets that KD_Ghabz row after
    ''' an edit changes or removes the link. L_Data sets it, and the cmdNew path clears it.
    ''' </summary>
    Dim Code_KD_Ghabz_Old As Long
    ''' <summary>
    ''' When True, L_Data fills the form from the stored row and then sets TableCode to 0 with a
    ''' fresh code, so saving inserts a copy instead of updating the original.
    ''' </summary>
    Dim IS_Copy As Boolean
    ''' <summary>
    ''' Disposing closes the form without setting DialogResult. DialogResult is set to Yes only by a
    ''' successful CmdSave path.
    ''' </summary>
    Public Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Dispose()
    End Sub
    ''' <summary>
    ''' Handles both the previous and next buttons. It looks up exactly the current code minus or
    ''' plus one. For example, with txtCode at 105, Prev queries Code_K_Naghd = 104; if 104 does not
    ''' exist, TCode is not positive and the form stays on 105 instead of skipping the gap.
    ''' </summary>
    Private Sub Cmd_Per_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_Next.Click, Cmd_Per.Click
        Dim K As Long = 1
        Dim TCode As Long

        ' sender is typed Object, so .name is resolved late-bound at run time. Any handled control
        ' other than Cmd_Per keeps the direction at +1.
        If sender.name = Cmd_Per.Name Then K = -1

        ' Z_Val() + K is numeric addition, and the result is appended as text to the query.
        TCode = E_Data.Find_Data(Me, "Select Code_K_Naghd from K_Naghd Where Code_K_Naghd = " & txtCode.Z_Val() + K)

        If TCode > 0 Then
            txtCode.Text = TCode
            TableCode = TCode
            Noe_Naghd = Z_SH.Noe_SMA.K_Naghd
            ' Both selectors get IS_Tekrar = False before the new row is loaded, the same as in
            ' Frm_Load, so every loaded row starts from the same selector settings.
            Z_Bedehi.IS_Tekrar = False
            Z_Khayer.IS_Tekrar = False

            Z_User_Combo1.z_Load()
            Z_Date1.Reset()
            Z_Date_Check.Reset()
            ' L_Data reads TableCode, which is why TableCode is assigned first.
            Call L_Data()

        End If
    End Sub
    ''' <summary>
    ''' Used for a plain new entry (TableCode 0), editing an existing row (TableCode &gt; 0) or
    ''' copying one (IS_Copy True). The fields are set before InitializeComponent, and controls are
    ''' touched only after it, because they do not exist earlier.
    ''' </summary>
    Public Sub New(Optional ByVal TableCode As Long = 0, Optional ByVal IS_Copy As Boolean = False)
        Me.TableCode = TableCode
        Me.IS_Copy = IS_Copy
        Noe_Naghd = Z_SH.Noe_SMA.K_Naghd
        Call InitializeComponent()

        ' Changing SelectedIndex raises CMB_Naghd_SelectedIndexChanged, which lays out the cash
        ' group box for method 0.
        CMB_Shive.SelectedIndex = 0
        Z_SL_Monasebat.Code = 1

        Z_User_Combo1.z_Load()
        Z_Date_Check.Reset()
        Z_Date_Variz.Reset()

    End Sub
    ''' <summary>
    ''' Batch mode. Code_GB_Ghabz is the list of K_Ghabz codes and Price_Kol their total. The
    ''' controls whose values Save_Data takes per K_Ghabz row in its INSERT…SELECT are locked, and
    ''' their captions are replaced with placeholder text. Those values are Code_KH, Price, Code_HS,
    ''' Code_KT and Code_K_Ghabz.
    ''' </summary>
    Public Sub New(ByVal Code_Ghabz As String, ByVal Price_Kol As Double)
        Noe_Naghd = Z_SH.Noe_SMA.K_Ghabz
        Me.Code_Ghabz = Code_Ghabz
        Call InitializeComponent()

        CMB_Shive.SelectedIndex = 0
        Z_SL_Monasebat.Code = 1
        Z_User_Combo1.z_Load()

        ' Index 4 maps to Z_SH.Noe_SMA.K_Ghabz in CB_Bedehi_SelectedIndexChanged.
        CB_Bedehi.SelectedIndex = 4
        IS_Multi = True
        ' Only CmdSave is offered. The cmdNew path would reset the form for another single entry.
        cmdNew.Visible = 0

        Z_Price.z_Price = Price_Kol
        Z_Price.Enabled = 0
        Z_Price_Check.z_Price = Price_Kol
        Z_Price_Check.Enabled = 0
        Z_Tahsildar.Text = "تحصیلداران انتخابی"
        ' Checking IS_Tahsil raises its CheckedChanged handler, which enables Z_Tahsildar. The
        ' Enabled = 0 assignments come after it so that the handler does not leave the selector
        ' open.
        IS_Tahsil.Checked = 1 : IS_Tahsil.Enabled = 0 : Z_Tahsildar.Enabled = 0
        txtMatn.Text = "تسویه قبوض مشارکت "

        Z_Khayer.Text = "خیرین انتخابی"
        Z_Khayer.Enabled = 0

        IS_Bedehi.Checked = 1 : IS_Bedehi.Enabled = 0
        Z_Bedehi.Text = "قبوض انتخابی"
        Z_Bedehi.Enabled = 0


        Z_Hesab.Enabled = 0
        Z_Hesab.Text = "سرفصل های انتخابی"
        CB_Bedehi.Enabled = 0

        Z_Price.z_Price = Price_Kol
        Z_Date_Check.Reset()
        Z_Date_Variz.Reset()


    End Sub
    ''' <summary>
    ''' Opens a new entry for a given Code_KH with preset text. IS_Enabled_KH decides whether the
    ''' user may change the Code_KH. TableCode stays 0, so Frm_Load proposes a new code.
    ''' </summary>
    Public Sub New(ByVal Code_KH As Long, ByVal Matn_Naghd As String, ByVal IS_Enabled_KH As Boolean)
        Call InitializeComponent()
        CMB_Shive.SelectedIndex = 0
        Z_Khayer.ID = Code_KH
        Z_Khayer.Enabled = IS_Enabled_KH
        txtMatn.Text = Matn_Naghd
        Z_Date_Check.Reset()
        Z_Date_Variz.Reset()
    End Sub
    ''' <summary>
    ''' Opens an entry that settles one item of type Noe_Naghd, numbered Code_NN, for Code_KH. If
    ''' Code_Naghd is above zero, Frm_Load later runs L_Data, which overwrites these pre-filled
    ''' values with the stored row.
    ''' </summary>
    Public Sub New(ByVal Code_Naghd As Long, ByVal Code_KH As Long, ByVal Code_NN As Long, ByVal Price As Long, ByVal Noe_Naghd As Z_SH.Noe_SMA, ByVal Code_HS As Long)
        Me.Noe_Naghd = Noe_Naghd
        TableCode = Code_Naghd

        Call InitializeComponent()
        CMB_Shive.SelectedIndex = 0
        Z_SL_Monasebat.Code = 1
        Z_User_Combo1.z_Load()

        ' The Noe_SMA-to-index mapping matches CB_Bedehi_SelectedIndexChanged. For any other
        ' Noe_Naghd value, neither CB_Bedehi nor txtMatn is set here.
        Select Case Noe_Naghd
            Case Z_SH.Noe_SMA.K_Taj
                ' Setting the index raises CB_Bedehi_SelectedIndexChanged, which clears Z_Bedehi.
                ' That is why Z_Bedehi.ID is assigned only after the Select Case block.
                CB_Bedehi.SelectedIndex = 0
                txtMatn.Text = "تسویه سفارش تاج گل شماره " & Code_NN
            Case Z_SH.Noe_SMA.K_Zebh
                CB_Bedehi.SelectedIndex = 1
                txtMatn.Text = "تسویه سفارش قربانی شماره " & Code_NN
            Case Z_SH.Noe_SMA.K_Khadamat
                CB_Bedehi.SelectedIndex = 2
                txtMatn.Text = "تسویه خدمات شماره " & Code_NN
            Case Z_SH.Noe_SMA.K_Tahod
                CB_Bedehi.SelectedIndex = 3
                txtMatn.Text = "تسویه تعهد شماره " & Code_NN
            Case Z_SH.Noe_SMA.K_Ghabz
                CB_Bedehi.SelectedIndex = 4
                txtMatn.Text = "تسویه قبض مشارکت شماره " & Code_NN
        End Select

        Z_Khayer.ID = Code_KH
        Z_Khayer.Enabled = 0
        Z_Hesab.Value = Code_HS
        ' Disabling IS_Bedehi before checking it makes IS_Bedehi_CheckedChanged exit early, so
        ' CB_Bedehi and Z_Bedehi are not re-enabled.
        IS_Bedehi.Enabled = 0 : IS_Bedehi.Checked = 1
        cmdNew.Visible = 0
        Z_Bedehi.ID = Code_NN
        CB_Bedehi.Enabled = 0
        Z_Bedehi.Enabled = 0
        ' Stored as a positive amount whatever the sign passed in; for example, -250000 becomes
        ' 250000.
        Z_Price.z_Price = Math.Abs(Price)
        Z_Date_Check.Reset()
        Z_Date_Variz.Reset()
    End Sub
    ''' <summary>
    ''' Runs after whichever constructor was used. It decides between loading an existing row and
    ''' proposing a new code.
    ''' </summary>
    Private Sub Frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Z_Bedehi.IS_Tekrar = False
        Z_Khayer.IS_Tekrar = False

        Z_User_Combo1.z_Load()
        Z_Date1.Reset()
        Z_Date_Check.Reset()

        Z_Costume1.Z_Costume_Load(False)

        ' When the Mdls_Amval.ST_Ghabz_K_Naghd setting is on, the KD_Ghabz link is forced on and
        ' cannot be unchecked.
        If Mdls_Amval.ST_Ghabz_K_Naghd Then
            IS_Ghabz.Checked = True
            IS_Ghabz.Enabled = False
        End If


        If TableCode > 0 Then
            Call L_Data()
        Else
            ' A new entry gets its proposed Code_K_Naghd from E_Data.Max_Data over the K_Naghd
            ' table.
            txtCode.Text = E_Data.Max_Data(Me, "K_Naghd", "Code_K_Naghd", 1)
        End If
    End Sub
    ''' <summary>
    ''' Brings the tab that holds the failing control into view before the handler exits.
    ''' </summary>
    Private Sub TP_Select(ByVal xTab As TabPage)
        TabControl1.SelectedTab = xTab
    End Sub
    ''' <summary>
    ''' Shared by CmdSave and cmdNew. Checks run in order, and the first failure selects its tab and
    ''' exits without saving. In batch mode (IS_Multi) the per-record checks are skipped, because
    ''' Save_Data reads those values from K_Ghabz.
    ''' </summary>
    Public Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click, CmdSave.Click
        If IS_Multi = False Then
            If Not txtCode.Check_Validate(Nothing) Then Call TP_Select(TabPage1) : Exit Sub
            If Not Z_Price.Check_Validate(Nothing, True) Then Call TP_Select(TabPage1) : Exit Sub
            If Not Z_Khayer.Check_Validate Then Call TP_Select(TabPage1) : Exit Sub
            If Not Z_Hesab.Check_Validate Then Call TP_Select(TabPage1) : Exit Sub
            If Not Z_SL_Monasebat.Check_Validate Then Call TP_Select(TabPage1) : Exit Sub

            ' The optional selectors are checked only when their check boxes are ticked. This
            ' matches Save_Data, which stores those values only in the same case.
            If IS_Tahsil.Checked Then
                If Not Z_Tahsildar.Check_Validate Then Call TP_Select(TabPage1) : Exit Sub
            End If

            If IS_Madad.Checked Then
                If Not Z_Madad.Check_Validate Then Call TP_Select(TabPage1) : Exit Sub
                If Not Z_Hazine.Check_Validate Then Call TP_Select(TabPage1) : Exit Sub

            End If

            If IS_Ghabz.Checked Then
                If Not Z_KD_Ghabz.Check_Validate Then Call TP_Select(TabPage1) : Exit Sub

            End If

            ' A failure in the custom fields switches to TabPage3 directly instead of going
            ' through TP_Select.
            If Not Z_Costume1.Check_Validate() Then TabControl1.SelectedTab = TabPage3 : Exit Sub


            ' The linked item is checked only when a link is requested and a Code_KH has been
            ' chosen.
            If IS_Bedehi.Checked And Z_Khayer.Val_ID > 0 Then
                If Z_Bedehi.Check_Validate = False Then Call TP_Select(TabPage2) : Exit Sub

                ' In Visual Basic, comparing a String with Nothing treats Nothing as "", so both a
                ' missing table name and an empty one skip this block.
                If Z_Bedehi.Name_Table <> Nothing And Z_Bedehi.Val_ID > 0 Then
                    ' The linked item must belong to the same Code_KH as Z_Khayer. On a mismatch,
                    ' a message naming the CB_Bedehi type is shown and the save stops.
                    If E_Data.Find_Data(Me, "Select Code_KH From " & Z_Bedehi.Name_Table & " Where " & Z_Bedehi.Name_Code & " = " & Z_Bedehi.Val_ID) <> Z_Khayer.Val_ID Then
                        E_Error.MDL_MsgBox("خیر با " & CB_Bedehi.Text & " یکسان نمی باشد") : Exit Sub
                    End If
                    ' For a K_Ghabz link (index 4), the user must confirm with Yes before the save
                    ' goes on.
                    If CB_Bedehi.SelectedIndex = 4 Then
                        If E_Error.MDL_MsgBox("مایل به تصویه قبض شماره " & Z_Bedehi.Val_ID & " هستید؟", ESH_Error.Noe_Msgbox.Yes_No, "") <> MsgBoxResult.Yes Then Exit Sub
                    End If
                End If


            End If
        End If


        ' Runs in every mode. In batch mode this is the only check made on Z_SL_Monasebat.
        If Z_SL_Monasebat.Check_Validate() = False Then Call TP_Select(TabPage1) : Exit Sub


        ' Required controls per payment method. Method 0 needs Z_Sandogh. Method 1 needs
        ' Z_Sandogh, Z_Bank and txtFish. Methods 2 and 4 need Z_Bank and txtFish. Method 3 needs
        ' Z_Sandogh, the check number, the account and Z_SL_Bank. Method 5 needs nothing more.
        Select Case CMB_Shive.SelectedIndex
            Case 0
                If Not Z_Sandogh.Check_Validate Then Call TP_Select(TabPage2) : Exit Sub
            Case 1
                If Not Z_Sandogh.Check_Validate Then Call TP_Select(TabPage2) : Exit Sub
                If Not Z_Bank.Check_Validate Then Call TP_Select(TabPage2) : Exit Sub
                If Not txtFish.Check_Validate(Nothing) Then Call TP_Select(TabPage2) : Exit Sub
            Case 2, 4
                If Not Z_Bank.Check_Validate Then Call TP_Select(TabPage2) : Exit Sub
                If Not txtFish.Check_Validate(Nothing) Then Call TP_Select(TabPage2) : Exit Sub
            Case 3
                If Not Z_Sandogh.Check_Validate Then Call TP_Select(TabPage2) : Exit Sub
                If Not txtCheck.Check_Validate(Nothing) Then Call TP_Select(TabPage2) : Exit Sub
                If Not txtHesab.Check_Validate(Nothing) Then Call TP_Select(TabPage2) : Exit Sub
                If Not Z_SL_Bank.Check_Validate() Then Call TP_Select(TabPage2) : Exit Sub


        End Select

        '#####################################
        If txtFish.Text.Length > 1 Then
            Dim D As String = ""

            ' Runs for any payment method while txtFish holds more than one character. It finds
            ' the newest other K_Naghd row with the same Code_Fish. The matching Code_K_Naghd is
            ' returned, and D receives its Date_Fish by reference. Single quotes are doubled so
            ' that the text stays a valid SQL literal.
            Dim Code_K_Naghd As Long = E_Data.Find_Dual_Data(Me, "Select Top 1 Code_K_Naghd,Date_Fish From K_Naghd Where len(Code_Fish)>1 AND Code_K_Naghd <> " & TableCode & " AND Code_Fish ='" & txtFish.Text.Replace("'", "''") & "' Order By Date_Fish Desc ", D)
            If Code_K_Naghd > 0 Then
                ' On a match, the existing receipt code and date are shown, and the save goes on
                ' only if the user answers Yes.
                If E_Error.MDL_MsgBox("این شماره فیش/ارجاع در رسید شماره " & Code_K_Naghd & " مورخه " & D & " استفاده شده است؛ آیا مایل به ذخیره هستید؟", CType(5, ESH_Error.Noe_Msgbox), "اطلاعات تکراری") <> MsgBoxResult.Yes Then Exit Sub
            End If
        End If
        '#####################################


        If Not Chech_Date_Riali(Me, TableCode, Z_Date1.Value) Then Exit Sub


        ' Warns when another K_Naghd row has the same Code_KH and the same Date_K_Naghd. Val turns
        ' an empty lookup result into 0, so no match means no prompt.
        If Val(E_Data.Find_Data(Me, String.Format("Select Code_K_Naghd From K_Naghd Where Code_K_Naghd <> {0} AND Code_KH ={1} AND Date_K_Naghd = '{2}'", TableCode, Z_Khayer.Val_ID, Z_Date1.Value))) > 0 Then
            If E_Error.MDL_MsgBox("برای این خیر در این تاریخ کمک نقدی ثبت شده است آیا مایل به ادامه هستید؟", ESH_Error.Noe_Msgbox.Yes_No, Text) <> MsgBoxResult.Yes Then Exit Sub
        End If

        ' CmdSave path: save, offer to print the receipt (single mode only), then set DialogResult
        ' to Yes. On a form shown with ShowDialog, setting DialogResult also closes it.
        If sender.name = CmdSave.Name Then
            If Save_Data() Then
                If IS_Multi = False Then
                    If E_Error.MDL_MsgBox("رسید چاپ شود؟", CType(3, ESH_Error.Noe_Msgbox), Text) = MsgBoxResult.Yes Then
                        ' The report is filtered to this receipt's code and Code_KH, and the date
                        ' is taken from Z_Date1.
                        Call Mdls_Report_Khayer.MDL_Report_K_Naghd(Me, True, " AND Code_K_Naghd = " & txtCode.Z_Val, "K_Naghd", E_Date.Mdl_Date_sale(, Z_Date1.Text), " = " & Z_Khayer.Val_ID, "K_Naghd")
                    End If
                End If

                DialogResult = DialogResult.Yes
            End If

        ElseIf sender.name = cmdNew.Name Then
            ' cmdNew path: save, offer to print, then reset the form for the next entry. Z_Date1
            ' is not reset, so the next entry keeps the same date.
            If Save_Data() Then
                If IS_Multi = False Then
                    If E_Error.MDL_MsgBox("رسید چاپ شود؟", CType(3, ESH_Error.Noe_Msgbox), Text) = MsgBoxResult.Yes Then Call Mdls_Report_Khayer.MDL_Report_K_Naghd(Me, True, " AND Code_K_Naghd = " & txtCode.Z_Val, "K_Naghd", E_Date.Mdl_Date_sale(, Z_Date1.Text), " = " & Z_Khayer.Val_ID, "K_Naghd")
                End If
                ' Clearing both fields makes the next save an INSERT. It also stops that save from
                ' releasing the KD_Ghabz row that belonged to the receipt just saved.
                TableCode = 0
                Code_KD_Ghabz_Old = 0
                Noe_Naghd = Z_SH.Noe_SMA.K_Naghd
                Z_User_Combo1.z_Load()
                Z_Date_Check.Reset()
                Z_Date_Variz.Reset()
                txtCode.Text = E_Data.Max_Data(Me, "K_Naghd", "Code_K_Naghd", 1)

                ' Proposes the next txtGhabz number; for example, 340 becomes 341. A zero or empty
                ' value is cleared instead.
                If txtGhabz.Z_Val > 0 Then
                    txtGhabz.Text = txtGhabz.Z_Val + 1
                Else
                    txtGhabz.Clear()
                End If

                Z_Khayer.Clear()
                Z_Price.Clear()
                Z_Hesab.Clear()
                Z_SL_Monasebat.Clear()
                txtMatn.Clear()
                Z_Madad.Clear()
                Z_Hazine.Clear()
                IS_Madad.Checked = 0
                Z_Tahsildar.Clear()
                IS_Tahsil.Enabled = 1
                IS_Tahsil.Checked = 0
                ' Restores the default filter, undoing the wider filter L_Data sets so that an
                ' edited row's own KD_Ghabz stays selectable.
                Z_KD_Ghabz.SQL = " AND BGN in(2)"
                Z_KD_Ghabz.Clear()
                ' IS_Ghabz returns to the setting's value instead of simply being cleared,
                ' matching Frm_Load.
                IS_Ghabz.Checked = Mdls_Amval.ST_Ghabz_K_Naghd
                ' Raises the layout handler again, so the cash group box is shown for the fresh
                ' entry.
                CMB_Shive.SelectedIndex = 0
                Z_Sandogh.Clear()
                Z_Bank.Clear()
                txtFish.Clear()
                txtCheck.Clear()
                txtHesab.Clear()
                txtBank.Text = ""
                Z_Price_Check.Clear()
                ' CB_Bedehi_SelectedIndexChanged clears Z_Bedehi whenever this changes the index.
                CB_Bedehi.SelectedIndex = 0

                Z_Price1.Clear()
                Z_Price2.Clear()
                Z_Price3.Clear()
            End If

        End If
    End Sub
    ''' <summary>
    ''' Each time the amount changes, lblHorof is rebuilt with the amount in words from
    ''' Z_Price.get_z_Horof.
    ''' </summary>
    Private Sub Price_Vahed_Z_Change(ByVal Sender As Object, ByVal e As System.EventArgs) Handles Z_Price.Z_Change
        If Sender.name = Z_Price.Name Then
            lblHorof.Text = Z_Price.get_z_Horof(ESH.Public.Adad_To_Harf.Exchange.Meghdar_Avalie)
        End If


    End Sub
    ''' <summary>
    ''' Keyboard flow: leaving Z_Price moves the focus to Z_Sandogh, just as leaving Z_Khayer moves
    ''' it to Z_Price.
    ''' </summary>
    Private Sub Z_Price_Vahed_Z_KeyLost(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Z_Price.Z_KeyLost
        Z_Sandogh.Focus()
    End Sub
    Private Sub Z_Khayer_Z_KeyLost(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Z_Khayer.Z_KeyLost
        Z_Price.Focus()
    End Sub

    ''' <summary>
    ''' Ticking IS_Madad adds a sixth payment method at index 5, which Save_Data stores with every
    ''' payment column empty. Unticking removes index 5, but only if it exists. CheckedChanged fires
    ''' only on a real change, so toggling never adds the item twice.
    ''' </summary>
    Private Sub Checkbox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles IS_Madad.CheckedChanged
        Z_Madad.Enabled = IS_Madad.Checked
        Z_Hazine.Enabled = IS_Madad.Checked
        If IS_Madad.Checked Then
            CMB_Shive.Items.Add("پرداخت مستقیم به مددجو")
        Else
            ' The guard keeps RemoveAt from failing when the list has only its first five methods.
            If CMB_Shive.Items.Count > 5 Then
                CMB_Shive.Items.RemoveAt(5)
            End If

        End If

    End Sub
    Private Sub Checkbox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles IS_Tahsil.CheckedChanged
        Z_Tahsildar.Enabled = IS_Tahsil.Checked
    End Sub

    Private Sub CHB_Ghabz_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles IS_Ghabz.CheckedChanged
        Z_KD_Ghabz.Enabled = IS_Ghabz.Checked
    End Sub

    ''' <summary>
    ''' All payment group boxes are hidden first, and then only those for the selected method are
    ''' shown. Group boxes sit at Top 145, and a second box is stacked 10 pixels below the first.
    ''' Method 5 shows none.
    ''' </summary>
    Private Sub CMB_Naghd_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles CMB_Shive.SelectedIndexChanged
        GB_Naghd.Visible = 0
        GB_Bank.Visible = 0
        GB_Check.Visible = 0
        GRP_Check.Visible = 0
        Z_SL_Bank.Visible = 0

        Select Case CMB_Shive.SelectedIndex
            Case 0
                GB_Naghd.Visible = True
                GB_Naghd.Top = 145
                GB_Naghd.Text = "دریافت نقد"
                txtFish.Visible = False
            Case 1
                GB_Naghd.Visible = True
                GB_Naghd.Top = 145
                GB_Naghd.Text = "دریافت نقد و واریز به بانک"
                txtFish.Visible = True
                GB_Bank.Text = "واریز به بانک"
                GB_Bank.Top = (GB_Naghd.Bottom + 10)
                GB_Bank.Visible = True

            Case 3
                GB_Naghd.Text = "صندوق دریافت کننده چک"
                GB_Naghd.Visible = True
                GB_Naghd.Top = 145
                GB_Check.Visible = True
                GB_Check.Top = (GB_Naghd.Bottom + 10)
                txtFish.Visible = True

                GRP_Check.Visible = True
                Z_SL_Bank.Visible = True
                ' Switching to the check method refreshes the GRP_Check totals for any check
                ' number already typed, without prompting.
                Call Check_Check(False)


            Case 2
                GB_Bank.Visible = True

                GB_Bank.Top = 145
                ' Methods 2 and 4 share GB_Bank, and the lblVariz caption is what tells them
                ' apart.
                lblVariz.Text = "فیش بانکی:"
                GB_Bank.Text = "واریز به بانک"
                txtFish.Visible = True
            Case 4
                GB_Bank.Visible = True

                GB_Bank.Top = 145
                lblVariz.Text = "شماره ارجاع:"
                GB_Bank.Text = "حواله الکترونیکی"
                txtFish.Visible = True
            Case 5

        End Select
    End Sub

    ''' <summary>
    ''' Leaving the description field moves on to the payment tab.
    ''' </summary>
    Private Sub txtMatn_Z_Keylost(ByVal Sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) _
        Handles txtMatn.Z_Keylost
        TP_Select(TabPage2)
    End Sub

    ''' <summary>
    ''' Returns early while IS_Bedehi is disabled. This way the constructors and L_Data can check it
    ''' without the link controls being re-enabled. If nothing is selected yet, index 0 is chosen.
    ''' </summary>
    Private Sub IS_Bedehi_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles IS_Bedehi.CheckedChanged
        If IS_Bedehi.Enabled = 0 Then Exit Sub
        CB_Bedehi.Enabled = IS_Bedehi.Checked
        Z_Bedehi.Enabled = IS_Bedehi.Checked
        If CB_Bedehi.SelectedIndex = -1 Then CB_Bedehi.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Maps each index to the Noe_Form Z_Bedehi searches in, then clears Z_Bedehi. Any code that
    ''' assigns Z_Bedehi.ID must set CB_Bedehi first, as L_Data and the constructors do.
    ''' </summary>
    Private Sub CB_Bedehi_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles CB_Bedehi.SelectedIndexChanged
        Select Case CB_Bedehi.SelectedIndex
            Case 0
                Z_Bedehi.Noe_Form = Z_SH.Noe_SMA.K_Taj
            Case 1
                Z_Bedehi.Noe_Form = Z_SH.Noe_SMA.K_Zebh
            Case 2
                Z_Bedehi.Noe_Form = Z_SH.Noe_SMA.K_Khadamat
            Case 3
                Z_Bedehi.Noe_Form = Z_SH.Noe_SMA.K_Tahod
            Case 4
                Z_Bedehi.Noe_Form = Z_SH.Noe_SMA.K_Ghabz

        End Select
        Z_Bedehi.Clear()
    End Sub

    ''' <summary>
    ''' Last IDs handled by the two Z_Change handlers. They let the handlers skip repeated work when
    ''' the same selection is reported again.
    ''' </summary>
    Dim ID_Bedehi, ID_Khayer As Long
    ''' <summary>
    ''' Reloads the summary for the chosen Code_KH and limits Z_Bedehi to that Code_KH. For example,
    ''' Val_ID 27 gives " AND K_Khayer.Code_KH=27", and no selection removes the filter.
    ''' </summary>
    Private Sub Z_Khayer_Z_Change(ByVal sender As Object) Handles Z_Khayer.Z_Change
        If ID_Khayer = Z_Khayer.Val_ID Then Exit Sub
        Z_SUM_Khayer1.L_Data(Val(Z_Khayer.ID), Z_SH.Noe_SMA.K_Naghd)
        If Z_Khayer.Val_ID > 0 Then
            Z_Bedehi.SQL = " AND K_Khayer.Code_KH=" & Z_Khayer.Val_ID
        Else
            Z_Bedehi.SQL = ""
        End If
        ID_Khayer = Z_Khayer.Val_ID
    End Sub
    ''' <summary>
    ''' Runs only while Z_Bedehi is enabled and holds an item. It looks up that item's Code_KH and
    ''' fills Z_Khayer with it. If the lookup gives no Code_KH, or Z_Khayer is locked, the selection
    ''' is cleared instead.
    ''' </summary>
    Private Sub Z_Bedehi_Z_Change(ByVal sender As Object) Handles Z_Bedehi.Z_Change
        If Z_Bedehi.Name_Table <> Nothing And Z_Bedehi.Val_ID > 0 And Z_Bedehi.Enabled Then
            If ID_Bedehi = Z_Bedehi.Val_ID Then Exit Sub
            ID_Bedehi = Z_Bedehi.Val_ID
            Dim Code_KH As Long = E_Data.Find_Data(Me, "Select Code_KH From " & Z_Bedehi.Name_Table & " Where " & Z_Bedehi.Name_Code & " = " & Z_Bedehi.ID)
            If Code_KH > 0 And Z_Khayer.Enabled Then
                Z_Khayer.ID = Code_KH
            Else
                Z_Bedehi.Clear()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Loads the K_Naghd row for TableCode into the controls. Save_Data writes the same columns, so
    ''' the two must change together.
    ''' </summary>
    Public Sub L_Data()

        Dim Tb As New DataTable
        If E_Data.Open_Data(Me, Tb, "Select * from K_Naghd Where Code_K_Naghd = " & Val(TableCode), True) = False Then Exit Sub

        ' A row that S_Pardakht references through Code_K_Naghd_CH is still shown, but both save
        ' buttons are disabled after the warning.
        If Val(E_Data.Find_Data(Me, "Select Code_S_Pardakht From S_Pardakht Where Code_K_Naghd_CH = " & Val(TableCode))) > 0 Then
            Call E_Error.MDL_MsgBox("این چک مورد استفاده قرار گرفته و قابل اصلاح نمی باشد", ESH_Error.Noe_Msgbox.Warning, "")
            CmdSave.Enabled = False
            cmdNew.Enabled = False
        End If



        Try
            With Tb
                ' With no matching row, the form keeps whatever the constructor filled in.
                If .Rows.Count = 0 Then Exit Sub

                ' Whether the current user may save is decided from the row's Level_U and
                ' Code_User. cmdNew is hidden whenever CmdSave is.
                CmdSave.Visible = Mdl_User_Level(.Rows(0).Item("Level_U"), .Rows(0).Item("Code_User"), False)
                If CmdSave.Visible = False Then cmdNew.Visible = False
                txtCode.Text = .Rows(0).Item("Code_K_Naghd")
                txtGhabz.Text = .Rows(0).Item("Code_Ghabz")
                Z_Date1.Text = .Rows(0).Item("Date_K_Naghd")
                Z_Khayer.ID = .Rows(0).Item("Code_KH")
                Z_Price.z_Price = .Rows(0).Item("Price_K_Naghd")
                Z_Hesab.ID = .Rows(0).Item("Code_HS")
                Z_SL_Monasebat.ID = .Rows(0).Item("Code_SL_Monasebat")
                txtMatn.Text = .Rows(0).Item("Matn_K_Naghd").ToString
                ' Null_Load is used on the nullable columns before they are assigned to selectors.
                Z_Madad.ID = E_Public.Null_Load(.Rows(0).Item("Code_MA"))
                Z_Hazine.ID = E_Public.Null_Load(.Rows(0).Item("Code_HS_HZ"))
                ' IS_Madad is ticked before CMB_Shive.SelectedIndex is restored below. Ticking it
                ' adds index 5, so a stored Noe_Pardakht of 5 can be selected.
                If Z_Madad.ID > 0 Then IS_Madad.Checked = True
                Z_Tahsildar.ID = E_Public.Null_Load(.Rows(0).Item("Code_KT"))
                If Z_Tahsildar.ID > 0 Then IS_Tahsil.Checked = True

                Code_KD_Ghabz_Old = 0
                ' Z_KD_Ghabz works with SN_KD_Ghabz, so the stored Code_KD_Ghabz is converted
                ' here, and Save_Data converts it back.
                Z_KD_Ghabz.ID = E_Data.Find_Data(Me, "Select SN_KD_Ghabz From KD_Ghabz Where Code_KD_Ghabz = " & Val(E_Public.Null_Load(.Rows(0).Item("Code_KD_Ghabz"))))
                If Z_KD_Ghabz.ID > 0 Then
                    Code_KD_Ghabz_Old = .Rows(0).Item("Code_KD_Ghabz")
                    IS_Ghabz.Checked = 1
                    ' Save_Data set this KD_Ghabz row's BGN to 3, so the default "BGN in(2)"
                    ' filter would hide it. The filter is widened to keep the row's own KD_Ghabz
                    ' selectable.
                    Z_KD_Ghabz.SQL = " AND (BGN in(2) OR Code_KD_Ghabz= " & .Rows(0).Item("Code_KD_Ghabz") & ") "
                End If
                ' The payment method is stored as the combo index, so this raises the layout
                ' handler for that method.
                CMB_Shive.SelectedIndex = .Rows(0).Item("Noe_Pardakht")
                Select Case CMB_Shive.SelectedIndex
                    Case 0
                        Z_Sandogh.ID = .Rows(0).Item("Code_SN")
                    Case 1
                        Z_Sandogh.ID = .Rows(0).Item("Code_SN")
                        Z_Bank.ID = E_Public.Null_Load(.Rows(0).Item("Code_Bank"))
                        txtFish.Text = .Rows(0).Item("Code_Fish")
                        Z_Date_Variz.Text = .Rows(0).Item("Date_Fish")

                    Case 2, 4
                        Z_Bank.ID = E_Public.Null_Load(.Rows(0).Item("Code_Bank"))
                        txtFish.Text = .Rows(0).Item("Code_Fish")
                        Z_Date_Variz.Text = .Rows(0).Item("Date_Fish")

                    ' For checks, the Code_Fish and Date_Fish columns hold the check number and
                    ' check date, the same way Save_Data writes them.
                    Case 3
                        Z_Sandogh.ID = E_Public.Null_Load(.Rows(0).Item("Code_SN"))
                        txtCheck.Text = .Rows(0).Item("Code_Fish")
                        Z_Date_Check.Text = .Rows(0).Item("Date_Fish")
                        txtHesab.Text = .Rows(0).Item("Code_Hesab")
                        Z_Price_Check.z_Price = .Rows(0).Item("Price_Check")
                        txtBank.Text = .Rows(0).Item("Bank")
                        Z_SL_Bank.ID = .Rows(0).Item("Code_SL_Bank")
                        Call Check_Check(False)
                End Select
                ' Each non-empty link column sets its CB_Bedehi index before Z_Bedehi.ID, because
                ' changing the index clears Z_Bedehi. If several columns were filled, the last one
                ' checked wins.
                If E_Public.Null_Load(.Rows(0).Item("Code_K_Taj")) <> Nothing Then
                    CB_Bedehi.SelectedIndex = 0
                    Z_Bedehi.ID = .Rows(0).Item("Code_K_Taj")
                    IS_Bedehi.Checked = True
                End If
                If E_Public.Null_Load(.Rows(0).Item("Code_K_Zebh")) <> Nothing Then
                    CB_Bedehi.SelectedIndex = 1
                    Z_Bedehi.ID = .Rows(0).Item("Code_K_Zebh")
                    IS_Bedehi.Checked = True
                End If
                If E_Public.Null_Load(.Rows(0).Item("Code_KHD")) <> Nothing Then
                    CB_Bedehi.SelectedIndex = 2
                    Z_Bedehi.ID = .Rows(0).Item("Code_KHD")
                    IS_Bedehi.Checked = True
                End If
                If E_Public.Null_Load(.Rows(0).Item("Code_K_Tahod")) <> Nothing Then
                    CB_Bedehi.SelectedIndex = 3
                    Z_Bedehi.ID = .Rows(0).Item("Code_K_Tahod")
                    IS_Bedehi.Checked = True
                End If
                ' A K_Ghabz link is also locked, so the user cannot change it on an edit.
                If E_Public.Null_Load(.Rows(0).Item("Code_K_Ghabz")) <> Nothing Then
                    CB_Bedehi.SelectedIndex = 4
                    Z_Bedehi.ID = .Rows(0).Item("Code_K_Ghabz")
                    IS_Bedehi.Checked = True
                    IS_Bedehi.Enabled = 0
                    Z_Bedehi.Enabled = 0
                    CB_Bedehi.Enabled = 0
                End If

                ' The user combo and the custom fields read their own columns from the same
                ' DataTable.
                Z_User_Combo1.L_Data(Tb)
                Z_Costume1.L_Data(Tb)


                ' Copy mode: the form keeps the loaded values but gets TableCode 0 and a fresh
                ' code, so the next save inserts.
                If IS_Copy Then
                    TableCode = 0
                    txtCode.Text = E_Data.Max_Data(Me, "K_Naghd", "Code_K_Naghd", 1)
                End If
                ' Runs last, so an ACC_BGN other than 1 hides and disables saving whatever the
                ' user-level check decided.
                If .Rows(0).Item("ACC_BGN") <> 1 Then
                    CmdSave.Visible = 0
                    cmdNew.Visible = 0
                    CmdSave.Enabled = False
                    cmdNew.Enabled = False

                End If
            End With
        Catch Ex As Exception
            ' Any exception while filling the controls is reported through E_Error.Error_Box,
            ' tagged with this form's Text.
            E_Error.Error_Box(Ex, Me, True, "L_Data_" & Text, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Builds the command for the current mode, fills every parameter the command can refer to, and
    ''' executes it. After that it updates the KD_Ghabz and K_Ghabz rows and handles SMS. It returns
    ''' True only after the main command succeeds; otherwise it falls off the end and returns False,
    ''' the Boolean default.
    ''' </summary>
    Private Function Save_Data() As Boolean
        E_Data.Get_Code_Tekrar(Me, txtCode.Text, "K_Naghd", "Code_K_Naghd", TableCode)
        Dim Cm_Cmd As String = Nothing

        ' The UPDATE is keyed on @STID, which holds the old TableCode, so Code_K_Naghd itself can
        ' be renumbered through @Code_K_Naghd.
        If TableCode > 0 Then
            Cm_Cmd = "UPDATE K_Naghd SET " &
                "Code_K_Naghd = @Code_K_Naghd ," &
                "Code_Ghabz = @Code_Ghabz ," &
                "Noe_Naghd = @Noe_Naghd ," &
                "Date_K_Naghd = @Date_K_Naghd ," &
                "Code_KH = @Code_KH ," &
                "Price_K_Naghd = @Price_K_Naghd ," &
                "Code_HS = @Code_HS ," &
                "Code_SL_Monasebat = @Code_SL_Monasebat ," &
                "Matn_K_Naghd = @Matn_K_Naghd ," &
                "Code_MA = @Code_MA ," &
                "Code_HS_HZ = @Code_HS_HZ ," &
                "Code_KT = @Code_KT  ," &
                "Noe_Pardakht = @Noe_Pardakht ," &
                "Code_SN = @Code_SN ," &
                "Code_Fish = @Code_Fish ," &
                "Date_Fish = @Date_Fish ," &
                "Code_SL_Bank=@Code_SL_Bank," &
                "Code_Bank = @Code_Bank ," &
                "Code_Hesab = @Code_Hesab ," &
                "Price_Check = @Price_Check ," &
                "Bank = @Bank ," &
                "Code_Shobe = @Code_Shobe ," &
                "BGN = @BGN ," &
                "Code_User = @Code_User ," &
                "Date_Update = Getdate() ," &
                "Save_Setting = @Save_Setting ," &
                "Level_U = @Level_U ," &
                "Code_K_Taj =@Code_K_Taj ," &
                "Code_K_Zebh =@Code_K_Zebh ," &
                "Code_KHD =@Code_KHD ," &
                "Code_K_Tahod =@Code_K_Tahod ," &
                "Code_K_Ghabz=@Code_K_Ghabz," &
                "Code_KD_Ghabz=@Code_KD_Ghabz " & Z_Costume1.S_Update & "  " &
                "WHERE Code_K_Naghd = @STID "
        ElseIf TableCode = 0 Then
            ' Date_Update comes from the server's GetDate(). Z_Costume1.S_Insert(True) adds to the
            ' column list, and S_Insert(False) adds the matching values.
            Cm_Cmd = "INSERT INTO K_Naghd("
            Cm_Cmd += "Code_K_Naghd ," &
                      "Code_Ghabz ," &
                      "Noe_Naghd ," &
                      "Date_K_Naghd ," &
                      "Code_KH ," &
                      "Price_K_Naghd ," &
                      "Code_HS ," &
                      "Code_SL_Monasebat ," &
                      "Matn_K_Naghd ," &
                      "Code_MA ," &
                      "Code_HS_HZ ," &
                      "Code_KT ," &
                      "Noe_Pardakht ," &
                      "Code_SN ," &
                      "Code_Fish ," &
                      "Date_Fish ," &
                      "Code_Bank ," &
                      "Code_Hesab ," &
                      "Price_Check," &
                      "Code_SL_Bank ," &
                      "Bank ," &
                      "Code_Shobe ," &
                      "BGN ," &
                      "Code_User ," &
                      "Date_Update ," &
                      "Save_Setting  ," &
                      "Level_U ," &
                      "Code_K_Taj ," &
                      "Code_K_Zebh ," &
                      "Code_KHD ," &
                      "Code_K_Tahod ," &
                      "Code_K_Ghabz," &
                      "Code_KD_Ghabz " & Z_Costume1.S_Insert(True)
            Cm_Cmd += ") Values ("
            Cm_Cmd += "@Code_K_Naghd ," &
             "@Code_Ghabz ," &
             "@Noe_Naghd ," &
             "@Date_K_Naghd ," &
             "@Code_KH ," &
             "@Price_K_Naghd ," &
             "@Code_HS ," &
             "@Code_SL_Monasebat ," &
             "@Matn_K_Naghd ," &
             "@Code_MA ," &
             "@Code_HS_HZ ," &
             "@Code_KT ," &
             "@Noe_Pardakht ," &
             "@Code_SN ," &
             "@Code_Fish ," &
             "@Date_Fish ," &
             "@Code_Bank ," &
             "@Code_Hesab ," &
             "@Price_Check," &
             "@Code_SL_Bank ," &
             "@Bank ," &
             "@Code_Shobe ," &
             "@BGN ," &
             "@Code_User ," &
             "GetDate() ," &
             "@Save_Setting ," &
             "@Level_U ," &
             "@Code_K_Taj ," &
             "@Code_K_Zebh ," &
             "@Code_KHD ," &
             "@Code_K_Tahod ," &
             "@Code_K_Ghabz," &
             "@Code_KD_Ghabz " & Z_Costume1.S_Insert(False)
            Cm_Cmd += ")"
        End If
        ' In batch mode this replaces any command built above. It inserts one K_Naghd row per
        ' listed K_Ghabz row, taking Code_KH, Price, Code_HS, Code_KT and Code_K_Ghabz from
        ' K_Ghabz. Codes are ROW_NUMBER plus @Code_K_Naghd: with txtCode 500 and K_Ghabz codes 7,
        ' 9 and 12, the new rows get 501, 502 and 503 in Code_K_Ghabz order.
        If IS_Multi Then
            Cm_Cmd = "INSERT INTO K_Naghd("
            Cm_Cmd += "Code_K_Naghd ,Code_Ghabz ,Noe_Naghd ,Date_K_Naghd ,Code_KH ,Price_K_Naghd ,Code_HS ,Code_SL_Monasebat ," &
                      "Matn_K_Naghd ,Code_MA,Code_HS_HZ ,Code_KT ,Noe_Pardakht ,Code_SN ,Code_Fish ,Date_Fish ,Code_Bank ," &
                      "Code_Hesab ,Price_Check ,Code_SL_Bank,Bank ,Code_Shobe ,BGN ," &
                      "Code_User ,Date_Update ,Save_Setting  ,Level_U ,Code_K_Taj ,Code_K_Zebh ," &
                      "Code_KHD ,Code_K_Tahod ,Code_K_Ghabz,Code_KD_Ghabz " & Z_Costume1.S_Insert(True)

            Cm_Cmd += ") Select "
            Cm_Cmd += "ROW_NUMBER() over (order by Code_K_Ghabz) + @Code_K_Naghd ,@Code_Ghabz ,@Noe_Naghd ,@Date_K_Naghd ,Code_KH ,Price,Code_HS ,@Code_SL_Monasebat ," &
                      "@Matn_K_Naghd ,@Code_MA,@Code_HS_HZ ,Code_KT ,@Noe_Pardakht ,@Code_SN ,@Code_Fish ,@Date_Fish ,@Code_Bank ," &
                      "@Code_Hesab ,@Price_Check ,@Code_SL_Bank,@Bank ,@Code_Shobe ,@BGN ," &
                      "@Code_User ,GetDate() ,@Save_Setting ,@Level_U ,@Code_K_Taj ,@Code_K_Zebh ," &
                      "@Code_KHD ,@Code_K_Tahod ,Code_K_Ghabz,@Code_KD_Ghabz " & Z_Costume1.S_Insert(False)
            Cm_Cmd += " From K_Ghabz Where Code_K_GHabz in(" & Code_Ghabz & ")"
        End If
        ' Every branch below adds all five link parameters and all eight payment parameters, so
        ' each command finds every @ name it refers to. A new column has to be added to every
        ' branch.
        Dim ESH_Parametr As New ESH.Data.Databank.ESH_ParametrCollection

        ' Only the UPDATE refers to @STID. The INSERT commands ignore it.
        ESH_Parametr.Add("@STID", SqlDbType.BigInt, TableCode)
        ESH_Parametr.Add("@Code_K_Naghd", SqlDbType.BigInt, txtCode.Z_Val)
        ESH_Parametr.Add("@Code_Ghabz", SqlDbType.BigInt, txtGhabz.Z_Val)
        ESH_Parametr.Add("@Date_K_Naghd", SqlDbType.VarChar, Z_Date1.Text)
        ESH_Parametr.Add("@Code_KH", SqlDbType.BigInt, Z_Khayer.ID)
        ESH_Parametr.Add("@Price_K_Naghd", SqlDbType.BigInt, Z_Price.z_Price)
        ESH_Parametr.Add("@Code_HS", SqlDbType.SmallInt, Z_Hesab.ID)
        ESH_Parametr.Add("@Code_SL_Monasebat", SqlDbType.BigInt, Z_SL_Monasebat.ID)
        ESH_Parametr.Add("@Matn_K_Naghd", SqlDbType.VarChar, txtMatn.Text)
        ' When IS_Madad is unticked, Nothing is passed instead of the selector's ID, so an old
        ' Z_Madad or Z_Hazine choice is not written. Z_Tahsildar works the same way with
        ' IS_Tahsil.
        ESH_Parametr.Add("@Code_MA", SqlDbType.BigInt, IIf(IS_Madad.Checked, Z_Madad.ID, Nothing), True)
        ESH_Parametr.Add("@Code_HS_HZ", SqlDbType.BigInt, IIf(IS_Madad.Checked, Z_Hazine.ID, Nothing), True)
        ESH_Parametr.Add("@Code_KT", SqlDbType.BigInt, IIf(IS_Tahsil.Checked, Z_Tahsildar.ID, Nothing), True)
        ' Converts the selected SN_KD_Ghabz back to its Code_KD_Ghabz. It stays 0 when IS_Ghabz is
        ' unticked, and the release step below relies on that.
        Dim Code_GB_Ghabz As Long
        If IS_Ghabz.Checked Then
            Code_GB_Ghabz = E_Data.Find_Data(Me, "Select Code_KD_Ghabz From KD_Ghabz Where SN_KD_Ghabz =" & Z_KD_Ghabz.Val_ID())
        End If

        ESH_Parametr.Add("@Code_KD_Ghabz", SqlDbType.BigInt, IIf(IS_Ghabz.Checked, Code_GB_Ghabz, Nothing), True)


        ' Only the chosen link column receives Z_Bedehi.ID, and the other four get Nothing.
        ' @Noe_Naghd is derived from the same choice. Without a link, all five are Nothing and the
        ' type is K_Naghd.
        If IS_Bedehi.Checked Then
            Select Case CB_Bedehi.SelectedIndex
                Case 0
                    ESH_Parametr.Add("@Code_K_Taj", SqlDbType.BigInt, Z_Bedehi.ID)
                    ESH_Parametr.Add("@Code_K_Zebh", SqlDbType.BigInt, Nothing, True)
                    ESH_Parametr.Add("@Code_KHD", SqlDbType.BigInt, Nothing, True)
                    ESH_Parametr.Add("@Code_K_Tahod", SqlDbType.BigInt, Nothing, True)
                    ESH_Parametr.Add("@Code_K_Ghabz", SqlDbType.BigInt, Nothing, True)
                    ESH_Parametr.Add("@Noe_Naghd", SqlDbType.TinyInt, Z_SH.Noe_SMA.K_Taj)
                Case 1
                    ESH_Parametr.Add("@Code_K_Zebh", SqlDbType.BigInt, Z_Bedehi.ID)
                    ESH_Parametr.Add("@Code_K_Taj", SqlDbType.BigInt, Nothing, True)
                    ESH_Parametr.Add("@Code_KHD", SqlDbType.BigInt, Nothing, True)
                    ESH_Parametr.Add("@Code_K_Tahod", SqlDbType.BigInt, Nothing, True)
                    ESH_Parametr.Add("@Code_K_Ghabz", SqlDbType.BigInt, Nothing, True)
                    ESH_Parametr.Add("@Noe_Naghd", SqlDbType.TinyInt, Z_SH.Noe_SMA.K_Zebh)
                Case 2
                    ESH_Parametr.Add("@Code_KHD", SqlDbType.BigInt, Z_Bedehi.ID)
                    ESH_Parametr.Add("@Code_K_Taj", SqlDbType.BigInt, Nothing, True)
                    ESH_Parametr.Add("@Code_K_Zebh", SqlDbType.BigInt, Nothing, True)
                    ESH_Parametr.Add("@Code_K_Tahod", SqlDbType.BigInt, Nothing, True)
                    ESH_Parametr.Add("@Code_K_Ghabz", SqlDbType.BigInt, Nothing, True)
                    ESH_Parametr.Add("@Noe_Naghd", SqlDbType.TinyInt, Z_SH.Noe_SMA.K_Khadamat)
                Case 3
                    ESH_Parametr.Add("@Code_K_Tahod", SqlDbType.BigInt, Z_Bedehi.ID)
                    ESH_Parametr.Add("@Code_K_Taj", SqlDbType.BigInt, Nothing, True)
                    ESH_Parametr.Add("@Code_K_Zebh", SqlDbType.BigInt, Nothing, True)
                    ESH_Parametr.Add("@Code_KHD", SqlDbType.BigInt, Nothing, True)
                    ESH_Parametr.Add("@Code_K_Ghabz", SqlDbType.BigInt, Nothing, True)
                    ESH_Parametr.Add("@Noe_Naghd", SqlDbType.TinyInt, Z_SH.Noe_SMA.K_Tahod)

                Case 4
                    ESH_Parametr.Add("@Code_K_Ghabz", SqlDbType.BigInt, Z_Bedehi.ID)
                    ESH_Parametr.Add("@Code_K_Taj", SqlDbType.BigInt, Nothing, True)
                    ESH_Parametr.Add("@Code_K_Zebh", SqlDbType.BigInt, Nothing, True)
                    ESH_Parametr.Add("@Code_KHD", SqlDbType.BigInt, Nothing, True)
                    ESH_Parametr.Add("@Code_K_Tahod", SqlDbType.BigInt, Nothing, True)
                    ESH_Parametr.Add("@Noe_Naghd", SqlDbType.TinyInt, Z_SH.Noe_SMA.K_Ghabz)
            End Select

        Else
            ESH_Parametr.Add("@Code_K_Taj", SqlDbType.BigInt, Nothing, True)
            ESH_Parametr.Add("@Code_K_Zebh", SqlDbType.BigInt, Nothing, True)
            ESH_Parametr.Add("@Code_KHD", SqlDbType.BigInt, Nothing, True)
            ESH_Parametr.Add("@Code_K_Tahod", SqlDbType.BigInt, Nothing, True)
            ESH_Parametr.Add("@Code_K_Ghabz", SqlDbType.BigInt, Nothing, True)
            ESH_Parametr.Add("@Noe_Naghd", SqlDbType.TinyInt, Z_SH.Noe_SMA.K_Naghd)

        End If

        ' The combo index itself is stored, so the order of CMB_Shive's items is part of the
        ' stored data, and L_Data restores it by the same index.
        ESH_Parametr.Add("@Noe_Pardakht", SqlDbType.TinyInt, CMB_Shive.SelectedIndex)

        Select Case CMB_Shive.SelectedIndex
            Case 0
                ESH_Parametr.Add("@Code_SN", SqlDbType.SmallInt, Z_Sandogh.ID)
                ESH_Parametr.Add("@Code_Fish", SqlDbType.VarChar, Nothing, True)
                ESH_Parametr.Add("@Date_Fish", SqlDbType.VarChar, Nothing, True)
                ESH_Parametr.Add("@Code_Bank", SqlDbType.SmallInt, Nothing, True)
                ESH_Parametr.Add("@Code_Hesab", SqlDbType.VarChar, Nothing, True)
                ESH_Parametr.Add("@Price_Check", SqlDbType.BigInt, Nothing, True)
                ESH_Parametr.Add("@Bank", SqlDbType.VarChar, Nothing, True)
                ESH_Parametr.Add("@Code_SL_Bank", SqlDbType.BigInt, Nothing, True)
            Case 1
                ESH_Parametr.Add("@Code_SN", SqlDbType.SmallInt, Z_Sandogh.ID)
                ESH_Parametr.Add("@Code_Fish", SqlDbType.VarChar, txtFish.Z_Val())
                ESH_Parametr.Add("@Date_Fish", SqlDbType.VarChar, Z_Date_Variz.Text)
                ESH_Parametr.Add("@Code_Bank", SqlDbType.SmallInt, Z_Bank.ID)
                ESH_Parametr.Add("@Code_Hesab", SqlDbType.VarChar, Nothing, True)
                ESH_Parametr.Add("@Price_Check", SqlDbType.BigInt, Nothing, True)
                ESH_Parametr.Add("@Bank", SqlDbType.VarChar, Nothing, True)
                ESH_Parametr.Add("@Code_SL_Bank", SqlDbType.BigInt, Nothing, True)
            Case 2, 4
                ESH_Parametr.Add("@Code_Bank", SqlDbType.SmallInt, Z_Bank.ID)
                ESH_Parametr.Add("@Code_Fish", SqlDbType.VarChar, txtFish.Z_Val())
                ESH_Parametr.Add("@Date_Fish", SqlDbType.VarChar, Z_Date_Variz.Text)
                ESH_Parametr.Add("@Code_SN", SqlDbType.SmallInt, Nothing, True)
                ESH_Parametr.Add("@Code_Hesab", SqlDbType.VarChar, Nothing, True)
                ESH_Parametr.Add("@Price_Check", SqlDbType.BigInt, Nothing, True)
                ESH_Parametr.Add("@Bank", SqlDbType.VarChar, Nothing, True)
                ESH_Parametr.Add("@Code_SL_Bank", SqlDbType.BigInt, Nothing, True)

            Case 3
                ESH_Parametr.Add("@Code_SN", SqlDbType.SmallInt, Z_Sandogh.ID)
                ' The check number and date go into Code_Fish and Date_Fish. Check_Check finds
                ' earlier uses of a check by these columns together with Noe_Pardakht = 3.
                ESH_Parametr.Add("@Code_Fish", SqlDbType.VarChar, txtCheck.Z_Val())
                ESH_Parametr.Add("@Date_Fish", SqlDbType.VarChar, Z_Date_Check.Text)
                ESH_Parametr.Add("@Code_Hesab", SqlDbType.VarChar, txtHesab.Text)
                ESH_Parametr.Add("@Price_Check", SqlDbType.BigInt, Z_Price_Check.z_Price)
                ESH_Parametr.Add("@Bank", SqlDbType.VarChar, txtBank.Text)
                ESH_Parametr.Add("@Code_Bank", SqlDbType.SmallInt, Nothing, True)
                ESH_Parametr.Add("@Code_SL_Bank", SqlDbType.BigInt, Z_SL_Bank.ID, True)
            Case 5
                ESH_Parametr.Add("@Code_SN", SqlDbType.SmallInt, Nothing, True)
                ESH_Parametr.Add("@Code_Fish", SqlDbType.VarChar, Nothing, True)
                ESH_Parametr.Add("@Date_Fish", SqlDbType.VarChar, Nothing, True)
                ESH_Parametr.Add("@Code_Bank", SqlDbType.SmallInt, Nothing, True)
                ESH_Parametr.Add("@Code_Hesab", SqlDbType.VarChar, Nothing, True)
                ESH_Parametr.Add("@Price_Check", SqlDbType.BigInt, Nothing, True)
                ESH_Parametr.Add("@Bank", SqlDbType.VarChar, Nothing, True)
                ESH_Parametr.Add("@Code_SL_Bank", SqlDbType.BigInt, Nothing, True)

        End Select

        ' The K_Naghd row is always written with BGN 1.
        ESH_Parametr.Add("@BGN", SqlDbType.TinyInt, 1)
        Z_User_Combo1.Save_Data(ESH_Parametr, "@Code_User")
        Z_Costume1.Save_Data(ESH_Parametr)

        ' On success, the log is written first and then the dependent rows are updated. Whether
        ' those later statements succeed does not change the True result.
        If E_Data.ExecuteNonquery(Me, Cm_Cmd, CommandType.Text, ESH_Parametr.Params, True) Then
            User_Log_Save(txtCode.Z_Val, Text, TableCode)


            Dim ESH_Parametr2 As New ESH.Data.Databank.ESH_ParametrCollection

            ' The linked KD_Ghabz row gets this receipt's date, text and amount and is set to BGN
            ' 3, which takes it out of the default "BGN in(2)" list.
            If IS_Ghabz.Checked Then
                Cm_Cmd = "UPDATE KD_Ghabz SET " &
                              "Date_KD_Tasvie=@Date_KD_Tasvie," &
                              "Matn_KD_Tasvie=@Matn_KD_Tasvie," &
                              "Price_KD_Ghabz=@Price_KD_Ghabz," &
                              "BGN=@BGN," &
                              "Code_User=@Code_User," &
                              "Date_Update=Getdate()," &
                              "Save_Setting=@Save_Setting " &
                              "WHERE Code_KD_Ghabz = @STID "

                ESH_Parametr2.Add("@STID", SqlDbType.BigInt, Code_GB_Ghabz)
                ESH_Parametr2.Add("@Date_KD_Tasvie", SqlDbType.VarChar, Z_Date1.Text)
                ESH_Parametr2.Add("@Matn_KD_Tasvie", SqlDbType.VarChar, txtMatn.Text)
                ESH_Parametr2.Add("@Price_KD_Ghabz", SqlDbType.BigInt, Z_Price.z_Price)
                ESH_Parametr2.Add("@BGN", SqlDbType.TinyInt, 3)
                Z_User_Combo1.Save_Data(ESH_Parametr2, "@Code_User")

                If E_Data.ExecuteNonquery(Me, Cm_Cmd, CommandType.Text, ESH_Parametr2.Params, True) Then

                End If
            End If
            ' Releases the previous KD_Ghabz row when an edit changed or dropped the link. For
            ' example, if the row loaded with 40 and now links 55, or nothing (0), row 40 is reset
            ' to BGN 2, price 0 and a null date, which makes it selectable again.
            If TableCode > 0 AndAlso Code_KD_Ghabz_Old > 0 AndAlso Not Code_KD_Ghabz_Old = Code_GB_Ghabz Then
                E_Data.ExecuteNonquery(Me, "Update KD_Ghabz SET Date_KD_Tasvie=null,Price_KD_Ghabz=0,BGN =2 WHERE Code_KD_Ghabz = " & Code_KD_Ghabz_Old)
            End If

            ' ESH_Parametr2 is reused for the K_Ghabz updates. When IS_Ghabz was ticked it also
            ' still holds the KD_Ghabz parameters.
            ESH_Parametr2.Add("@Date_K_Ghabz_V", SqlDbType.VarChar, Z_Date1.Text)
            ESH_Parametr2.Add("@Code_User_V", SqlDbType.BigInt, E_User.z_User.Code_User)
            ESH_Parametr2.Add("@Code_Ghabz", SqlDbType.BigInt, Z_Bedehi.Val_ID)
            ESH_Parametr2.Add("@Price", SqlDbType.BigInt, Z_Price.z_Price)


            ' Batch follow-up: all listed K_Ghabz rows get BGN 9 with the date and current user. A
            ' temporary view then lists the Code_KH of the new K_Naghd rows with a mobile number
            ' longer than three characters. frm_SMS_All is opened over that view, and the view is
            ' removed with Del_Filde when MDL_Form_Load returns.
            If IS_Multi Then
                If E_Data.ExecuteNonquery(Me, "Update K_Ghabz Set BGN = 9,Date_K_Ghabz_V =@Date_K_Ghabz_V,Code_User_V=@Code_User_V Where Code_K_Ghabz in(" & Code_Ghabz & ")", CommandType.Text, ESH_Parametr2.Params, True) Then
                    Dim TMP_K_Naghd As String = E_Public.Get_TMP_Name("C_SMS_", False)
                    Dim TmpSQL As String = "Select K.Code_KH as Code_SMS,dbo.Get_Child(K.Code_SL_Onvan) as Onvan ,  K.Name_KH + ' ' + K.Fame_KH as Name_SMS, K.Mobile,Code_K_Naghd as Code_SMS2," & 15 & " as Noe_Form From K_Naghd Inner Join K_Khayer K On K.Code_KH = K_Naghd.Code_KH Where len(K.Mobile) > 3 AND  Code_K_Ghabz  in(" & Code_Ghabz & ")"


                    ' The view name comes from E_Public.Get_TMP_Name with the "C_SMS_" prefix, and
                    ' the view must exist before frm_SMS_All is given that name.
                    If E_Data.ExecuteNonquery(Me, " Create View " & TMP_K_Naghd & " AS " & TmpSQL) Then
                        Dim MST_SMS() As Magic_SMS
                        MST_SMS = Mdls_SMS.MDL_SMS_Set_List(Z_SH.Noe_SMA.K_Naghd)

                        Call MDL_Form_Load(Me, New ESH.SMS.frm_SMS_All(TMP_K_Naghd, My.Forms.MdiMainForm.Z_SMS1, MST_SMS, Nothing, Nothing), True, True)
                        E_Data.ExecuteNonquery(Me, " Del_Filde " & TMP_K_Naghd)
                    End If
                End If
            Else
                ' In single mode, only a K_Ghabz link updates its K_Ghabz row, and that update
                ' also writes this receipt's amount into its Price.
                If CB_Bedehi.SelectedIndex = 4 Then
                    E_Data.ExecuteNonquery(Me, "Update K_Ghabz Set BGN = 9,Date_K_Ghabz_V =@Date_K_Ghabz_V,Code_User_V=@Code_User_V,Price=@Price Where Code_K_Ghabz = @Code_Ghabz", CommandType.Text, ESH_Parametr2.Params, True)
                End If

                ' For a new row, TableCode is still 0 here, and the saved code is passed
                ' separately as txtCode.Z_Val.
                Mdls_SMS.MDL_SMS_Send_Save(Me, TableCode, Z_SH.Noe_SMA.K_Naghd, txtCode.Z_Val, Nothing, True, False)

            End If
            Return True
        End If
    End Function
    ''' <summary>
    ''' Leaving the check number runs the lookup with a prompt. Switching to the check method and
    ''' L_Data run it without one.
    ''' </summary>
    Private Sub txtCheck_Z_Keylost(ByVal Sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) _
        Handles txtCheck.Z_Keylost
        Call Check_Check(True)
    End Sub
    ''' <summary>
    ''' For the check method, looks for other K_Naghd rows that used the same check number. It shows
    ''' the check amount (Z_Price1), the sum already recorded (Z_Price2) and what remains
    ''' (Z_Price3). Returns True for an empty check number or when the user accepts the copied
    ''' details, and False otherwise. The callers in this form discard the result.
    ''' </summary>
    Private Function Check_Check(ByVal is_MSGBox As Boolean) As Boolean
        If txtCheck.Z_Val = Nothing Then Return True
        If CMB_Shive.SelectedIndex = 3 Then
            Dim Percent As String
            Dim Price_Check As Double = 0
            Dim Bank As String = ""
            Dim Hesab As String = ""
            Dim Date_Check As String = ""
            ' Single quotes are doubled so that the check number stays a valid SQL literal.
            Dim Code_Check As String = CStr(txtCheck.Z_Val).Replace("'", "''")
            ' Percent receives the matched Code_Fish, and the other columns arrive by reference.
            ' The test against 0 compares that value numerically.
            Percent = E_Data.Find_Dual_Data(Me, "Select Code_Fish,Price_Check,Bank,Code_Hesab,Date_Fish From K_Naghd Where Noe_Pardakht = 3 AND  Code_K_Naghd <> " & TableCode & " AND Code_Fish = '" & Code_Check & "'", Price_Check, Bank, Hesab, Date_Check)
            If Percent > 0 Then
                GRP_Check.Visible = True
                Z_Price1.z_Price = Price_Check
                Z_Price2.z_Price = Val(E_Data.Find_Data(Me, "Select Sum(Price_K_Naghd) From K_Naghd Where Noe_Pardakht = 3 AND Code_K_Naghd <> " & TableCode & " AND Code_Fish = '" & Code_Check & "'"))
                ' Remaining amount, for example a 10,000,000 check with 6,000,000 already recorded
                ' leaves 4,000,000.
                Z_Price3.z_Price = Z_Price1.z_Price - Z_Price2.z_Price
                If is_MSGBox = True Then
                    Dim MSGG As String = "این چک به مبلغ " & Price_Check & " ریال " & vbNewLine
                    MSGG &= "در مورخه " & Date_Check & vbNewLine
                    MSGG &= "از بانک " & Bank & vbNewLine
                    MSGG &= "ثبت شده است, مایل به ذخیره هستید؟"
                    ' Answering Yes copies the stored account, date, bank and check amount into
                    ' the form, so every use of a check carries the same details.
                    If E_Error.MDL_MsgBox(MSGG, ESH_Error.Noe_Msgbox.Yes_No, "ذخیره چک") = MsgBoxResult.Yes Then
                        txtHesab.Text = Hesab
                        Z_Date_Check.Text = Date_Check
                        txtBank.Text = Bank
                        Z_Price_Check.z_Price = Price_Check
                        Return True
                    Else
                        Return False
                    End If

                End If
            End If
            Return False
        End If
        Return False
    End Function


    ''' <summary>
    ''' A chosen KD_Ghabz brings its Code_KT into Z_Tahsildar and locks the collector choice when
    ''' one is found. This handler never unlocks it; the cmdNew path re-enables IS_Tahsil.
    ''' </summary>
    Private Sub Z_KD_Ghabz_Z_Change(ByVal sender As Object) Handles Z_KD_Ghabz.Z_Change
        If Z_KD_Ghabz.Value > 0 Then
            Z_Tahsildar.Value = E_Data.Find_Data(Me, "SELECT Code_KT FROM KD_Ghabz WHERE SN_KD_Ghabz = " & Z_KD_Ghabz.Value)
            If Z_Tahsildar.Value > 0 Then
                IS_Tahsil.Checked = True
                IS_Tahsil.Enabled = False
                Z_Tahsildar.Enabled = False
            End If
        End If
    End Sub

End Class

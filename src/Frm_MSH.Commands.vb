' Command handlers for a list form whose behaviour depends on Noe_form, so one grid, MSH, shows
' and edits many record kinds. New and Edit both go through SMN, which builds the editor form for
' the current kind and reloads the grid through SMA when the editor returns Yes. Delete runs
' kind-specific guards and follow-up updates around E_Data.MsgBox_Delete, then also calls SMA. SMA
' calls one loader per kind, then rebuilds the find list and restores the selected row. Column 0
' of the current grid row holds the record code that each command reads, and CMS_Opening and
' IS_Editable keep menu items and buttons in step with the handlers' Visible checks.
Imports ESH.Error
Imports ESH.Error.Language.Resources
Imports ESH.Error.Language
Imports ESH.Tools


Partial Public Class Frm_MSH
    Inherits ESH.Tools.Form

    ''' <summary>
    ''' Table name and key column of the record kind being shown. cmdDelete passes both to the
    ''' user-level check and to MsgBox_Delete, so they must be set for the current kind before a
    ''' delete is attempted.
    ''' </summary>
    Dim MainTableName$, MainCodeName$


    ''' <summary>
    ''' Deletes the selected record after permission checks. Linked receipt codes are read first
    ''' because they can no longer be looked up once the row is gone, and the settlement on those
    ''' receipts is undone afterwards. A failed guard or a declined prompt leaves the data
    ''' untouched.
    ''' </summary>
    Public Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        ' A hidden button turns the command off, even when this public handler is reached some
        ' other way (see IS_Editable).
        If Not cmdDelete.Visible Then Exit Sub
        If MSH.RowCount < 1 Then Exit Sub
        ' Column 0 holds the record code; zero or a negative value means no real record is
        ' selected.
        If MSH.CurrentValue(0) <= 0 Then Exit Sub
        If Not E_User.Mdl_User_Delete Then Exit Sub
        ' This form permission is checked for every kind, in addition to the general delete
        ' permission above.
        If Not E_User.Mdl_User_FormS("Delete_K_Naghd", True) Then Exit Sub

        ' Codes of linked receipts. Val turns a non-numeric lookup result into 0, which later
        ' skips the matching update. Code_K_Ghabz is filled only for K_Naghd, so it stays 0 for
        ' the other kinds.
        Dim Code_KD_Ghabz&, Code_K_Ghabz&

        If Noe_form = Z_SH.Noe_SMA.K_Naghd Then
            ' Both lookups must run before MsgBox_Delete removes the row they read from.
            Code_KD_Ghabz = Val(E_Data.Find_Data(Me, "Select Code_KD_Ghabz From K_Naghd Where Code_K_Naghd =" & Val(MSH.CurrentDataRow(0)) & ""))
            Code_K_Ghabz = Val(E_Data.Find_Data(Me, "Select Code_K_Ghabz From K_Naghd Where Code_K_Naghd =" & Val(MSH.CurrentDataRow(0)) & ""))
            ' A linked K_Ghabz means the delete will change that receipt's state, so the user must
            ' answer Yes to continue.
            If Code_K_Ghabz > 0 Then
                If E_Error.MDL_MsgBox("برای این کمک نقدی قبض مشارکت صادر شده مایل به تغییر وضعیت قبض مشارکت هستید؟", ESH_Error.Noe_Msgbox.msgQh_yesno, "", 0) <> MsgBoxResult.Yes Then Exit Sub
            End If
        End If

        ' Havale and Khadamat records link only to a KD_Ghabz receipt, each through its own table
        ' and key column.
        If Noe_form = Z_SH.Noe_SMA.K_Havale Then Code_KD_Ghabz = Val(E_Data.Find_Data(Me, "Select Code_KD_Ghabz From K_Havale Where Code_KA =" & Val(MSH.CurrentDataRow(0)) & ""))
        If Noe_form = Z_SH.Noe_SMA.K_Khadamat Then Code_KD_Ghabz = Val(E_Data.Find_Data(Me, "Select Code_KD_Ghabz From S_Khadamat Where Code_KHD =" & Val(MSH.CurrentDataRow(0)) & ""))

        If Noe_form = Z_SH.Noe_SMA.S_Check_Daste Then
            ' Counts checks in the batch that a payment or a cash record already uses. A batch
            ' with even one such check, for example C = 2, is refused with a message showing the
            ' count.
            Dim C# = Val(E_Data.Find_Data(Me, "Select Count(*) From S_Check Where Code_S_Daste =" & Val(MSH.CurrentDataRow(0)) & " AND (Code_S_Pardakht > 0 OR Code_M_Naghd > 0)"))
            If C > 0 Then
                E_Error.MDL_MsgBox(String.Format("تعداد {0} برگه چک مورد استفاده قرار گرفته و قابل حذف نمی باشد", C), ESH_Error.Noe_Msgbox.msgStop, "", 0)
                Exit Sub
            End If
        End If
        ' Record-level permission for this specific code, using the kind's table and key fields.
        If Not Mdl_User_Level(Me, MainTableName, MainCodeName, Val(MSH.CurrentDataRow(0))) Then Exit Sub

        ' The follow-up updates, the log entry and the reload run only when MsgBox_Delete returns
        ' True.
        If Not E_Data.MsgBox_Delete(Me, MainTableName, MainCodeName, Val(MSH.CurrentDataRow(0)), "", "", True, False) Then
            Exit Sub
        End If

        Select Case Noe_form
            Case Z_SH.Noe_SMA.K_Naghd, Z_SH.Noe_SMA.K_Khadamat, Z_SH.Noe_SMA.K_Havale
                ' Resets the linked KD_Ghabz to unsettled: no settlement date, price 0 and BGN 2.
                If Code_KD_Ghabz > 0 Then E_Data.ExecuteNonquery(Me, "Update KD_Ghabz SET Date_KD_Tasvie=null,Price_KD_Ghabz=0,BGN =2 WHERE Code_KD_Ghabz = " & Code_KD_Ghabz)
                ' Returns the linked K_Ghabz to BGN 1 and clears its V date and user.
                If Code_K_Ghabz > 0 Then E_Data.ExecuteNonquery(Me, "Update K_Ghabz Set BGN = 1,Date_K_Ghabz_V =NULL,Code_User_V=NULL Where Code_K_Ghabz = " & Code_K_Ghabz)
            Case Z_SH.Noe_SMA.AN_Send, Z_SH.Noe_SMA.AN_Recive
                ' Attachments of sent and received items are matched on ID_Data against the record
                ' code.
                Atach_Delete(Me, MainTableName, Val(MSH.CurrentDataRow(0)), "ID_Data")
            Case Z_SH.Noe_SMA.M_Madad
                ' Person attachments are matched on the leading characters of ID_Data, as many as
                ' the code has digits. For code 123 the expression passed is Left(ID_Data,
                ' Len(123)), which is the first three characters.
                Atach_Delete(Me, "M_Afrad", Val(MSH.CurrentDataRow(0)), "Left(ID_Data, Len(" & Val(MSH.CurrentDataRow(0)) & "))")
                Atach_Delete(Me, "M_Afrad_Finger", Val(MSH.CurrentDataRow(0)), "Left(ID_Data, Len(" & Val(MSH.CurrentDataRow(0)) & "))")
        End Select

        ' The log entry and the reload happen only after every earlier step has passed.
        E_Public.User_Log(ESH.Public.User.ZS_User_Log.DEL, Val(MSH.CurrentDataRow(0)), Me.Text)
        Call SMA()
    End Sub
   
    ''' <summary>
    ''' Mirrors the buttons into the context menu: an item is hidden when its button is disabled or
    ''' hidden. Items are only ever hidden here and never shown again, so a hidden item stays hidden
    ''' on later openings.
    ''' </summary>
    Private Sub CMS_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles CMS.Opening
        If Not CmdEdit.Enabled Or Not CmdEdit.Visible Then TMI_Edit.Visible = False
        If Not CmdNew.Enabled Or Not CmdNew.Visible Then TMI_New.Visible = False
        If Not cmdDelete.Enabled Or Not cmdDelete.Visible Then TMI_Delet.Visible = False
        If Not cmdPrint.Enabled Or Not cmdPrint.Visible Then TMI_Print.Visible = False
        If Not cmdKartex.Enabled Or Not cmdKartex.Visible Then TMI_Kartex.Visible = False
        If Not cmdVOIP.Enabled Or Not cmdVOIP.Visible Then TMI_Voip.Visible = False
        ' Runs on each opening, so the Kartex item follows any change to the button's caption.
        TMI_Kartex.Text = cmdKartex.Text
    End Sub

    ''' <summary>
    ''' Calling SMN without a code opens an empty editor for a new record.
    ''' </summary>
    Public Sub CmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdNew.Click
        If Not CmdNew.Visible Then Exit Sub
        If Not E_User.Mdl_User_New Then Exit Sub
        Call SMN()

    End Sub

    ''' <summary>
    ''' Opens the editor for the selected record, after the same selection guards that delete uses.
    ''' </summary>
    Public Sub CmdEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdEdit.Click
        If Not CmdEdit.Visible Then Exit Sub
        If MSH.RowCount < 1 Then Exit Sub
        If MSH.CurrentValue(0) <= 0 Then Exit Sub
        If Not E_User.Mdl_User_Edit Then Exit Sub
        ' The wait indicator stays up until SMN returns, which covers the editor's MDL_Form_Load
        ' call and any reload.
        E_Public.Mdl_Wait(Me, "لطفا چند لحظه صبر كنيد...")
        Call SMN(Val(MSH.CurrentDataRow(0)))
        E_Public.Mdl_Wait_Remove(Me)
    End Sub
    ''' <summary>
    ''' Builds the editor form for Noe_form. Edit_Code 0 means a new record and a positive code
    ''' means the record to edit. Is_Load is set per kind and passed unchanged to MDL_Form_Load.
    ''' </summary>
    Public Sub SMN(Optional ByVal Edit_Code& = 0)
        Dim KD_Form As Object = Nothing
        Dim Is_Load As Boolean = False
        Select Case Noe_form
            Case Z_SH.Noe_SMA.ST_Taghvim : KD_Form = New Frm_ST_Taghvim(Edit_Code, Nothing)
            Case Z_SH.Noe_SMA.User_Setting : KD_Form = New Frm_ST_User(Edit_Code, False)
            Case Z_SH.Noe_SMA.SMS_Panel : KD_Form = New ESH.SMS.frm_SMS_Panel(Edit_Code, Nothing, 0)
            Case Z_SH.Noe_SMA.FTP_Server : KD_Form = New ESH.Tools.frm_FTP_Server(Edit_Code) : Is_Load = True
            Case Z_SH.Noe_SMA.S_Hesab : KD_Form = New Frm_S_Hesab(Edit_Code) : Is_Load = True
            Case Z_SH.Noe_SMA.S_Sandogh : KD_Form = New Frm_S_Sandogh(Edit_Code) : Is_Load = True
            Case Z_SH.Noe_SMA.S_Bank : KD_Form = New Frm_S_Bank(Edit_Code) : Is_Load = True
            Case Z_SH.Noe_SMA.S_Tahsildar : KD_Form = New Frm_S_Tahsildar(Edit_Code) : Is_Load = True
            Case Z_SH.Noe_SMA.S_Shobe : KD_Form = New Frm_S_Shobe(Edit_Code) : Is_Load = True
            Case Z_SH.Noe_SMA.S_Dore : KD_Form = New Frm_S_Dore(Edit_Code)
            Case Z_SH.Noe_SMA.S_Khadamat_List : KD_Form = New Frm_S_Khadamat_List(Edit_Code)
            Case Z_SH.Noe_SMA.S_SMS_Setting_Send : KD_Form = New Frm_S_SMS_Setting(Edit_Code)
            Case Z_SH.Noe_SMA.S_Anbar : KD_Form = New Frm_A_Anbar(Edit_Code)
            Case Z_SH.Noe_SMA.S_Pardakht : KD_Form = New Frm_S_Pardakht(Edit_Code, False) : Is_Load = True
            Case Z_SH.Noe_SMA.S_Pardakht_Check : KD_Form = New Frm_S_Check(Edit_Code, 0)
            Case Z_SH.Noe_SMA.S_Maly_Check : KD_Form = New Frm_S_Maly_Check(Edit_Code)
            Case Z_SH.Noe_SMA.S_Check_Daste : KD_Form = New Frm_S_Check_Daste(Edit_Code)
            Case Z_SH.Noe_SMA.S_Costume_View : KD_Form = New frm_S_Costume_View(Edit_Code)

            Case Z_SH.Noe_SMA.AN_Send : KD_Form = New Frm_AN_Send(Edit_Code, True)
            Case Z_SH.Noe_SMA.AN_Recive : KD_Form = New Frm_AN_Recive(Edit_Code, True)
            Case Z_SH.Noe_SMA.AN_Contact : KD_Form = New Frm_AN_Contact(Edit_Code)

            Case Z_SH.Noe_SMA.S_Note : KD_Form = New Frm_R_Note("", Edit_Code, True)
            ' Contacts are created against the K_Khayer kind rather than the current kind.
            Case Z_SH.Noe_SMA.S_Tamas : KD_Form = New Frm_R_Tamas(Edit_Code, Z_SH.Noe_SMA.K_Khayer, 0)

            Case Z_SH.Noe_SMA.H_Hamayesh : KD_Form = New Frm_H_Hamayesh(Edit_Code)

            ' Three Khayer list kinds share one editor.
            Case Z_SH.Noe_SMA.K_Khayer, Z_SH.Noe_SMA.K_Khayer_KM, Z_SH.Noe_SMA.K_Khayer_A : KD_Form = New Frm_K_Khayer(Edit_Code) : Is_Load = True
            Case Z_SH.Noe_SMA.K_Sandogh : KD_Form = New Frm_K_Sandogh(Edit_Code) : Is_Load = True
            Case Z_SH.Noe_SMA.K_Takhlie : KD_Form = New Frm_K_Takhlie(Edit_Code, Frm_K_Takhlie.Enum_Noe_Takhlie.Takhlie) : Is_Load = True
            Case Z_SH.Noe_SMA.K_Naghd : KD_Form = New Frm_K_Naghd(Edit_Code, False) : Is_Load = True
            ' The Khadamat editor receives the main menu item's caption and the current kind.
            Case Z_SH.Noe_SMA.K_Khadamat : KD_Form = New Frm_S_Khadamat(MdiMainForm.Mt_K_Khadamat.Text, Noe_form, Edit_Code) : Is_Load = True
            Case Z_SH.Noe_SMA.K_Havale : KD_Form = New Frm_K_Havale(Edit_Code) : Is_Load = True
            Case Z_SH.Noe_SMA.K_Tahod : KD_Form = New Frm_K_Tahod(Edit_Code, False) : Is_Load = True
            Case Z_SH.Noe_SMA.K_Tahod_M : KD_Form = New Frm_K_Tahod_M(Edit_Code) : Is_Load = True
            Case Z_SH.Noe_SMA.K_Tahod_H : KD_Form = New Frm_K_Tahod_H(Edit_Code, False) : Is_Load = True
            Case Z_SH.Noe_SMA.K_Other : KD_Form = New Frm_K_Other(Edit_Code) : Is_Load = True
            Case Z_SH.Noe_SMA.K_Taj : KD_Form = New Frm_K_Taj(Edit_Code, False) : Is_Load = True
            Case Z_SH.Noe_SMA.K_Aytam : KD_Form = New Frm_K_Aytam(Edit_Code) : Is_Load = True
            Case Z_SH.Noe_SMA.K_Zebh : KD_Form = New Frm_K_Zebh(Edit_Code) : Is_Load = True
            Case Z_SH.Noe_SMA.KD_Daste : KD_Form = New Frm_KD_Daste(Edit_Code) : Is_Load = True
            Case Z_SH.Noe_SMA.KD_Ghabz : KD_Form = New Frm_KD_Tasvie(Edit_Code)

            Case Z_SH.Noe_SMA.M_Madad : KD_Form = New Frm_M_Madad(Edit_Code) : Is_Load = True
            Case Z_SH.Noe_SMA.M_Paziresh : KD_Form = New Frm_M_Paziresh(Edit_Code) : Is_Load = True
            Case Z_SH.Noe_SMA.M_Naghd : KD_Form = New Frm_M_Naghd(Edit_Code, False) : Is_Load = True
            Case Z_SH.Noe_SMA.M_Havale : KD_Form = New Frm_M_Havale(Edit_Code, False) : Is_Load = True
            Case Z_SH.Noe_SMA.M_Sabad : KD_Form = New Frm_M_Sabad(Edit_Code) : Is_Load = True
            Case Z_SH.Noe_SMA.M_Doctor : KD_Form = New Frm_M_Doctor(Edit_Code) : Is_Load = True
            Case Z_SH.Noe_SMA.M_Darman : KD_Form = New Frm_M_Darman(Edit_Code) : Is_Load = True
            Case Z_SH.Noe_SMA.M_Madarek : KD_Form = New Frm_M_Madarek(Edit_Code, True) : Is_Load = True
            Case Z_SH.Noe_SMA.M_Tahghigh : KD_Form = New Frm_M_Tahghigh(Edit_Code) : Is_Load = True
            Case Z_SH.Noe_SMA.M_Tahsili : KD_Form = New Frm_M_Tahsili(Edit_Code) : Is_Load = True
            Case Z_SH.Noe_SMA.M_Amozeshgah : KD_Form = New Frm_M_Amozeshgah(Edit_Code) : Is_Load = True
            Case Z_SH.Noe_SMA.M_Other : KD_Form = New Frm_M_Other(Edit_Code) : Is_Load = True

            Case Z_SH.Noe_SMA.M_Darkhast : KD_Form = New Frm_M_Darkhast(Edit_Code) : Is_Load = True
            ' Mosavabe takes the code as its second argument, with 0 in the first.
            Case Z_SH.Noe_SMA.M_Mosavabe : KD_Form = New Frm_M_Mosavabe(0, Edit_Code) : Is_Load = True

            Case Z_SH.Noe_SMA.M_HG_Avamel : KD_Form = New Frm_M_HG_Avamel(Edit_Code) : Is_Load = True
            Case Z_SH.Noe_SMA.M_HG_Kasr : KD_Form = New Frm_M_HG_Kasr(Edit_Code) : Is_Load = True
            Case Z_SH.Noe_SMA.M_HG_Zakhire : KD_Form = New Frm_M_HG_Zakhire(Edit_Code) : Is_Load = True

            Case Z_SH.Noe_SMA.M_Vam : KD_Form = New Frm_M_Vam(Edit_Code) : Is_Load = True
            Case Z_SH.Noe_SMA.M_Vam_Kasr : KD_Form = New Frm_M_Vam_Kasr(Edit_Code) : Is_Load = True

            Case Z_SH.Noe_SMA.M_Class : KD_Form = New Frm_M_Class(Edit_Code) : Is_Load = True
            Case Z_SH.Noe_SMA.M_Class_Attendance : KD_Form = New Frm_M_Class_Attendance(Edit_Code, 0) : Is_Load = True

            Case Z_SH.Noe_SMA.M_Transfer : KD_Form = New Frm_M_Transfer(Edit_Code)


            Case Z_SH.Noe_SMA.Android_Users : KD_Form = New Frm_Android_Users(Edit_Code) : Is_Load = True


        End Select
        ' Kinds with no editor case, such as the check and sync lists, leave KD_Form as Nothing,
        ' and nothing happens.
        If KD_Form Is Nothing Then Exit Sub
        ' Only a Yes result disposes the editor and reloads the list; any other result leaves both
        ' as they are.
        If MDL_Form_Load(Me, KD_Form, Is_Load, True) = DialogResult.Yes Then
            KD_Form.Dispose()
            SMA()
        End If

    End Sub

    ''' <summary>
    ''' Reloads the grid for Noe_form, then rebuilds the find list and restores the previous
    ''' selection. Any runtime error jumps to ERR_Handler.
    ''' </summary>
    Public Sub SMA()
        Dim Select_RowIndex%
        ' The row index is captured before the loader replaces the rows; with an empty grid it
        ' stays 0.
        If MSH.Rows.Length > 0 Then Select_RowIndex = MSH.CurrentRowIndex
        On Error GoTo ERR_Handler
        Select Case Noe_form
            Case Z_SH.Noe_SMA.ST_Taghvim : Call SMA_ST_Monasebat()
            ' User settings and the user list share one loader, as do the three Khayer kinds
            ' below.
            Case Z_SH.Noe_SMA.User_Setting, Z_SH.Noe_SMA.User_List : Call SMA_S_User()
            Case Z_SH.Noe_SMA.S_Hesab : Call SMA_S_Hesab()
            Case Z_SH.Noe_SMA.S_Shobe : Call SMA_S_Shobe()
            Case Z_SH.Noe_SMA.S_Shobe_List : Call SMA_S_Shobe_List()
            Case Z_SH.Noe_SMA.S_Personel : Call SMA_S_Personel()
            Case Z_SH.Noe_SMA.S_Sandogh : Call SMA_S_Sandogh()
            Case Z_SH.Noe_SMA.S_Tahsildar : Call SMA_S_Tahsildar()
            Case Z_SH.Noe_SMA.S_Khadamat_List : Call SMA_S_Khadamat()
            Case Z_SH.Noe_SMA.S_Anbar : Call SMA_S_Anbar()
            Case Z_SH.Noe_SMA.S_Bank : Call SMA_S_Bank()
            Case Z_SH.Noe_SMA.S_SMS_Setting_Send : Call SMA_S_SMS_Setting()
            Case Z_SH.Noe_SMA.S_Pardakht : Call SMA_S_Pardakht()
            Case Z_SH.Noe_SMA.S_Pardakht_Check : Call SMA_S_Pardakht_Check()
            Case Z_SH.Noe_SMA.S_Maly_Check : Call SMA_S_Maly_Check()
            Case Z_SH.Noe_SMA.S_Check_Daste : Call SMA_S_Check_Daste()
            Case Z_SH.Noe_SMA.S_Check : Call SMA_S_Check()
            Case Z_SH.Noe_SMA.S_Check_VV : Call SMA_S_Check_VV()
            Case Z_SH.Noe_SMA.S_Check_VS : Call SMA_S_Check_VS()
            Case Z_SH.Noe_SMA.S_Sync_Maly : Call SMA_S_Sync_Maly()
            Case Z_SH.Noe_SMA.S_Sync_KH : Call SMA_S_Sync_KH()
            Case Z_SH.Noe_SMA.S_Sync_MH : Call SMA_S_Sync_MH()

            Case Z_SH.Noe_SMA.S_Costume_View : Call SMA_S_Costume_View()

            Case Z_SH.Noe_SMA.K_Khayer : Call SMA_K_Khayer()
            Case Z_SH.Noe_SMA.K_Khayer_A : Call SMA_K_Khayer()
            Case Z_SH.Noe_SMA.K_Sandogh : Call SMA_K_Sandogh()
            Case Z_SH.Noe_SMA.K_Khayer_KM : Call SMA_K_Khayer()
            Case Z_SH.Noe_SMA.K_Takhlie : Call SMA_K_Takhlie()
            Case Z_SH.Noe_SMA.K_Naghd : Call SMA_K_Naghd()
            Case Z_SH.Noe_SMA.K_Khadamat : Call SMA_K_Khadamat()
            Case Z_SH.Noe_SMA.K_Havale : Call SMA_K_Havale()
            Case Z_SH.Noe_SMA.K_Tahod : Call SMA_K_Tahod()
            Case Z_SH.Noe_SMA.K_Tahod_M : Call SMA_K_Tahod_M()
            Case Z_SH.Noe_SMA.K_Tahod_H : Call SMA_K_Tahod_H()
            Case Z_SH.Noe_SMA.K_Other : Call SMA_K_Other()
            Case Z_SH.Noe_SMA.K_Taj : Call SMA_K_Taj()
            Case Z_SH.Noe_SMA.K_Aytam : Call SMA_K_Aytam()
            Case Z_SH.Noe_SMA.K_Zebh : Call SMA_K_Zebh()
            Case Z_SH.Noe_SMA.K_Ghabz : Call SMA_K_Ghabz()
            Case Z_SH.Noe_SMA.KD_Daste : Call SMA_KD_Daste()
            Case Z_SH.Noe_SMA.KD_Ghabz : Call SMA_KD_Ghabz()

            Case Z_SH.Noe_SMA.M_Madad : Call SMA_M_Madad()
            Case Z_SH.Noe_SMA.M_Afrad : Call SMA_M_Afrad()
            Case Z_SH.Noe_SMA.M_Paziresh : Call SMA_M_Paziresh()
            Case Z_SH.Noe_SMA.M_Naghd : Call SMA_M_Naghd()
            Case Z_SH.Noe_SMA.M_Havale : Call SMA_M_Havale()
            Case Z_SH.Noe_SMA.M_Sabad : Call SMA_M_Sabad()
            Case Z_SH.Noe_SMA.M_Doctor : Call SMA_M_Doctor()
            Case Z_SH.Noe_SMA.M_Darman : Call SMA_M_Darman()
            Case Z_SH.Noe_SMA.M_Madarek : Call SMA_M_Madarek()
            Case Z_SH.Noe_SMA.M_Tahghigh : Call SMA_M_Tahghigh()
            Case Z_SH.Noe_SMA.M_Tahsili : Call SMA_M_Tahsili()
            Case Z_SH.Noe_SMA.M_Amozeshgah : Call SMA_M_Amozeshgah()
            Case Z_SH.Noe_SMA.M_Other : Call SMA_M_Other()
            Case Z_SH.Noe_SMA.M_Darkhast : Call SMA_M_Darkhast()
            Case Z_SH.Noe_SMA.M_Mosavabe : Call SMA_M_Mosavabe()

            Case Z_SH.Noe_SMA.M_HG_Avamel : Call SMA_M_HG_Avamel()
            Case Z_SH.Noe_SMA.M_HG_Kasr : Call SMA_M_HG_Kasr()
            Case Z_SH.Noe_SMA.M_HG_Zakhire : Call SMA_M_HG_Zakhire()
            Case Z_SH.Noe_SMA.M_HG_Fish : Call SMA_M_HG_Fish()
            Case Z_SH.Noe_SMA.M_Vam : Call SMA_M_Vam()
            Case Z_SH.Noe_SMA.M_Vam_Kasr : Call SMA_M_Vam_Kasr()

            Case Z_SH.Noe_SMA.M_Class : Call SMA_M_Class()
            Case Z_SH.Noe_SMA.M_Class_Attendance : Call SMA_M_Class_Attendance()

            Case Z_SH.Noe_SMA.M_Transfer : Call SMA_M_Transfer()
            Case Z_SH.Noe_SMA.M_Transfer_Get : Call SMA_M_Transfer_Get()

            Case Z_SH.Noe_SMA.AN_Send : Call SMA_AN_Send()
            Case Z_SH.Noe_SMA.AN_Recive : Call SMA_AN_Recive()
            Case Z_SH.Noe_SMA.AN_Contact : Call SMA_AN_Contact()

            Case Z_SH.Noe_SMA.S_Tamas : Call SMA_S_Tamas()

            Case Z_SH.Noe_SMA.H_Hamayesh : Call SMA_H_Hamayesh()

            Case Z_SH.Noe_SMA.S_Note : Call SMA_S_Note()
            Case Z_SH.Noe_SMA.SMS_Panel : Call SMA_SMS_Panel()
            Case Z_SH.Noe_SMA.FTP_Server : Call SMA_FTP_Server()


            Case Z_SH.Noe_SMA.S_Dore : Call SMA_S_Dore()

            Case Z_SH.Noe_SMA.Android_Users : Call SMA_Android_Users()
            Case Z_SH.Noe_SMA.Android_User_Login : Call SMA_Android_User_Login()
            Case Z_SH.Noe_SMA.Android_User_Invalid : Call SMA_Android_User_Invalid()

            ' These kinds have no loader, so the grid keeps its current rows, but the find-list
            ' and selection steps after the Select still run.
            Case Z_SH.Noe_SMA.K_Kol

            Case Z_SH.Noe_SMA.M_Vam_Zamaen

            Case Z_SH.Noe_SMA.M_Vam_Ghest

            Case Z_SH.Noe_SMA.S_Kala

            Case Z_SH.Noe_SMA.S_Tel

            Case Z_SH.Noe_SMA.S_Khadamat_DTL

        End Select
        ' Runs for every kind, even when the reload produced no rows.
        xFind.Fill_Find(MSH.CMB_Find)
        ' With no rows there is nothing to select, focus or resize.
        If MSH.RowCount <= 0 Then Exit Sub

        ' The saved index is restored only if it lies within the reloaded rows.
        ' Otherwise the first row is selected. With 10 rows, a saved index of 9 is kept, but any
        ' index beyond a list that has shrunk falls back to row 0.
        If Select_RowIndex > 0 And Select_RowIndex < MSH.RowCount Then
            MSH.Grid.Row = Select_RowIndex
        Else
            MSH.Grid.Row = 0
        End If

        MSH.Focus()
        MSH.Grid.Select()

        MSH.Resize_Grid(xFind.Resize_Grid, "")
        ' Keeps the normal path from falling through into the error handler.
        Exit Sub
ERR_Handler:
        ' The error is reported under a name built from "SMA_" and the form caption.
        E_Error.Error_Box(Err, Me, "SMA_" & Me.Text, True, "")

    End Sub

    ''' <summary>
    ''' Hides New, Edit and Delete when ST_IS_Editable is False. The click handlers' Visible checks
    ''' and CMS_Opening then turn off those commands and their menu items as well. Nothing here
    ''' shows the buttons again.
    ''' </summary>
    Private Sub IS_Editable()
        If Not ST_IS_Editable Then
            CmdEdit.Visible = False
            CmdNew.Visible = False
            cmdDelete.Visible = False
        End If

    End Sub


End Class

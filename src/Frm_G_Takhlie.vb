Imports ESH.Public
Imports MdlsPoblic

Public Class Frm_G_Takhlie

    ''' <summary>
    ''' Extra SQL text placed before all other conditions; a Nothing value concatenates as an empty
    ''' string.
    ''' </summary>
    Private TableName As String
    Sub New(Optional ByVal TableName As String = Nothing)
        Me.TableName = TableName
        InitializeComponent()
        ' Runs after InitializeComponent because Z_Costume1 exists only once the designer code has
        ' created it.
        Z_Costume1.Z_Costume_Load(True)

    End Sub
    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Z_Date1.Reset()
        Z_Date2.Reset()
        Z_Date3.Reset()
        Z_Date4.Reset()
    End Sub
    ''' <summary>
    ''' One handler for all nine checkboxes: it matches the sender by its Name and sets each linked
    ''' control's Enabled state to the sender's Checked state, so unchecking greys out the inputs
    ''' again.
    ''' </summary>
    Private Sub CheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CHB_Contact.CheckedChanged, CHB_Mojavez.CheckedChanged, CHB_Date.CheckedChanged, CHB_Tahsildar.CheckedChanged, CHB_Matn.CheckedChanged, CHB_Monasebat.CheckedChanged, CHB_Date2.CheckedChanged, CHB_Code_SS.CheckedChanged, CHB_Fish.CheckedChanged
        Select Case sender.name
            Case CHB_Contact.Name
                txtCode1.Enabled = sender.Checked()
                txtCode2.Enabled = sender.Checked()
                lblAz1.Enabled = sender.Checked()
                lblTa1.Enabled = sender.Checked()
            Case CHB_Mojavez.Name
                Z_Price_1.Enabled = sender.Checked()
                Z_Price_2.Enabled = sender.Checked()
                lblAz_KH.Enabled = sender.Checked()
                lblTa_KH.Enabled = sender.Checked()
            Case CHB_Date.Name
                Z_Date1.Enabled = sender.Checked()
                Z_Date2.Enabled = sender.Checked()
                lblAz3.Enabled = sender.Checked()
                lblTa3.Enabled = sender.Checked()
            Case CHB_Tahsildar.Name
                Z_Tahsildar.Enabled = sender.Checked()
            Case CHB_Matn.Name
                txt_Matn.Enabled = sender.Checked()
            Case CHB_Monasebat.Name
                Z_List_Monasebat.Enabled = sender.Checked()
            Case CHB_Date2.Name
                Z_Date3.Enabled = sender.Checked()
                Z_Date4.Enabled = sender.Checked()
                lblaz_D2.Enabled = sender.Checked()
                lblTa_D2.Enabled = sender.Checked()
            Case CHB_Fish.Name
                txtFish1.Enabled = sender.Checked()
                txtFish2.Enabled = sender.Checked()
                lblaz_Fish.Enabled = sender.Checked()
                lblTa_Fish.Enabled = sender.Checked()
            Case CHB_Code_SS.Name
                txtSS1.Enabled = sender.Checked()
                txtSS2.Enabled = sender.Checked()
                lblaz_SS.Enabled = sender.Checked()
                lblTa_SS.Enabled = sender.Checked()
        End Select
    End Sub
    Public Sub CmdReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdReport.Click, Cmd_Chart.Click, cmdSMS.Click
        ' Conditions follow the fixed "Where Code_Takhlie > 0 " in the view, so each added
        ' fragment starts with " AND ". For example, if only CHB_Contact is checked with 10 and 20
        ' and TableName is Nothing, Where becomes " AND K_Takhlie.Code_Takhlie Between 10 AND 20".
        Dim Where As String = Me.TableName
        If CHB_Contact.Checked Then
            Where &= " AND K_Takhlie.Code_Takhlie Between " & Me.txtCode1.Z_Val() & " AND " & Me.txtCode2.Z_Val()
        End If
        If CHB_Mojavez.Checked Then
            Where &= " AND K_Takhlie.Price_Takhlie Between " & Val(Z_Price_1.z_Price()) & " AND " & Val(Z_Price_2.z_Price())
        End If
        If CHB_Date.Checked Then
            Where &= " AND K_Takhlie.Date_Sabt Between '" & Z_Date1.Text & "' AND '" & Z_Date2.Text & "' "
        End If
        If CHB_Date2.Checked Then
            Where &= " AND K_Takhlie.Date_Takhlie Between '" & Z_Date3.Text & "' AND '" & Z_Date4.Text & "' "
        End If
        If CHB_Fish.Checked Then
            Where &= " AND K_Takhlie.SN_Ghabz Between " & Val(Me.txtFish1.Z_Val()) & " AND " & Val(Me.txtFish2.Z_Val())
        End If
        If CHB_Code_SS.Checked Then
            Where &= " AND K_Takhlie.Code_SS Between " & Me.txtSS1.Z_Val() & " AND " & Me.txtSS2.Z_Val()
        End If
        If CHB_Monasebat.Checked Then
            Where &= " AND K_Takhlie.Code_SL_Takhlie In " & Me.Z_List_Monasebat.ID("")
        End If
        If CHB_Tahsildar.Checked Then
            Where &= " AND K_Takhlie.Code_KT = " & Me.Z_Tahsildar.Val_ID()
        End If
        If CHB_Matn.Checked Then
            Where &= " AND K_Takhlie.Matn_Takhlie Like '%" & Replace(Me.txt_Matn.Text, "'", "''") & "%'"
        End If

        Where &= Me.Z_Costume1.SQL_Report()

        ' This one view name is used by all three buttons, and Del_Filde is run on it at the end.
        Dim Table_TMP As String = E_Public.Get_TMP_Name("CR_Rpt_", False)
        ' If the view cannot be created, the method exits before any other view exists.
        If Not E_Data.ExecuteNonquery(Me, " Create View " & Table_TMP & " AS Select K_Takhlie.* from K_Takhlie inner Join K_Sandogh On K_Takhlie.Code_S=K_Sandogh.Code_S Where Code_Takhlie > 0 " & Where) Then
            Exit Sub
        End If

        ' The button that raised the event picks the output; all three share the view built above.
        Select Case sender.name
            Case Me.CmdReport.Name
                Call MDL_Form_Load(Me, New Frm_Prv(Table_TMP, Frm_Prv.Enum_Noe_Prv.K_Takhlie, MyBase.Text, Nothing, Nothing), False, True)
            Case Cmd_Chart.Name
                Dim Table_rpt As String = E_Public.Get_TMP_Name("C_Rpt_", False)
                ' Price is cast to bigint and Date_Takhlie is renamed Date_Chart; the columns
                ' after it get display headers from dbo helper functions.
                Dim SQL As String = " Create View " & Table_rpt & " AS Select cast(Price_Takhlie as bigint) as Price,Date_Takhlie as Date_Chart "
                SQL &= ",dbo.Get_Child(Code_SL_Masir) as [مسیر]"
                SQL &= ",dbo.Get_Child(Code_SL_Noe) as [نوع صندوق]"
                SQL &= ",dbo.Get_Child(Code_SL_Mohal) as [محل صندوق]"
                SQL &= ",dbo.Get_Child(Code_SL_Onvan) as [عنوان]"
                SQL &= ",dbo.Get_Child(Code_SL_Jazb) as [جذب کننده]"
                SQL &= ",dbo.Get_ADD(ADD_Code,'',0,0) as [آدرس]"
                SQL &= ",dbo.Get_Name_HS(Code_HS) as [سرفصل حسابداری]"
                SQL &= ",dbo.Get_Child(Code_SL_BGN) as [علت بایگانی]"
                SQL &= ",Left(Date_S,4) as [تاریخ تحویل]"
                SQL &= ",dbo.Get_Modat(Modat) as [مدت تخلیه]"
                SQL &= ",dbo.Get_Child(Code_SL_Shive) as [شیوه پرداخت] "
                SQL &= ",dbo.Get_Child(Code_SL_Takhlie) as [عملیات] "
                SQL &= ",dbo.Get_Name_KT(T.Code_KT) as [تحصیلدار] "
                ' K_Sandogh is joined again because the first view selects only K_Takhlie columns.
                SQL &= " From " & Table_TMP & " AS T  inner Join K_Sandogh On T.Code_S=K_Sandogh.Code_S "
                If Not E_Data.ExecuteNonquery(Me, SQL) Then
                    ' Exit Select still reaches the cleanup of Table_TMP below.
                    Exit Select
                End If
                Mdls_Report.MDL_Chart_Load(Me, Table_rpt, True, "ریال")
                ' Del_Filde runs on the chart view only after MDL_Chart_Load has been called with
                ' it.
                If Not E_Data.ExecuteNonquery(Me, " Del_Filde " & Table_rpt) Then
                    Exit Select
                End If
            Case cmdSMS.Name
                Dim Table_SMS As String = E_Public.Get_TMP_Name("C_SMS_", False)
                Dim SQL As String = "Select K.Code_S as Code_SMS,dbo.Get_Child(K.Code_SL_Onvan) as Onvan "
                ' The constant 16 is placed in the SQL text as the Noe_Form value of every row.
                SQL &= ",  K.Name_S + ' ' + K.Fame_S as Name_SMS, K.Mobile,Code_Takhlie as Code_SMS2," & 16 & " as Noe_Form "
                SQL &= "From " & Table_TMP & " K_Takhlie "
                SQL &= "Inner Join K_Sandogh K On K.Code_S = K_Takhlie.Code_S "
                ' Rows whose Mobile is three characters or shorter, or null, are left out.
                SQL &= "Where len(K.Mobile) > 3 "
                If Not E_Data.ExecuteNonquery(Me, " Create View " & Table_SMS & " AS " & SQL) Then
                    Exit Select
                End If
                Dim Magic() As Magic_SMS = Mdls_SMS.MDL_SMS_Set_List(Z_SH.Noe_SMA.K_Takhlie)
                MDL_Form_Load(Me, New ESH.SMS.frm_SMS_All(Table_SMS, My.Forms.MdiMainForm.Z_SMS1, Magic, Nothing, Nothing), True, True)
                If Not E_Data.ExecuteNonquery(Me, " Del_Filde " & Table_SMS) Then
                    Exit Select
                End If
        End Select
        ' Runs after whichever branch ran, including one that left early through Exit Select.
        If Not E_Data.ExecuteNonquery(Me, " Del_Filde " & Table_TMP) Then
        End If
    End Sub

End Class

' Builds a filtered report over K_Ghabz rows from a set of optional criteria. Each criterion check
' box enables its own input controls. When the report, chart or SMS button is clicked, each
' checked criterion is added as an AND clause to one WHERE string. That string defines a temporary
' view joined to K_Khayer, and the clicked button then opens a preview form on it or builds a
' second view for a chart or an SMS list. The temporary views are passed to Del_Filde once the
' target form has been loaded.
Imports ESH.SMS
Imports ESH.Public

Public Class Frm_G_K_Ghabz

    Sub New(Optional ByVal TableName As String = Nothing)

        ' This call is required by the designer.
        InitializeComponent()

        ' TableName is later used as the start of the WHERE fragment, placed right after
        ' "Code_K_Ghabz > 0 ", so it must be Nothing, empty or a fragment that begins with a
        ' connector such as AND.
        Me.TableName = TableName

        ' Selecting the first entry keeps the BGN mapping in the click handler on a listed index
        ' from the start.
        Me.CMB_BGN.SelectedIndex = 0
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private TableName As String
    ''' <summary>
    ''' Each of the six date pickers is reset whenever the form loads.
    ''' </summary>
    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Z_Date1.Reset()
        Me.Z_Date2.Reset()
        Me.Z_Date3.Reset()
        Me.Z_Date4.Reset()
        Me.Z_Date5.Reset()
        Me.Z_Date6.Reset()
    End Sub

    ''' <summary>
    ''' One handler serves every criterion check box: it finds the sender by name and enables or
    ''' disables only the controls that feed that criterion. Tahsildar and Monasebat each enable a
    ''' single control.
    ''' </summary>
    Private Sub CheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CHB_Contact.CheckedChanged, CHB_Date.CheckedChanged, CHB_Mojavez.CheckedChanged, CHB_Tahsildar.CheckedChanged, CHB_Sanad.CheckedChanged, CHB_Monasebat.CheckedChanged, CHB_Date2.CheckedChanged, CHB_Fish.CheckedChanged, CHB_Mojadad.CheckedChanged
        Select Case sender.name
            Case CHB_Contact.Name
                txtCode1.Enabled = sender.Checked
                txtCode2.Enabled = sender.Checked
                lblAz1.Enabled = sender.Checked
                lblTa1.Enabled = sender.Checked
            Case CHB_Sanad.Name
                txt_Sanad_1.Enabled = sender.Checked
                txt_Sanad_2.Enabled = sender.Checked
                lblAz_Sanad.Enabled = sender.Checked
                lblTa_Sanad.Enabled = sender.Checked
            Case CHB_Mojavez.Name
                Z_Price_1.Enabled = sender.Checked
                Z_Price_2.Enabled = sender.Checked
                lblAz_KH.Enabled = sender.Checked
                lblTa_KH.Enabled = sender.Checked
            Case CHB_Date.Name
                Z_Date1.Enabled = sender.Checked
                Z_Date2.Enabled = sender.Checked
                lblAz3.Enabled = sender.Checked
                lblTa3.Enabled = sender.Checked
            Case CHB_Tahsildar.Name
                Z_Tahsildar.Enabled = sender.Checked
            Case CHB_Monasebat.Name
                CMB_BGN.Enabled = sender.Checked
            Case CHB_Date2.Name
                Z_Date3.Enabled = sender.Checked
                Z_Date4.Enabled = sender.Checked
                lblaz_D2.Enabled = sender.Checked
                lblTa_D2.Enabled = sender.Checked
            Case CHB_Fish.Name
                Z_Hesab1.Enabled = sender.Checked
                Z_Hesab2.Enabled = sender.Checked
                lblaz_Fish.Enabled = sender.Checked
                lblTa_Fish.Enabled = sender.Checked
            Case CHB_Mojadad.Name
                Z_Date5.Enabled = sender.Checked
                Z_Date6.Enabled = sender.Checked
                lblAz_Mojadad.Enabled = sender.Checked
                lblTa_Mojadad.Enabled = sender.Checked
        End Select
    End Sub
    ''' <summary>
    ''' The three buttons share the filter-building code and differ only in what they do with the
    ''' resulting view.
    ''' </summary>
    Sub CmdReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdReport.Click, cmdSMS.Click, Cmd_Chart.Click
        Dim Where As String = Me.TableName

        If CHB_Contact.Checked Then
            Where &= " AND K_Ghabz.Code_K_Ghabz Between " & Me.txtCode1.Z_Val & " AND " & Me.txtCode2.Z_Val
        End If
        If CHB_Sanad.Checked Then
            Where &= " AND K_Ghabz.Code_Sanad Between " & Me.txt_Sanad_1.Z_Val & " AND " & Me.txt_Sanad_2.Z_Val
        End If
        If CHB_Mojavez.Checked Then
            Where &= " AND K_Ghabz.Price Between " & Val(Z_Price_1.z_Price) & " AND " & Val(Z_Price_2.z_Price)
        End If
        ' Single quotes in the date text are doubled so the value stays inside its SQL string
        ' literal; the numeric ranges above are inserted without quotes.
        If Me.CHB_Date.Checked Then
            Where &= " AND K_Ghabz.Date_K_Ghabz Between '" & Replace(Me.Z_Date1.Text, "'", "''") & "' AND '" & Replace(Me.Z_Date2.Text, "'", "''") & "' "
        End If
        If Me.CHB_Date2.Checked Then
            Where &= " AND K_Ghabz.Date_K_Ghabz_V Between '" & Replace(Me.Z_Date3.Text, "'", "''") & "' AND '" & Replace(Me.Z_Date4.Text, "'", "''") & "' "
        End If
        If Me.CHB_Fish.Checked Then
            Where &= " AND K_Ghabz.Code_HS Between " & Me.Z_Hesab1.Val_ID & " AND " & Me.Z_Hesab2.Val_ID
        End If
        If Me.CHB_Mojadad.Checked Then
            Where &= " AND K_Ghabz.Date_Mojadad Between '" & Replace(Me.Z_Date5.Text, "'", "''") & "' AND '" & Replace(Me.Z_Date6.Text, "'", "''") & "' "
        End If
        ' Maps the combo position to a stored BGN code: index 0 gives 1, 1 gives 9, 2 gives 2 and
        ' 3 gives 10. Any other index leaves Vaz at 0.
        Dim Vaz As Integer
        With CMB_BGN
            Select Case .SelectedIndex
                Case 0
                    Vaz = 1
                Case 1
                    Vaz = 9
                Case 2
                    Vaz = 2
                Case 3
                    Vaz = 10
            End Select
        End With
        If Me.CHB_Monasebat.Checked Then
            Where &= " AND K_Ghabz.BGN = " & Vaz
        End If
        If Me.CHB_Tahsildar.Checked Then
            Where &= " AND K_Ghabz.Code_KT = " & Me.Z_Tahsildar.Val_ID
        End If
        ' The list starts with "0" so the IN clause is never empty; with only Ghabz and Zebh
        ' checked it becomes "0,25,24".
        Dim Noe As String
        Noe = "0"
        If CHB_SUM_Ghabz.Checked Then Noe &= "," & 25
        If CHB_SUM_Aytam.Checked Then Noe &= "," & 22
        If CHB_SUM_Tahod_M.Checked Then Noe &= "," & 26
        If CHB_SUM_Zebh.Checked Then Noe &= "," & 24
        If CHB_SUM_Tahod.Checked Then Noe &= "," & 19
        If CHB_SUM_Taj.Checked Then Noe &= "," & 21
        If CHB_SUM_Khadamat.Checked Then Noe &= "," & 17
        Where &= " AND K_Ghabz.Noe_Ghabz in (" & Noe & ")"
        ' All filters go into one view built from E_Public.Get_TMP_Name with the "CR_Rpt_" prefix,
        ' and each button's output is read from that view.
        Dim AView_R As String = E_Public.Get_TMP_Name("CR_Rpt_", False)
        ' If the view cannot be created, the handler returns before opening any form.
        If Not E_Data.ExecuteNonquery(Me, " Create View " & AView_R & " AS Select K_Ghabz.* from K_Ghabz inner Join K_Khayer On K_Ghabz.Code_KH=K_Khayer.Code_KH Where Code_K_Ghabz > 0 " & Where) Then Return
        Select Case sender.name
            Case CmdReport.Name
                MDL_Form_Load(Me, New Frm_Prv(AView_R, Frm_Prv.Enum_Noe_Prv.K_Ghabz, Me.Text, Nothing, Nothing), False, True)
            Case Cmd_Chart.Name
                Dim AView As String = E_Public.Get_TMP_Name("C_Rpt_", False)
                ' The chart view reads from the filtered view, casting Price to bigint and
                ' exposing Date_K_Ghabz as Date_Chart, plus two columns computed by database
                ' functions.
                Dim SQL As String = " Create View " & AView & " AS Select cast(Price as bigint) as Price,Date_K_Ghabz as Date_Chart "
                SQL &= ",dbo.Get_Ghabz_Noe(BGN) as [وضعیت] "
                SQL &= ",dbo.Get_Name_KT(Code_KT) as [تحصیلدار] "
                SQL &= " From " & AView_R & " AS T "
                If Not E_Data.ExecuteNonquery(Me, SQL) Then Return
                MDL_Chart_Load(Me, AView, True, "ریال")
                ' The chart view is passed to Del_Filde only after MDL_Chart_Load returns.
                If Not E_Data.ExecuteNonquery(Me, " Del_Filde " & AView) Then Return
            Case cmdSMS.Name
                Dim AView As String = E_Public.Get_TMP_Name("C_SMS_", False)
                Dim SQL As String
                ' Rows are joined back to K_Khayer for contact data and kept only where the mobile
                ' value is longer than three characters; 25 is written into every row as Noe_Form.
                SQL = "Select K.Code_KH as Code_SMS,dbo.Get_Child(K.Code_SL_Onvan) as Onvan " & _
                        ",  K.Name_KH + ' ' + K.Fame_KH as Name_SMS, K.Mobile,Code_K_Ghabz as Code_SMS2," & 25 & " as Noe_Form From " & AView_R & " K_Ghabz Inner Join K_Khayer K On K.Code_KH = K_Ghabz.Code_KH Where len(K.Mobile) > 3 "
                If Not E_Data.ExecuteNonquery(Me, " Create View " & AView & " AS " & SQL) Then Return
                ' The SMS list for K_Ghabz is fetched before the bulk-SMS form is opened with the
                ' new view.
                Dim ESM() As Magic_SMS = MDL_SMS_Set_List(Z_SH.Noe_SMA.K_Ghabz)
                MDL_Form_Load(Me, New ESH.SMS.frm_SMS_All(AView, My.Forms.MdiMainForm.Z_SMS1, ESM, Nothing, Nothing), True, True)
                If Not E_Data.ExecuteNonquery(Me, " Del_Filde " & AView) Then Return
        End Select
        ' The shared filtered view is passed to Del_Filde last, after every branch; an earlier
        ' Return skips this call.
        If Not E_Data.ExecuteNonquery(Me, " Del_Filde " & AView_R) Then Return
    End Sub


End Class

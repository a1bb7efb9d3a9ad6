Imports ESH.Tools
Imports ESH.Data
Imports ESH.SMS
Imports ESH.Public

''' <summary>
''' A filter form for K_Naghd rows: each checkbox enables its From/To inputs, and any of the three
''' buttons turns the checked filters into AND conditions. Those conditions follow the constructor's
''' TableName text and Z_Costume1's extra clause. The combined WHERE builds a view over K_Naghd
''' joined to K_Khayer. That view then feeds a preview form, a second view for a chart, or a third
''' view of mobile numbers for the SMS form. Each derived view is created after the base view and
''' passed to Del_Filde before it.
''' </summary>
Public Class Frm_G_Naghd
    ''' <summary>
    ''' Despite its name, this holds SQL text placed right after "Code_K_Naghd &gt; 0 ", so it must
    ''' be empty or start with a condition joiner such as AND; Nothing concatenates as an empty
    ''' string.
    ''' </summary>
    Private TableName As String
    Public Sub New(Optional ByVal TableName As String = Nothing)

        Me.TableName = TableName

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Z_Costume1.Z_Costume_Load(True)
    End Sub

    ''' <summary>
    ''' With index 0 preset, ticking CHB_Noe or CHB_Bedehi without touching the combo still adds a
    ''' condition: Noe_Pardakht = 0 or Noe_Naghd = 21.
    ''' </summary>
    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        COM_Noe.SelectedIndex = 0
        CB_Bedehi.SelectedIndex = 0
        Z_Date1.Reset()
        Z_Date2.Reset()
        Z_date3.reset()
        Z_date4.reset()
    End Sub

    ''' <summary>
    ''' One handler serves every filter checkbox, so a checkbox listed in Handles but given no Case
    ''' below toggles nothing. Enabling is only visual, because CmdReport_Click reads the
    ''' checkboxes, not the inputs' Enabled state.
    ''' </summary>
    Private Sub CheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CHB_Contact.CheckedChanged, CHB_Noe.CheckedChanged, CHB_Bedehi.CheckedChanged, CHB_Mojavez.CheckedChanged, CHB_Madad.CheckedChanged, CHB_Date.CheckedChanged, CHB_Tahsildar.CheckedChanged, CHB_Hesab.CheckedChanged, CHB_Ghabz.CheckedChanged, CHB_Monasebat.CheckedChanged, CHB_Sandogh.CheckedChanged, CHB_Fish.CheckedChanged, CHB_Code_Hesab.CheckedChanged, CHB_Price_Check.CheckedChanged, CHB_Matn.CheckedChanged, CHB_Date2.CheckedChanged, CHB_KDG.CheckedChanged, chb_Bank.CheckedChanged
        ' sender is Object, so Name and Checked are resolved at run time by late binding and
        ' matched against each control's Name string.
        Select Case sender.name
            Case CHB_Contact.Name
                txtCode1.Enabled = sender.Checked
                txtCode2.Enabled = sender.Checked
                lblAz1.Enabled = sender.Checked
                lblTa1.Enabled = sender.Checked
            Case CHB_Mojavez.Name
                Z_Price_1.Enabled = sender.Checked
                Z_Price_2.Enabled = sender.Checked
                lblAz_KH.Enabled = sender.Checked
                lblTa_KH.Enabled = sender.Checked
            Case CHB_Date.Name
                Z_Date1.Enabled = sender.Checked
                Z_Date2.Enabled = sender.Checked
                lblaz3.Enabled = sender.Checked
                lblTa3.Enabled = sender.Checked
            Case CHB_Hesab.Name
                Z_Hesab1.Enabled = sender.Checked
                Z_Hesab2.Enabled = sender.Checked
                lblHesab_AZ.Enabled = sender.Checked
                lblHesab_Ta.Enabled = sender.Checked
            Case CHB_Ghabz.Name
                txt_Ghabz1.Enabled = sender.Checked
                txt_Ghabz2.Enabled = sender.Checked
                lblAz4.Enabled = sender.Checked
                lblTa4.Enabled = sender.Checked
            Case CHB_Tahsildar.Name
                Z_Tahsildar.Enabled = sender.Checked
            Case CHB_Madad.Name
                Z_Madad.Enabled = sender.Checked
            Case CHB_Monasebat.Name
                Z_List_Monasebat.Enabled = sender.Checked

            Case CHB_Date2.Name
                Z_Date3.Enabled = sender.Checked
                Z_Date4.Enabled = sender.Checked
                lblaz_D2.Enabled = sender.Checked
                lblTa_D2.Enabled = sender.Checked

            Case CHB_Sandogh.Name
                Z_Sandogh1.Enabled = sender.Checked
                Z_Sandogh2.Enabled = sender.Checked

                lblAz_Sandogh.Enabled = sender.Checked
                lblTa_Sandogh.Enabled = sender.Checked
            Case CHB_Fish.Name
                txtFish1.Enabled = sender.Checked
                txtFish2.Enabled = sender.Checked
                lblaz_Fish.Enabled = sender.Checked
                lblTa_Fish.Enabled = sender.Checked
            Case CHB_Code_Hesab.Name

                txtHesab1.Enabled = sender.Checked
                txtHesab2.Enabled = sender.Checked
                lblaz_Code_Hesab.Enabled = sender.Checked
                lblTa_Code_Hesab.Enabled = sender.Checked

            Case Me.CHB_Price_Check.Name
                Z_Price_Check1.Enabled = sender.Checked
                Z_Price_Check2.Enabled = sender.Checked

                lblaz_Price_Check.Enabled = sender.Checked
                lblTa_Price_Check.Enabled = sender.Checked

            Case CHB_KDG.Name
                txt_KDG.Enabled = sender.Checked
                txt_KDG2.Enabled = sender.Checked
                lblAZ_KDG.Enabled = sender.Checked
                lblTA_KDG.Enabled = sender.Checked

            Case CHB_Noe.Name
                COM_Noe.Enabled = sender.Checked

            Case CHB_Bedehi.Name
                CB_Bedehi.Enabled = sender.Checked

            Case CHB_Matn.Name
                txt_Matn_BGN.Enabled = sender.Checked

            ' VB names are case-insensitive, so chb_Bank in the Handles list is the same control
            ' as CHB_Bank here.
            Case CHB_Bank.Name
                Z_Bank1.Enabled = sender.Checked
                Z_Bank2.Enabled = sender.Checked

                lblaz_Bnk.Enabled = sender.Checked
                lblTa_Bnk.Enabled = sender.Checked

        End Select
    End Sub

    ''' <summary>
    ''' All three buttons share this method. It builds the filter, creates the base view, branches
    ''' on the button's name, and finally hands the base view to Del_Filde.
    ''' </summary>
    Public Sub CmdReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdReport.Click, cmdSMS.Click, Cmd_Chart.Click
        ' Each filter appends its own " AND ..." clause, so the order of the checks does not
        ' change which rows match.
        Dim SQL As String = TableName
        ' Between is inclusive at both ends; codes 10 and 20 give "Code_K_Naghd Between 10 AND
        ' 20", and a From above the To matches no rows.
        If CHB_Contact.Checked Then SQL &= " AND K_Naghd.Code_K_Naghd Between " & txtCode1.Z_Val() & " AND " & txtCode2.Z_Val()
        ' Val reads the leading number of the text and returns 0 for empty or non-numeric input,
        ' so a blank From price becomes 0.
        If CHB_Mojavez.Checked Then SQL &= " AND K_Naghd.Price_K_Naghd Between " & Val(Z_Price_1.z_Price) & " AND " & Val(Z_Price_2.z_Price)
        ' The date pickers' Text goes in quoted as-is, so the comparison follows the column's type
        ' and the text's format.
        If CHB_Date.Checked Then SQL &= " AND K_Naghd.Date_K_Naghd Between '" & Z_Date1.Text & "' AND '" & Z_Date2.Text & "' "
        If CHB_Hesab.Checked Then SQL &= " AND K_Naghd.Code_HS Between " & Val(Z_Hesab1.ID) & " AND " & Val(Z_Hesab2.ID)
        If CHB_Ghabz.Checked Then SQL &= " AND K_Naghd.Code_Ghabz Between " & txt_Ghabz1.Z_Val() & " AND " & txt_Ghabz2.Z_Val()
        ' The ID("") result follows In directly, so it has to supply the parenthesised list
        ' itself.
        If CHB_Monasebat.Checked Then SQL &= " AND K_Naghd.Code_SL_Monasebat In " & Z_List_Monasebat.ID("")
        If CHB_Tahsildar.Checked Then SQL &= " AND K_Naghd.Code_KT = " & Z_Tahsildar.Val_ID
        If CHB_Madad.Checked Then SQL &= " AND K_Naghd.Code_MA = " & Z_Madad.Val_ID

        If CHB_Date2.Checked Then SQL &= " AND K_Naghd.Date_Fish Between '" & Z_Date3.Text & "' AND '" & Z_Date4.Text & "' "
        If CHB_Sandogh.Checked Then SQL &= " AND K_Naghd.Code_SN Between " & Val(Z_Sandogh1.ID) & " AND " & Val(Z_Sandogh2.ID)
        ' Receipt codes are compared as quoted text, with single quotes doubled so an embedded
        ' quote stays literal.
        If CHB_Fish.Checked Then SQL &= " AND K_Naghd.Code_Fish Between '" & Replace(txtFish1.Z_Val, "'", "''") & "' AND '" & Replace(txtFish2.Z_Val, "'", "''") & "'"

        If CHB_Code_Hesab.Checked Then SQL &= " AND K_Naghd.Code_Hesab Between " & Val(txtHesab1.Z_Val()) & " AND " & Val(txtHesab2.Z_Val())
        If CHB_Price_Check.Checked Then SQL &= " AND K_Naghd.Price_Check Between " & Val(Z_Price_Check1.z_Price) & " AND " & Val(Z_Price_Check2.z_Price)
        ' This filter matches K_Naghd rows through a subquery on KD_Ghabz serial numbers rather
        ' than a column of K_Naghd.
        If CHB_KDG.Checked Then SQL &= " AND K_Naghd.Code_KD_Ghabz IN (Select Code_KD_Ghabz From KD_Ghabz Where SN_KD_Ghabz Between " & txt_KDG.Z_Val & " AND " & txt_KDG2.Z_Val & ")"
        If CHB_Bank.Checked Then SQL &= " AND K_Naghd.Code_Bank Between " & Val(Z_Bank1.ID) & " AND " & Val(Z_Bank2.ID)
        ' The combo's position is stored as the value, so the item order in COM_Noe must match the
        ' stored Noe_Pardakht codes.
        If CHB_Noe.Checked Then SQL &= " AND Noe_Pardakht = " & COM_Noe.SelectedIndex
        ' Wildcards on both sides make this a contains match on Matn_K_Naghd.
        If CHB_Matn.Checked Then SQL &= " AND Matn_K_Naghd Like '%" & Replace(txt_Matn_BGN.Text, "'", "''") & "%'"
        ' Each combo position maps to one fixed Noe_Naghd value; position 2, for example, adds
        ' Noe_Naghd = 17, and a position outside 0–5 adds nothing.
        If CHB_Bedehi.Checked Then
            Select Case CB_Bedehi.SelectedIndex
                Case 0
                    SQL &= " AND Noe_Naghd = " & 21
                Case 1
                    SQL &= " AND Noe_Naghd = " & 24
                Case 2
                    SQL &= " AND Noe_Naghd = " & 17
                Case 3
                    SQL &= " AND Noe_Naghd = " & 19
                Case 4
                    SQL &= " AND Noe_Naghd = " & 22

                Case 5
                    SQL &= " AND Noe_Naghd = " & 25
            End Select
        End If



        ' Z_Costume1's clause goes last, so its text must also fit at the end of a WHERE clause.
        SQL = SQL & Z_Costume1.SQL_Report()

        Dim TMP_TABLE = E_Public.Get_TMP_Name("CR_Rpt_", False)
        ' The fixed "Code_K_Naghd > 0" keeps every appended AND valid, and the inner join lets
        ' conditions name K_Khayer columns. If creation fails, Exit Sub leaves before any
        ' Del_Filde call.
        If Not E_Data.ExecuteNonquery(Me, " Create View " & TMP_TABLE & " AS " & "Select K_Naghd.* from K_Naghd inner Join K_Khayer On K_Naghd.Code_KH=K_Khayer.Code_KH Where Code_K_Naghd > 0 " & SQL) Then Exit Sub

        Select Case sender.name
            Case CmdReport.Name
                subMain.MDL_Form_Load(Me, New Frm_Prv(TMP_TABLE, Frm_Prv.Enum_Noe_Prv.K_Naghd, Me.Text, Nothing, Nothing), False, True)
            Case Cmd_Chart.Name


                ' The chart view reads from the base view, so it must be created after it and
                ' handed to Del_Filde before the base view is at the end.
                Dim Tmp_Rpt = E_Public.Get_TMP_Name("C_Rpt_", False)

                ' Price is cast to bigint and the date renamed Date_Chart; the four dbo functions
                ' then add labelled grouping columns.
                Dim SQL_Qn As String = " Create View " & Tmp_Rpt & " AS " & _
                "Select cast(Price_K_Naghd as bigint) as Price,Date_K_Naghd as Date_Chart "

                SQL_Qn &= ",dbo.Get_Name_HS(Code_HS) as [سرفصل] "
                SQL_Qn &= ",dbo.Get_Child(Code_SL_Monasebat) as [مناسبت] "
                SQL_Qn &= ",dbo.Get_Name_SN(Code_SN) as [صندوق] "
                SQL_Qn &= ",dbo.Get_Noe_Komak(Noe_Naghd) as [ارتباط] "

                SQL_Qn &= " From " & TMP_TABLE & " AS T "

                ' Exit Select skips the chart but still reaches the Del_Filde call for TMP_TABLE
                ' below.
                If Not E_Data.ExecuteNonquery(Me, SQL_Qn) Then Exit Select

                Mdls_Report.MDL_Chart_Load(Me, Tmp_Rpt, True, "ریال")


                If Not E_Data.ExecuteNonquery(Me, " Del_Filde " & Tmp_Rpt) Then Exit Select

            Case cmdSMS.Name
                ' This view joins K_Khayer again to read name and mobile, keeps only mobiles
                ' longer than three characters, and tags every row with Noe_Form 15.
                Dim TMP_TABLE_SMS = E_Public.Get_TMP_Name("C_SMS_", False)
                Dim SQL_Qn As String = "Select K.Code_KH as Code_SMS,dbo.Get_Child(K.Code_SL_Onvan) as Onvan , " & _
                " K.Name_KH + ' ' + K.Fame_KH as Name_SMS, K.Mobile,Code_K_Naghd as Code_SMS2," & 15 & " as Noe_Form " & _
                "From " & TMP_TABLE & " K_Naghd " & _
                "Inner Join K_Khayer K On K.Code_KH = K_Naghd.Code_KH " & _
                "Where len(K.Mobile) > 3 "

                If Not E_Data.ExecuteNonquery(Me, " Create View " & TMP_TABLE_SMS & " AS " & SQL_Qn) Then Exit Select
                Dim SMS_Kasr As Magic_SMS() = Mdls_SMS.MDL_SMS_Set_List(Z_SH.Noe_SMA.K_Naghd)

                subMain.MDL_Form_Load(Me, New ESH.SMS.frm_SMS_All(TMP_TABLE_SMS, My.Forms.MdiMainForm.Z_SMS1, SMS_Kasr, Nothing, Nothing), True, True)
                ' Del_Filde runs as soon as MDL_Form_Load returns, after the SMS form has been
                ' given the view name.
                If Not E_Data.ExecuteNonquery(Me, " Del_Filde " & TMP_TABLE_SMS) Then Exit Select
        End Select

        ' Del_Filde gets the base view on every path past its creation, and its result changes
        ' nothing here.
        If Not E_Data.ExecuteNonquery(Me, " Del_Filde " & TMP_TABLE) Then
        End If
    End Sub


End Class

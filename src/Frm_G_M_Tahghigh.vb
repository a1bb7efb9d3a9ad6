' Builds a filtered selection of M_Tahghigh records from optional criteria and sends it to a
' report preview, a chart or a bulk SMS form. Each criterion has a check box that enables its
' input controls. The shared click handler adds one AND clause for each checked box, and also adds
' the constructor's TableName text and the Z_Costume1 report SQL. The filtered rows are exposed as
' a temporary view with a generated name. The chart and SMS paths build a second view on top of
' it, and each view name is passed to Del_Filde afterwards.
Imports ESH.Tools
Imports ESH.Public
Public Class Frm_G_M_Tahghigh
    ''' <summary>
    ''' Despite its name, this text becomes the start of the filter string in CmdReport_Click and
    ''' lands right after "Where Code_Tahghigh &gt; 0". It must therefore be empty or an SQL
    ''' fragment that begins with AND.
    ''' </summary>
    Private TableName As String
    ''' <summary>
    ''' A Nothing value concatenates as an empty string in VB, so the query then holds only the
    ''' fixed condition plus the chosen criteria.
    ''' </summary>
    Public Sub New(Optional ByVal TableName As String = Nothing)
        Me.TableName = TableName
        Me.InitializeComponent()
        ' Runs after InitializeComponent because Z_Costume1 must already exist; its SQL_Report
        ' text is appended to every query this form builds.
        Z_Costume1.Z_Costume_Load(True)

    End Sub
    Private Sub Frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Z_Date1.Reset()
        Z_Date2.Reset()
        Z_Date3.Reset()
        Z_Date4.Reset()
        Z_Date_Tahghigh1.Reset()
        Z_Date_Tahghigh2.Reset()
        ' Selecting the first entry means Value returns something even when the user checks a
        ' combo's box without choosing an item.
        CMB_BGN.SelectedIndex = 0
        CMB_Hemayat.SelectedIndex = 0
        CMB_Nazar.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' One handler serves every criterion check box, so adding a criterion needs both a Handles
    ''' entry and a Case below. It switches on the sender's Name and enables only that criterion's
    ''' controls, keeping inputs disabled while their box is unchecked. sender is an Object, so
    ''' .name and .Checked are resolved late.
    ''' </summary>
    Private Sub CheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CHB_Contact.CheckedChanged, CHB_Date.CheckedChanged _
        , CHB_Date2.CheckedChanged, CHB_Mohaghegh.CheckedChanged, CHB_Elat.CheckedChanged _
        , CHB_Noe.CheckedChanged, CHB_Mafogh.CheckedChanged, CHB_Date_Tahghigh.CheckedChanged _
        , CHB_Erja.CheckedChanged, CHB_Natije.CheckedChanged, CHB_BGN.CheckedChanged, CHB_Hemayat.CheckedChanged _
        , CHB_NNazar.CheckedChanged, CHB_Matn.CheckedChanged, CHB_Sharh.CheckedChanged, CHB_Taghir.CheckedChanged _
        , CHB_Pishnahad.CheckedChanged, CHB_Adam.CheckedChanged, CHB_Nazar.CheckedChanged
        Select Case sender.name
            Case CHB_Contact.Name
                Me.Z_Tahghigh_1.Enabled = sender.Checked
                Me.Z_Tahghigh_2.Enabled = sender.Checked
                Me.lblAz1.Enabled = sender.Checked
                Me.lblTa1.Enabled = sender.Checked
            Case CHB_Date.Name
                Me.Z_Date1.Enabled = sender.Checked
                Me.Z_Date2.Enabled = sender.Checked
                Me.lblAz3.Enabled = sender.Checked
                Me.lblTa3.Enabled = sender.Checked
            Case CHB_Date2.Name
                Me.Z_Date3.Enabled = sender.Checked
                Me.Z_Date4.Enabled = sender.Checked
                Me.lblaz_D2.Enabled = sender.Checked
                Me.lblTa_D2.Enabled = sender.Checked
            Case CHB_Date_Tahghigh.Name
                Me.Z_Date_Tahghigh1.Enabled = sender.Checked
                Me.Z_Date_Tahghigh2.Enabled = sender.Checked
                Me.lbl_Az_Tahghigh.Enabled = sender.Checked
                Me.lbl_Ta_Tahghigh.Enabled = sender.Checked
            Case CHB_Mohaghegh.Name
                Me.Z_List_Mohaghegh.Enabled = sender.Checked
            Case CHB_Elat.Name
                Me.Z_SL_Elat.Enabled = sender.Checked
            Case CHB_Noe.Name
                Me.Z_SL_Noe.Enabled = sender.Checked
            Case CHB_Mafogh.Name
                Me.Z_SL_Mafogh.Enabled = sender.Checked
            Case CHB_Erja.Name
                Me.Z_SL_Erja.Enabled = sender.Checked
            Case CHB_Natije.Name
                Me.Z_List_Natije.Enabled = sender.Checked

            Case CHB_BGN.Name
                Me.CMB_BGN.Enabled = sender.Checked
            Case CHB_Hemayat.Name
                Me.CMB_Hemayat.Enabled = sender.Checked
            Case CHB_NNazar.Name
                Me.CMB_Nazar.Enabled = sender.Checked
            Case CHB_Matn.Name
                Me.txt_Matn.Enabled = sender.Checked
            Case CHB_Sharh.Name
                Me.txtMatn_Tahghigh.Enabled = sender.Checked
            Case CHB_Taghir.Name
                Me.txtTaghir.Enabled = sender.Checked
            Case CHB_Pishnahad.Name
                Me.txtPishnahad.Enabled = sender.Checked
            Case CHB_Adam.Name
                Me.txtMatn_Adam.Enabled = sender.Checked
            Case CHB_Nazar.Name
                Me.txtNazar.Enabled = sender.Checked
        End Select

    End Sub
    ''' <summary>
    ''' Three buttons share this handler: the filter is built the same way each time, and the
    ''' sender's Name then picks the destination. For example, with only CHB_Contact checked and IDs
    ''' 10 and 20, SQL becomes TableName &amp; " AND M_Tahghigh.Code_Tahghigh Between 10 AND 20".
    ''' </summary>
    Public Sub CmdReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdReport.Click, Cmd_Chart.Click, cmdSMS.Click
        Dim SQL As String = TableName
        If Me.CHB_Contact.Checked Then
            ' Val_ID is inserted without quotes, so it must render as a number; Between includes
            ' both ends.
            SQL += " AND M_Tahghigh.Code_Tahghigh Between " & Me.Z_Tahghigh_1.Val_ID & " AND " & Me.Z_Tahghigh_2.Val_ID

        End If
        If Me.CHB_Date.Checked Then
            ' The date texts go inside quotes, so they are compared in the format the date
            ' controls produce.
            SQL += " AND M_Tahghigh.Date_Tahghigh Between '" & Me.Z_Date1.Text & "' AND '" & Me.Z_Date2.Text & "' "

        End If
        If Me.CHB_Date2.Checked Then
            SQL += " AND M_Tahghigh.Date_Etebar Between '" & Me.Z_Date3.Text & "' AND '" & Me.Z_Date4.Text & "' "

        End If
        If Me.CHB_Date_Tahghigh.Checked Then
            SQL += " AND M_Tahghigh.Date_Bazdid Between '" & Me.Z_Date_Tahghigh1.Text & "' AND '" & Me.Z_Date_Tahghigh2.Text & "' "
        End If
        If Me.CHB_Mohaghegh.Checked Then
            ' ID("") is placed directly after In, so its result must already be a parenthesised
            ' list of codes.
            SQL += " AND M_Tahghigh.Code_SL_Mohageg In " & Me.Z_List_Mohaghegh.ID("")
        End If
        If Me.CHB_Elat.Checked Then
            SQL += " AND M_Tahghigh.Code_SL_TG_Elat In " & Me.Z_SL_Elat.ID("")
        End If
        If Me.CHB_Noe.Checked Then
            SQL += " AND M_Tahghigh.Code_SL_TG_Noe In " & Me.Z_SL_Noe.ID("")
        End If
        If Me.CHB_Mafogh.Checked Then
            SQL += " AND M_Tahghigh.Code_SL_TG_Mafogh In " & Me.Z_SL_Mafogh.ID("")
        End If
        If Me.CHB_Erja.Checked Then
            SQL += " AND M_Tahghigh.Code_SL_TG_Erja In " & Me.Z_SL_Erja.ID("")

        End If
        If Me.CHB_Natije.Checked Then
            SQL += " AND M_Tahghigh.Code_SL_Natije In " & Me.Z_List_Natije.ID("")

        End If
        If Me.CHB_BGN.Checked Then
            ' Combo values are inserted unquoted and matched with equality.
            SQL &= " AND M_Tahghigh.Vaziat_Bazdid = " & CMB_BGN.Value
        End If
        If Me.CHB_Hemayat.Checked Then
            SQL &= " AND M_Tahghigh.Noe_Hemayat = " & CMB_Hemayat.Value
        End If
        If Me.CHB_NNazar.Checked Then
            SQL &= " AND M_Tahghigh.Nazar_Mafogh = " & CMB_Nazar.Value
        End If
        If Me.CHB_Matn.Checked Then
            ' Doubling single quotes keeps the typed text inside the SQL literal; the % on both
            ' sides turns it into a contains match.
            SQL += " AND M_Tahghigh.Matn_Tahghigh Like '%" & Me.txt_Matn.Text.Replace("'", "''") & "%'"
        End If
        If Me.CHB_Sharh.Checked Then
            SQL += " AND M_Tahghigh.Bazdid_Sharh Like '%" & Me.txtMatn_Tahghigh.Text.Replace("'", "''") & "%'"
        End If
        If Me.CHB_Taghir.Checked Then
            SQL += " AND M_Tahghigh.Bazdid_Taghir Like '%" & Me.txtTaghir.Text.Replace("'", "''") & "%'"
        End If
        If Me.CHB_Pishnahad.Checked Then
            SQL += " AND M_Tahghigh.Bazdid_Pishnahad Like '%" & Me.txtPishnahad.Text.Replace("'", "''") & "%'"
        End If
        If Me.CHB_Adam.Checked Then
            SQL += " AND M_Tahghigh.Mafogh_Adam Like '%" & Me.txtMatn_Adam.Text.Replace("'", "''") & "%'"
        End If
        If Me.CHB_Nazar.Checked Then
            SQL += " AND M_Tahghigh.Mafogh_Sharh Like '%" & Me.txtNazar.Text.Replace("'", "''") & "%'"
        End If
        SQL += Me.Z_Costume1.SQL_Report


        Dim CR_Table As String = E_Public.Get_TMP_Name("CR_Rpt_", False)
        ' Code_Tahghigh > 0 gives a base WHERE so that every appended clause can start with AND.
        ' The inner joins keep only records with matching M_Afrad and M_Madad rows. If the view
        ' cannot be created, nothing is opened.
        If E_Data.ExecuteNonquery(Me, " Create View " & CR_Table & " AS Select M_Tahghigh.* from M_Tahghigh  inner Join M_Afrad On M_Tahghigh.Code_MA=M_Afrad.Code_MA inner Join M_Madad On M_Madad.Code_M=M_Afrad.Code_M Where Code_Tahghigh > 0 " & SQL) = False Then

            Exit Sub
        End If
        Select Case sender.name
            Case CmdReport.Name
                ' The preview receives the view name and this form's title.
                MDL_Form_Load(Me, New Frm_Prv(CR_Table, Frm_Prv.Enum_Noe_Prv.M_Tahghigh, Me.Text, Nothing, Nothing), False, True)

            Case Cmd_Chart.Name
                Dim CR_Table_Chart As String = E_Public.Get_TMP_Name("C_Rpt_", False)
                Dim SQL_Char As String
                ' Reads from the first view, so both views exist while the chart loads. Price is a
                ' constant 0 and Date_Tahghigh becomes Date_Chart; the two code columns are turned
                ' into display values through dbo.Get_Child.
                SQL_Char = " Create View " & CR_Table_Chart & " AS Select 0 as Price,Date_Tahghigh as Date_Chart "
                SQL_Char &= ",dbo.Get_Child(Code_SL_Mohageg) as [محقق] "
                SQL_Char &= ",dbo.Get_Child(Code_SL_Natije) as [نتیجه تحقیق] "
                SQL_Char &= " From " & CR_Table & " AS T "
                If E_Data.ExecuteNonquery(Me, SQL_Char) = False Then

                    Exit Sub
                End If
                MDL_Chart_Load(Me, CR_Table_Chart, False, "عدد")

                ' The chart view name goes to Del_Filde once MDL_Chart_Load returns.
                If E_Data.ExecuteNonquery(Me, " Del_Filde " & CR_Table_Chart) = False Then

                    Exit Sub
                End If

            Case cmdSMS.Name
                Dim CR_Table_SMS As String = E_Public.Get_TMP_Name("C_SMS_", False)
                ' Aliasing the first view as M_Tahghigh lets the join read like one on the base
                ' table. The literal 121 is emitted as the Noe_Form column of every row.
                Dim SQL_SMS As String = "Select K.Code_KH as Code_SMS,dbo.Get_Child(K.Code_SL_Onvan) as Onvan "
                SQL_SMS &= ",  K.Name_KH + ' ' + K.Fame_KH as Name_SMS, K.Mobile,Code_Tahghigh as Code_SMS2," & 121 & " as Noe_Form"

                SQL_SMS &= " From " & CR_Table & " M_Tahghigh"
                SQL_SMS &= " Inner Join K_Khayer K On K.Code_KH = M_Tahghigh.Code_KH"
                ' Drops donors whose mobile number is empty or three characters or shorter.
                SQL_SMS &= " Where len(K.Mobile) > 3 "
                If E_Data.ExecuteNonquery(Me, " Create View " & CR_Table_SMS & " AS " & SQL_SMS) = False Then

                    Exit Sub
                End If
                ' The Magic_SMS list for this record kind is passed to the SMS form together with
                ' the view and MdiMainForm.Z_SMS1.
                Dim Magics As ESH.Public.Magic_SMS() = MDL_SMS_Set_List(Z_SH.Noe_SMA.M_Tahghigh)
                MDL_Form_Load(Me, New ESH.SMS.frm_SMS_All(CR_Table_SMS, MdiMainForm.Z_SMS1, Magics, Nothing, Nothing), True, True)
                If E_Data.ExecuteNonquery(Me, " Del_Filde " & CR_Table_SMS) = False Then

                    Exit Sub
                End If

        End Select

        ' The first view is passed to Del_Filde last, after any view built on it has been handled.
        ' A failed step inside the chart or SMS branch returns before reaching this line.
        If E_Data.ExecuteNonquery(Me, " Del_Filde " & CR_Table) = False Then


        End If


    End Sub


End Class

''' <summary>
''' Builds a filtered K_Taj report from optional criteria, each switched on by a checkbox that also
''' enables that criterion's inputs. The click handler starts from the constructor's SQL prefix and
''' appends one AND clause per checked criterion. It then adds Z_Costume1's SQL fragment and creates
''' a temporary database view. Depending on which of three buttons raised the click, that view goes
''' to a preview form, is wrapped in a chart view, or is joined to K_Khayer for an SMS form. The
''' base view name is then passed to Del_Filde.
''' </summary>
Public Class Frm_G_K_Taj
#Region "Load Form"
    ''' <summary>
    ''' Holds SQL condition text, not a table name: CmdReport_Click starts its filter from it and
    ''' the text lands right after Code_K_Taj &gt; 0, so it must be empty or begin with a connective
    ''' such as AND.
    ''' </summary>
    Dim TableName As String
    Public Sub New(Optional ByVal TableName As String = Nothing)
        Me.TableName = TableName

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Z_Costume1.Z_Costume_Load(True)
    End Sub
    Private Sub Frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' All six pickers feed the three date ranges built in CmdReport_Click, in pairs 1-2, 3-4
        ' and 5-6.
        Z_Date1.Reset()
        Z_Date2.Reset()
        Z_Date3.Reset()
        Z_Date4.Reset()
        Z_Date5.Reset()
        Z_Date6.Reset()
        ' Index 0 selects the "no K_Naghd rows" payment filter, so that is the default once
        ' CHB_Pardakht is checked.
        COM_Noe.SelectedIndex = 0
    End Sub
#End Region
#Region "CheckBox_CheckedChanged"
    ''' <summary>
    ''' One handler serves every criterion checkbox, dispatching on the late-bound sender Name and
    ''' mirroring Checked into the Enabled state of that criterion's inputs. A new criterion needs
    ''' both a Handles entry here and a Case.
    ''' </summary>
    Private Sub CheckBox_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CHB_Contact.CheckedChanged, CHB_Fish.CheckedChanged, CHB_Mojavez.CheckedChanged, CHB_Noe.CheckedChanged, CHB_Shive.CheckedChanged, CHB_Tahsildar.CheckedChanged, CHB_Date2.CheckedChanged, CHB_Date.CheckedChanged, CHB_Date3.CheckedChanged, CHB_Marhom.CheckedChanged, CHB_Ehda.CheckedChanged, CHB_Matn.CheckedChanged, CHB_ADD.CheckedChanged, CHB_SefareshD.CheckedChanged, CHB_Pardakht.CheckedChanged, CHB_Sefaresh.CheckedChanged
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
                lblAz3.Enabled = sender.Checked
                lblTa3.Enabled = sender.Checked
            Case CHB_Tahsildar.Name
                Z_Tahsildar.Enabled = sender.Checked
            Case CHB_Noe.Name
                Z_List_Noe.Enabled = sender.Checked
            Case CHB_Shive.Name
                Z_List_Shive.Enabled = sender.Checked
            Case CHB_Sefaresh.Name
                Z_List_Sefaresh.Enabled = sender.Checked
            Case CHB_Date2.Name
                Z_Date3.Enabled = sender.Checked
                Z_Date4.Enabled = sender.Checked
                lblaz_D2.Enabled = sender.Checked
                lblTa_D2.Enabled = sender.Checked
            Case CHB_Date3.Name
                Z_Date5.Enabled = sender.Checked
                Z_Date6.Enabled = sender.Checked
                lblaz_D3.Enabled = sender.Checked
                lblTa_D3.Enabled = sender.Checked
            Case CHB_Fish.Name
                Z_Hesab1.Enabled = sender.Checked
                Z_Hesab2.Enabled = sender.Checked
                lblaz_Fish.Enabled = sender.Checked
                lblTa_Fish.Enabled = sender.Checked
            Case CHB_Marhom.Name
                Z_Marhom.Enabled = sender.Checked
            Case CHB_Ehda.Name
                txt_Ehda.Enabled = sender.Checked
            Case CHB_Matn.Name
                txt_Matn.Enabled = sender.Checked
            Case CHB_ADD.Name
                Z_Select_Tree_ADD.Enabled = sender.Checked
            Case CHB_SefareshD.Name
                txt_Sefaresh.Enabled = sender.Checked
            Case CHB_Pardakht.Name
                COM_Noe.Enabled = sender.Checked
        End Select
    End Sub
#End Region
#Region "Start Report"
    Public Sub CmdReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdReport.Click, Cmd_Chart.Click, cmdSMS.Click
        Dim Qry As String
        Dim Temp As String
        Dim RptName As String
        Qry = Me.TableName

        ' Numeric values are inserted unquoted, while text values are quoted with single quotes
        ' doubled. For example, codes 10 and 20 give " AND K_Taj.Code_K_Taj Between 10 AND 20",
        ' inclusive at both ends.
        If CHB_Contact.Checked Then Qry += " AND K_Taj.Code_K_Taj Between " & txtCode1.Z_Val() & " AND " & txtCode2.Z_Val()
        If CHB_Mojavez.Checked Then Qry += " AND K_Taj.Price_K_Taj Between " & Val(Z_Price_1.z_Price) & " AND " & Val(Z_Price_2.z_Price)
        ' Dates are compared as quoted text, and doubling any single quote keeps the typed value
        ' inside its literal.
        If CHB_Date.Checked Then Qry += " AND K_Taj.Date_K_Taj Between '" & Z_Date1.Text.Replace("'", "''") & "' AND '" & Z_Date2.Text.Replace("'", "''") & "' "
        If CHB_Date2.Checked Then Qry += " AND K_Taj.Date_Marasem Between '" & Z_Date3.Text.Replace("'", "''") & "' AND '" & Z_Date4.Text.Replace("'", "''") & "' "
        If CHB_Date3.Checked Then Qry += " AND K_Taj.Date_Tahvil Between '" & Z_Date5.Text.Replace("'", "''") & "' AND '" & Z_Date6.Text.Replace("'", "''") & "' "
        If CHB_Fish.Checked Then Qry += " AND K_Taj.Code_HS Between " & Z_Hesab1.Val_ID() & " AND " & Z_Hesab2.Val_ID()
        If CHB_Tahsildar.Checked Then Qry += " AND K_Taj.Code_KT = " & Z_Tahsildar.Val_ID()
        ' The ID("") result follows In directly, so it must already be a parenthesised list.
        If CHB_Noe.Checked Then Qry += " AND K_Taj.Code_SL_Marasem In " & Z_List_Noe.ID("")
        If CHB_Sefaresh.Checked Then Qry += " AND K_Taj.Code_SL_Taj In " & Z_List_Sefaresh.ID("")
        If CHB_Shive.Checked Then Qry += " AND K_Taj.Code_SL_Shive In " & Z_List_Shive.ID("")
        If CHB_Marhom.Checked Then Qry += " AND K_Taj.Code_K_Taj_Marhom = " & Val(Z_Marhom.ID)
        ' Like '%text%' is a substring match, so empty text matches every row whose Name_Taj is
        ' not null.
        If CHB_Ehda.Checked Then Qry += " AND K_Taj.Name_Taj Like '%" & txt_Ehda.Text.Replace("'", "''") & "%'"
        If CHB_Matn.Checked Then Qry += " AND K_Taj.Matn_K_Taj Like '%" & txt_Matn.Text.Replace("'", "''") & "%'"
        If CHB_ADD.Checked Then Qry += " AND K_Taj.ADD_Code in " & Z_Select_Tree_ADD.ID()
        If CHB_SefareshD.Checked Then Qry += " AND K_Taj.Name_Sefaresh Like '%" & txt_Sefaresh.Text.Replace("'", "''") & "%'"
        If CHB_Pardakht.Checked Then
            ' In case 2, Sum over no payments is NULL, so the comparison fails and unpaid rows
            ' drop out. Price 500 with payments 500 gives 0, which is included. Case 3 uses
            ' Isnull, so price 500 with no payments gives 500 > 0 and is included.
            Select Case COM_Noe.SelectedIndex
                Case 0
                    Qry += " AND Code_K_Taj Not In (Select Code_K_Taj From K_Naghd Where K_Naghd.Code_K_Taj = K_Taj.Code_K_Taj) "
                Case 1
                    Qry += " AND Code_K_Taj In (Select Code_K_Taj From K_Naghd Where K_Naghd.Code_K_Taj = K_Taj.Code_K_Taj) "
                Case 2
                    Qry += " AND (K_Taj.Price_K_Taj-(Select Sum(Price_K_Naghd) From K_Naghd Where K_Naghd.Code_K_Taj = K_Taj.Code_K_Taj)) <= 0 "
                Case 3
                    Qry += " AND (K_Taj.Price_K_Taj-(Select Isnull(Sum(Price_K_Naghd),0) From K_Naghd Where K_Naghd.Code_K_Taj = K_Taj.Code_K_Taj)) > 0 "
            End Select
        End If
        ' The custom fragment is appended after every checkbox clause, so it too must start with
        ' its own connective.
        Qry += Z_Costume1.SQL_Report()
        RptName = E_Public.Get_TMP_Name("CR_Rpt_", False)
        ' The inner join drops K_Taj rows with no matching K_Khayer. Code_K_Taj > 0 gives every
        ' appended clause a condition to follow. If creation fails, the handler returns before any
        ' form opens.
        If E_Data.ExecuteNonquery(Me, " Create View " & RptName & " AS Select K_Taj.* from K_Taj inner Join K_Khayer On K_Taj.Code_KH=K_Khayer.Code_KH Where Code_K_Taj > 0 " & Qry) = False Then
            Exit Sub
        End If

        ' sender.name is late-bound; the three buttons share this handler and differ only from
        ' here on.
        Select Case sender.name
            Case CmdReport.Name
                MDL_Form_Load(Me, New Frm_Prv(RptName, Frm_Prv.Enum_Noe_Prv.K_Taj, Me.Text, Nothing, Nothing), False, True)
            Case Cmd_Chart.Name
                Dim RptChart As String
                RptChart = E_Public.Get_TMP_Name("C_Rpt_", False)
                Dim Qry_Create_Table_Chart As String
                ' The chart view reads the report view, not K_Taj directly. Price is cast to
                ' bigint, and each Persian-titled column becomes a chart dimension.
                Qry_Create_Table_Chart = " Create View " & RptChart & " AS Select cast(Price_K_Taj as bigint) as Price,Date_K_Taj as Date_Chart "
                Qry_Create_Table_Chart += ",dbo.Get_Child(Code_SL_Marasem) as [نوع مراسم] "
                Qry_Create_Table_Chart += ",dbo.Get_Child(Code_SL_Taj) as [نوع سفارش] "
                Qry_Create_Table_Chart += ",Name_K_Taj_Marhom as [نام مرحوم/مرحومه] "
                Qry_Create_Table_Chart += ",dbo.Get_Child(Code_SL_Shive) as [شیوه پرداخت] "
                Qry_Create_Table_Chart += ",dbo.Get_Name_KT(Code_KT) as [تحصیلدار] "
                ' A left join keeps rows without a K_Taj_Marhom match, which then show a null
                ' name.
                Qry_Create_Table_Chart += " From " & RptName & " AS T Left Join K_Taj_Marhom KT On T.Code_K_Taj_Marhom = KT.Code_K_Taj_Marhom "
                If E_Data.ExecuteNonquery(Me, Qry_Create_Table_Chart) = False Then Exit Select
                MDL_Chart_Load(Me, RptChart, True, "ریال")
                ' The chart view name goes to Del_Filde after MDL_Chart_Load returns. A failure
                ' only leaves the Select, so the base view is still handled below.
                If E_Data.ExecuteNonquery(Me, " Del_Filde " & RptChart) = False Then Exit Select
            Case cmdSMS.Name
                Dim RptCustomer As String
                RptCustomer = E_Public.Get_TMP_Name("C_SMS_", False)
                ' Only customers whose Mobile is longer than three characters are listed. Noe_Form
                ' is fixed at 21, and Code_SMS2 carries the K_Taj code alongside the customer
                ' code.
                Temp = "Select K.Code_KH as Code_SMS,dbo.Get_Child(K.Code_SL_Onvan) as Onvan " & _
                " ,  K.Name_KH + ' ' + K.Fame_KH as Name_SMS" & _
                ", K.Mobile,Code_K_Taj as Code_SMS2," & 21 & " as Noe_Form" & _
                " From " & RptName & " K_Taj Inner Join K_Khayer K On K.Code_KH = K_Taj.Code_KH Where len(K.Mobile) > 3 "
                If E_Data.ExecuteNonquery(Me, " Create View " & RptCustomer & " AS " & Temp) = False Then Exit Select
                Dim SMS_Magic() As ESH.Public.Magic_SMS = MDL_SMS_Set_List(Z_SH.Noe_SMA.K_Taj)
                ' The SMS form receives the customer view name plus the SMS list built for K_Taj,
                ' and the view name goes to Del_Filde once MDL_Form_Load returns.
                MDL_Form_Load(Me, New ESH.SMS.frm_SMS_All(RptCustomer, My.Forms.MdiMainForm.Z_SMS1, SMS_Magic, Nothing, Nothing), True, True)
                If E_Data.ExecuteNonquery(Me, " Del_Filde " & RptCustomer) = False Then Exit Select
        End Select
        ' Runs for whichever button was clicked, passing the base view name to Del_Filde once the
        ' chosen branch finishes; the result is not acted on.
        If E_Data.ExecuteNonquery(Me, " Del_Filde " & RptName) = False Then
        End If
    End Sub
#End Region
End Class

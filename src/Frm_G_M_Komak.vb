' Collects optional range filters for assistance records and appends them as SQL conditions to the
' text passed in at construction. The checkboxes switch each filter's input controls on or off.
' Clicking a button creates a temporary view that joins V_M_Komak with M_Afrad and M_Madad under
' those conditions. That view then feeds a report preview or a chart, and Del_Filde is run with
' its name at the end.
Imports ESH.Tools

Public Class Frm_G_M_Komak

#Region "Property "
    ''' <summary>
    ''' Starting text of the filter string; every condition is appended to it. A Nothing value acts
    ''' as an empty string when concatenated.
    ''' </summary>
    Dim TableName As String

#End Region
#Region "Load Form"

    Public Sub New(Optional ByVal TableName As String = Nothing)

        Me.TableName = TableName
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub Frm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ' Selects the first type here so COM_Noe always has an index that one of the four
        ' Noe_Komak cases matches.
        COM_Noe.SelectedIndex = 0
        Z_Date1.Reset()
        Z_Date2.Reset()
    End Sub
#End Region

    Private Sub CheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CHB_Date.CheckedChanged, CHB_Mojavez.CheckedChanged, CHB_Contact.CheckedChanged, CHB_Hesab.CheckedChanged, CHB_Noe.CheckedChanged
        ' Member access on sender is late-bound, so any control wired to this handler only needs
        ' Name and Checked.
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
            Case CHB_Hesab.Name
                Z_Hesab1.Enabled = sender.Checked
                Z_Hesab2.Enabled = sender.Checked
                lblHesab_AZ.Enabled = sender.Checked
                lblHesab_Ta.Enabled = sender.Checked
            Case CHB_Noe.Name
                COM_Noe.Enabled = sender.Checked
        End Select
    End Sub

    ''' <summary>
    ''' Each condition begins with " AND" because it follows "Where Code_Komak &gt; 0". For example,
    ''' codes 5 and 9 add " AND Code_Komak Between 5 AND 9".
    ''' </summary>
    Public Sub CmdReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdReport.Click, Cmd_Chart.Click, cmdSMS.Click

        Dim str_Sql As String = TableName

        If CHB_Contact.Checked Then _
             str_Sql &= " AND Code_Komak Between " & txtCode1.Z_Val & " AND " & txtCode2.Z_Val

        If CHB_Mojavez.Checked Then _
            str_Sql &= " AND Price Between " & Val(Z_Price_1.z_Price) & " AND " & Val(Z_Price_2.z_Price)

        If CHB_Date.Checked Then _
            str_Sql &= " AND Date_Komak Between '" & Replace(Z_Date1.Text, "'", "''") & "' AND '" & Replace(Z_Date2.Text, "'", "''") & "' "

        If CHB_Hesab.Checked Then _
            str_Sql &= " AND Code_HS Between " & Val(Z_Hesab1.ID) & " AND " & Val(Z_Hesab2.ID)

        If CHB_Noe.Checked Then
            ' Index 0 maps to 110, 1 to 111, 2 to 114 and 3 to 115.
            Select Case COM_Noe.SelectedIndex
                Case 0
                    str_Sql += " AND Noe_Komak = " & 110
                Case 1
                    str_Sql += " AND Noe_Komak = " & 111
                Case 2
                    str_Sql += " AND Noe_Komak = " & 114
                Case 3
                    str_Sql += " AND Noe_Komak = " & 115

            End Select
        End If

        Dim Re_TblAdi As String = E_Public.Get_TMP_Name("CR_Rpt_", False)
        ' If the view cannot be created, the handler exits before any output and before Del_Filde.
        If Not E_Data.ExecuteNonquery(Me, " Create View " & Re_TblAdi & " AS Select V_M_Komak.* from V_M_Komak " & _
                                      "inner Join M_Afrad On V_M_Komak.Code_MA=M_Afrad.Code_MA " & _
                                      " inner Join M_Madad On M_Madad.Code_M=M_Afrad.Code_M Where Code_Komak > 0 " & str_Sql) Then Exit Sub

        Select Case sender.name

            Case CmdReport.Name
                MDL_Form_Load(Me, New Frm_Prv(Re_TblAdi, Frm_Prv.Enum_Noe_Prv.M_KomakKol, Me.Text, Nothing, Nothing), False, True)
            Case Cmd_Chart.Name
                Dim Re_TblAdi_C As String = E_Public.Get_TMP_Name("C_Rpt_", False)

                ' The chart view is built on top of the first view and joins S_Hesab to get
                ' Name_HS.
                Dim Str_Sel2 As String = " Create View " & Re_TblAdi_C & " AS Select Cast(Price as bigint) as Price,Date_Komak as Date_Chart "
                Str_Sel2 &= ",Name_HS as [سرفصل]"
                Str_Sel2 &= ",Noe_Komak as [نوع کمک]"

                Str_Sel2 &= " From " & Re_TblAdi & " AS T inner Join S_Hesab H On T.Code_HS = H.Code_HS "
                ' Exit Select skips the chart but still reaches the final Del_Filde call.
                If Not E_Data.ExecuteNonquery(Me, Str_Sel2) Then Exit Select
                Mdls_Report.MDL_Chart_Load(Me, Re_TblAdi_C, True, "ریال")
                ' A failed Del_Filde on the chart view does not skip the Del_Filde call
                ' for Re_TblAdi below.
                E_Data.ExecuteNonquery(Me, " Del_Filde " & Re_TblAdi_C)
            Case cmdSMS.Name

        End Select



        ' Runs for every button once the first view exists, including cmdSMS.
        If Not E_Data.ExecuteNonquery(Me, " Del_Filde " & Re_TblAdi) Then
        End If
    End Sub
End Class

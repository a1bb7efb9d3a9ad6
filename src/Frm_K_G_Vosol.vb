' Builds a filtered report of K_Ghabz records and shows it through Frm_S_Pr. On load, and whenever
' the xfrm filter dialog returns OK, L_Data copies that dialog's SQL_Filter into the form and
' shows how many K_Khayer rows match it. CmdReport_Click joins that stored filter with clauses
' from the checked options and a list of Noe_Ghabz codes. It creates a temporary view from the
' result, passes the view's name to Frm_S_Pr, and drops the view with Del_Filde afterward.
Imports ESH.Tools
Imports MdlsPoblic

Public Class Frm_K_G_Vosol
    ''' <summary>
    ''' Created once with the form and kept, so filter choices made in this dialog persist between
    ''' clicks of Cmd_Filter.
    ''' </summary>
    Private xfrm As New Frm_G_Khayer(True, Z_SH.Noe_SMA.K_Khayer_KM)

    ''' <summary>
    ''' Empty until L_Data runs. It is appended straight after an existing condition, so it must be
    ''' empty or start with a connective such as AND.
    ''' </summary>
    Private SQL_Filter As String = ""

    Public Sub New()
        MyBase.New()
        Me.InitializeComponent()
        '--------------------------------------------------
        Me.Z_Date_Az_D1.Reset()
        Me.Z_Date_Ta_D1.Reset()
    End Sub

    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        '-------------------------------------- 
        Call L_Data()
        '-------------------------------------- 
    End Sub

#Region " Check  Text Box "
    ''' <summary>
    ''' کلیک روی چک باکس ها و فعال و غیرفعال کردن کنترلهای مربوطه 
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CHB_D1.CheckedChanged, CHB_Radif.CheckedChanged, CHB_Tahsildar.CheckedChanged, CHB_Hesab.CheckedChanged
        '------------------------------------------------- 
        Select Case sender.name
            Case Me.CHB_Radif.Name
                Me.txtRadif1.Enabled() = sender.Checked
                Me.txtRadif2.Enabled() = sender.Checked
                Me.lblaz_Radif.Enabled = sender.Checked
                Me.lblTa_Radif.Enabled = sender.Checked
            Case Me.CHB_D1.Name
                Me.Z_Date_Az_D1.Enabled() = sender.Checked
                Me.Z_Date_Ta_D1.Enabled() = sender.Checked
                Me.lblaz_D1.Enabled = sender.Checked
                Me.lblta_D1.Enabled = sender.Checked
            Case Me.CHB_Tahsildar.Name
                Me.Z_Tahsildar.Enabled() = sender.Checked
            Case Me.CHB_Hesab.Name
                Me.Z_Hesab.Enabled() = sender.Checked
        End Select
        '-------------------------------------------------      
    End Sub

#End Region

#Region " Vaziat Sodor Ghabz "
    ''' <summary>
    ''' گزارش صدور قبوض
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Sub CmdReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdReport.Click

        '--------------------------------------------------------------------------------------
        '---------------------- با توجه به انتخابهای کاربر گزارش را تهیه می کند
        '--------------------------------------------------------------------------------------                
        Dim SQL_Where As String = ""
        '------------------------------------ 
        If Me.CHB_Radif.Checked Then
            ' Sql_Number turns each bound into a plain number. For example, 10 and 50 give " AND
            ' K_Ghabz.Code_K_Ghabz Between 10 AND 50", and Between includes both ends.
            SQL_Where += " AND K_Ghabz.Code_K_Ghabz Between " & Sql_Number(Me.txtRadif1.Z_Val) & " AND " & Sql_Number(Me.txtRadif2.Z_Val)
        End If
        '------------------------------------ 
        If Me.CHB_D1.Checked Then
            ' Dates are compared as quoted text, with single quotes doubled so the typed value
            ' stays inside the literal.
            SQL_Where += " AND K_Ghabz.Date_K_Ghabz Between '" & Replace(Me.Z_Date_Az_D1.Text, "'", "''") & "' AND '" & Replace(Me.Z_Date_Ta_D1.Text, "'", "''") & "'"
        End If
        '------------------------------------ 
        If Me.CHB_Tahsildar.Checked Then
            SQL_Where += " AND K_Ghabz.Code_KT = " & Sql_Number(Me.Z_Tahsildar.Val_ID)
        End If
        '------------------------------------ 
        If Me.CHB_Hesab.Checked Then
            SQL_Where += " AND K_Ghabz.Code_HS = " & Sql_Number(Me.Z_Hesab.Val_ID)
        End If
        '------------------------------------ 
        Dim Code_Noe_KG As String = "0"
        '------------------------------------ 
        If Me.CHB_SUM_Ghabz.Checked Then
            ' Code_Noe_KG starts as "0", so the IN list below is never empty. With only Zebh and
            ' Taj checked it becomes "0,24,21".
            Code_Noe_KG += "," & 25
        End If
        '------------------------------------ 
        If Me.CHB_SUM_Aytam.Checked Then
            Code_Noe_KG += "," & 22
        End If
        '------------------------------------ 
        If Me.CHB_SUM_Tahod_M.Checked Then
            Code_Noe_KG += "," & 26
        End If
        '------------------------------------ 
        If Me.CHB_SUM_Zebh.Checked Then
            Code_Noe_KG += "," & 24
        End If
        '------------------------------------ 
        If Me.CHB_SUM_Tahod.Checked Then
            Code_Noe_KG += "," & 19
        End If
        '------------------------------------ 
        If Me.CHB_SUM_Taj.Checked Then
            Code_Noe_KG += "," & 21
        End If
        '------------------------------------ 
        If Me.CHB_SUM_Khadamat.Checked Then
            Code_Noe_KG += "," & 17
        End If
        '------------------------------------ 
        SQL_Where += " AND K_Ghabz.Noe_Ghabz in (" & Code_Noe_KG & ")"

        '------------------------------------ 
        Call E_Public.Mdl_Wait(Me, "لطفا چند لحظه صبر كنيد...")
        '------------------------------------ 
        Dim TMP As String = E_Public.Get_TMP_Name(Me.Name, False)

        Dim StrQ As String = "Create View " & TMP & " As  "

        ' The inner join keeps only K_Ghabz rows whose Code_KH exists in K_Khayer, so the K_Khayer
        ' conditions in SQL_Filter can restrict them. Only rows with BGN 1 or 2 are included.
        StrQ += " Select K_Ghabz.* from K_Ghabz Inner Join K_Khayer On K_Ghabz.Code_KH = K_Khayer.Code_KH " & _
                " Where K_Ghabz.BGN in(1,2) " & SQL_Filter & SQL_Where

        ' If the view cannot be created, the wait message is removed and no report is opened.
        If Not E_Data.ExecuteNonquery(Me, StrQ) Then
            Call E_Public.Mdl_Wait_Remove(Me)
            Exit Sub
        End If

        Dim frm As New Frm_S_Pr(Me.Text, Frm_S_Pr.Enum_Noe_Sodor.Vosol_Ghabz, TMP, "", "", Nothing)

        ' Both branches drop the temporary view and remove the wait message. A Yes result also
        ' disposes this form.
        Select Case frm.ShowDialog

            Case System.Windows.Forms.DialogResult.Yes
                '------------------------ 
                Call E_Public.Mdl_Wait_Remove(Me)
                '------------------------------------------
                Call E_Data.ExecuteNonquery(Me, " Del_Filde " & TMP)
                '------------------------------------------ 
                Me.Dispose()
                '------------------------------------------ 
            Case Else
                '------------------------------------------
                Call E_Data.ExecuteNonquery(Me, " Del_Filde " & TMP)
                '------------------------ 
                Call E_Public.Mdl_Wait_Remove(Me)
                '------------------------------------------
        End Select

        ' A form shown with ShowDialog is not disposed when it closes, so it is released here.
        frm.Dispose()

    End Sub

#End Region

    Private Shared Function Sql_Number(ByVal Value As Object) As String
        ' Val reads the leading number and gives 0 for text that doesn't start with one; for
        ' example, "12ab" gives 12. The invariant culture always writes a dot as the decimal
        ' separator, so 3.5 becomes "3.5".
        Return Val(Value).ToString(System.Globalization.CultureInfo.InvariantCulture)
    End Function

#Region " Filter Khayeran "

    ''' <summary>
    ''' Only an OK result reloads the filter; any other result leaves SQL_Filter and the count as
    ''' they were.
    ''' </summary>
    Private Sub Cmd_Filter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_Filter.Click
        '------------------------------------------------- 
        If Me.xfrm.ShowDialog = Windows.Forms.DialogResult.OK Then
            '---------------------------------- 
            Call L_Data()
        End If
        '------------------------------------------------- 
    End Sub

#End Region

#Region " L Data "
    ''' <summary>
    ''' Copies the dialog's current filter and shows the matching K_Khayer row count, using Code_KH
    ''' &gt; 0 as the base condition so the filter can be appended after it.
    ''' </summary>
    Private Sub L_Data()
        '--------------------------------------------------------------------------------------
        SQL_Filter = xfrm.SQL_Filter
        '------------------------------------------------- 
        txtFilter.Text = E_Data.Find_Data(Me, "Select Count(*) from K_Khayer Where Code_KH > 0 " & SQL_Filter)
    End Sub
#End Region


End Class

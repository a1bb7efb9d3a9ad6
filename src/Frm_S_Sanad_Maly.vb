Imports ESH.Data
''' <summary>
''' Sends the financial documents (S_Pardakht) and their cheques' operations (S_Pardakht_Check) still
''' not sent, between two dates, to accounting: they are shown, their accounting document can be seen
''' (Frm_S_Sanad), and sending marks them ACC_BGN = 2, after which their forms open read-only. A
''' document without its account codes, or a cheque operation dated before its document, stops the
''' sending. IS_Test opens the form to look only, without sending.
''' </summary>
Public Class Frm_S_Sanad_Maly

    Public Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Dispose()
    End Sub

    Public Sub New(ByVal IS_Test As Boolean)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        CmdSave.Visible = Not IS_Test
        Z_Date_Az_D1.Reset()
        Z_Date_Ta_D1.Reset()
        Z_Date_Az_D1.Enabled = False
        Z_Date_Ta_D1.Enabled = False
    End Sub

    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CmdReport_Click(Nothing, Nothing)
    End Sub

    Private Sub CHB_D1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CHB_D1.CheckedChanged
        Z_Date_Az_D1.Enabled = CHB_D1.Checked
        Z_Date_Ta_D1.Enabled = CHB_D1.Checked
    End Sub

    ''' <summary>The dates of the filter: all dates (0 to 9999) when none is chosen.</summary>
    Private Function Date1() As String
        Return If(CHB_D1.Checked, Z_Date_Az_D1.Text, "0")
    End Function

    Private Function Date2() As String
        Return If(CHB_D1.Checked, Z_Date_Ta_D1.Text, "9999")
    End Function

    Private Function Date_Params() As Databank.ESH_ParametrCollection
        Date_Params = New Databank.ESH_ParametrCollection
        Date_Params.Add("@Date1", SqlDbType.VarChar, Date1)
        Date_Params.Add("@Date2", SqlDbType.VarChar, Date2)
    End Function

    Public Sub CmdReport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdReport.Click
        Dim DT As New DataTable
        If Not E_Data.Open_Data(Me, DT, "Select Code_Komak as [شماره سند], Date_Komak as [تاریخ], Komak as [نوع], Name_Bed as [از], Name_Bes as [به], Price as [مبلغ]," &
                                " ACC_Code_Be as [حساب بدهکار], ACC_Code_Az as [حساب بستانکار], Matn as [توضیحات] From V_S_Maly" &
                                " Where ACC_BGN = 1 AND Date_Komak Between @Date1 AND @Date2 Order By Date_Komak, Code_Komak", Date_Params.Params, True) Then Exit Sub
        DGV_Maly.DataSource = DT
        DGV_Maly.Columns(5).DefaultCellStyle.Format = "#,##0"
    End Sub

    Private Sub CmdSanad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSanad.Click
        Dim SQL As String = " AND Date_Komak Between '" & Replace(Date1, "'", "''") & "' AND '" & Replace(Date2, "'", "''") & "'"
        MDL_Form_Load(Me, New Frm_S_Sanad(SQL, Frm_S_Sanad.Noe_Sanad_enum.Maly, Date1, Date2), False, True)
    End Sub

    ''' <summary>The faults of a view of the errors (V_S_Sarfasl_ERROR, V_S_Khazane_ERROR) between the dates.</summary>
    Private Function Count_Error(ByVal View As String) As Long
        Dim DT As New DataTable
        If Not E_Data.Open_Data(Me, DT, "Select Count(*) From " & View & " Where Date_Komak Between @Date1 AND @Date2", Date_Params.Params, True) Then Return -1
        Return CLng(DT.Rows(0)(0))
    End Function

    Public Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        Dim Sarfasl As Long = Count_Error("V_S_Sarfasl_ERROR")
        Dim Khazane As Long = Count_Error("V_S_Khazane_ERROR")
        If Sarfasl <> 0 OrElse Khazane <> 0 Then
            E_Error.MDL_MsgBox("تعداد " & Sarfasl & " سند بدون کد حساب و " & Khazane & " عملیات چک پیش از تاریخ سند وجود دارد؛ پیش از ارسال آنها را اصلاح کنید", ESH.Error.ESH_Error.Noe_Msgbox.Warning, Me.Text)
            Exit Sub
        End If
        If E_Error.MDL_MsgBox("اسناد مالی به حسابداری ارسال شود؟", ESH.Error.ESH_Error.Noe_Msgbox.Yes_No, Me.Text) <> MsgBoxResult.Yes Then Exit Sub
        If E_Data.Begin_Transaction("S_Sanad_Maly" & ID_SYS_TMP) = False Then Exit Sub
        If E_Data.ExecuteNonquery(Me, "UPDATE S_Pardakht SET ACC_BGN = 2 WHERE ACC_BGN = 1 AND Date_S_Pardakht Between @Date1 AND @Date2 ;" &
                                  " UPDATE S_Pardakht_Check SET ACC_BGN = 2 WHERE ACC_BGN = 1 AND Date_Check Between @Date1 AND @Date2", CommandType.Text, Date_Params.Params, True, 0) = False Then
            E_Data.RollBack_Transaction(Me, "S_Sanad_Maly" & ID_SYS_TMP)
            Exit Sub
        End If
        If E_Data.Commit_Transaction("S_Sanad_Maly" & ID_SYS_TMP) = False Then Exit Sub
        E_Public.User_Log(ESH.Public.User.ZS_User_Log.Save, "0", Me.Text & " " & Date1() & " - " & Date2())
        E_Error.MDL_MsgBox("اسناد با موفقیت ارسال شد", ESH.Error.ESH_Error.Noe_Msgbox.Reload, "", ESH.Error.ESH_Error.Noe_Button.OK)
        Me.DialogResult = System.Windows.Forms.DialogResult.Yes
    End Sub
End Class

''' <summary>
''' The accounting document of the records a filter takes, still not sent (ACC_BGN = 1), between two
''' dates: each record debits its receiving account and credits its paying one, summed by account.
''' Issuing it closes the form with Yes, and the caller marks the records sent.
''' </summary>
Public Class Frm_S_Sanad

    ''' <summary>Where the records come from: the donors' aid (V_K_ACC) or the financial documents (V_S_Maly).</summary>
    Public Enum Noe_Sanad_enum
        Khayerin = 1
        Maly = 2
    End Enum

    ''' <summary>The records with their two account codes; the caller's filter names the view as K.</summary>
    Private Src As String

    Public Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Dispose()
    End Sub

    ''' <summary>SQL is the caller's filter (" AND ..."), added to the view's own condition.</summary>
    Public Sub New(ByVal SQL As String, ByVal Noe_Sanad As Noe_Sanad_enum, ByVal Date1 As String, ByVal Date2 As String)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Select Case Noe_Sanad
            Case Noe_Sanad_enum.Khayerin
                Src = "Select Code_Komak, Price, ACC_2 as ACC_Bed, ACC_1 as ACC_Bes From V_K_ACC K Where ACC_BGN = 1 " & SQL
                lblTitle.Text = "سند درآمدهای خیرین"
            Case Noe_Sanad_enum.Maly
                Src = "Select Code_Komak, Price, ACC_Code_Be as ACC_Bed, ACC_Code_Az as ACC_Bes From V_S_Maly K Where ACC_BGN = 1 " & SQL
                lblTitle.Text = "سند دریافت و پرداختها"
        End Select
        ' The caller passes 0 and 9999 when no dates were chosen.
        If Date1 <> "0" Then lblTitle.Text &= " از تاریخ " & Date1 & " تا تاریخ " & Date2
    End Sub

    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim DT As New DataTable
        If Not E_Data.Open_Data(Me, DT, "Select ACC_Bed as [کد حساب], dbo.H_Name_Hesab(ACC_Bed, 0) as [نام حساب], Sum(Price) as [بدهکار], 0 as [بستانکار] From (" & Src & ") S Group By ACC_Bed" &
                                " Union All Select ACC_Bes, dbo.H_Name_Hesab(ACC_Bes, 0), 0, Sum(Price) From (" & Src & ") S Group By ACC_Bes", True) Then
            CmdSave.Visible = False
            Exit Sub
        End If
        DGV_Sanad.DataSource = DT
        DGV_Sanad.Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DGV_Sanad.Columns(2).DefaultCellStyle.Format = "#,##0"
        DGV_Sanad.Columns(3).DefaultCellStyle.Format = "#,##0"
        Dim Bed, Bes As Double
        Dim No_ACC As Integer = 0
        For Each Row As DataRow In DT.Rows
            Bed += Val(E_Public.Null_Load(Row(2)))
            Bes += Val(E_Public.Null_Load(Row(3)))
            If IsDBNull(Row(0)) OrElse Row(0).ToString = "" Then No_ACC += 1
        Next
        lblJame.Text = "تعداد اسناد: " & Val(E_Data.Find_Data(Me, "Select Count(*) From (" & Src & ") S")) &
                       "   جمع بدهکار: " & E_Public.Mdl_Price_Format(Bed) & "   جمع بستانکار: " & E_Public.Mdl_Price_Format(Bes)
        If No_ACC > 0 Then lblJame.Text &= "   (" & No_ACC & " ردیف بدون کد حساب)"
        CmdSave.Visible = DT.Rows.Count > 0
    End Sub

    Public Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        E_Public.User_Log(ESH.Public.User.ZS_User_Log.Save, "0", Me.Text & " " & lblTitle.Text)
        Me.DialogResult = System.Windows.Forms.DialogResult.Yes
    End Sub
End Class

Imports ESH.Data
Imports ESH.Tools
Imports ESH.Error
Public Class Frm_K_Faktor

    ''' <summary>
    ''' The kind of slip, as V_S_Faktor's Noe_F names it: 11 the donors' non-cash receipts (K_Havale),
    ''' 21 the needy's issue slips (M_Havale).
    ''' </summary>
    Private Noe As Integer
    ''' <summary>
    ''' Table, code column and date column that the queries name; the constructor picks them by Noe,
    ''' so both kinds of slip share one form.
    ''' </summary>
    Private Name_Table As String
    Private Name_Code As String
    Private Name_Date As String
    ''' <summary>
    ''' The total-amount column has this name in both slip tables, so it needs no choice per kind.
    ''' </summary>
    Private Name_Price As String = "Price_Kol"

    Public Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Noe 21 selects the needy's slips; 11 and any other value fall to the donors' receipts, so
    ''' the table name is never left empty.
    ''' </summary>
    Public Sub New(ByVal Noe As Integer)
        Me.Noe = Noe
        InitializeComponent()
        Select Case Noe
            Case 21
                Name_Table = "M_Havale" : Name_Code = "Code_MAH" : Name_Date = "Date_MAH"
                Me.Text = "صدور حواله های مددجویان به انبار"
            Case Else
                Name_Table = "K_Havale" : Name_Code = "Code_KA" : Name_Date = "Date_KA"
                Me.Text = "صدور حواله های خیرین به انبار"
        End Select
    End Sub

    Private Sub Frm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Z_Date_Az_D1.Reset()
        Z_Date_Ta_D1.Reset()
        L_Data()
    End Sub

    ''' <summary>
    ''' One handler serves both filter boxes and tells them apart by the sender's Name; the
    ''' late-bound sender.Checked needs Option Strict Off.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CHB_Code.CheckedChanged, CHB_D1.CheckedChanged
        Select Case sender.name
            Case CHB_D1.Name
                Z_Date_Az_D1.Enabled = sender.Checked
                Z_Date_Ta_D1.Enabled = sender.Checked
                lblaz_D1.Enabled = sender.Checked
                lblta_D1.Enabled = sender.Checked
            Case CHB_Code.Name
                txtCode1.Enabled = sender.Checked
                txtCode2.Enabled = sender.Checked
                lblAz_Resid.Enabled = sender.Checked
                lblTa_Resid.Enabled = sender.Checked
        End Select
    End Sub

    ''' <summary>The slips of the filter not yet issued to the warehouse (ACC_BGN other than 2).</summary>
    Private Function SQL_Where(ByVal P As Databank.ESH_ParametrCollection) As String
        ' A null ACC_BGN counts as 1, so a slip never marked is still pending; only rows that
        ' CmdSave_Click has set to 2 are left out.
        Dim S As String = " Where isnull(ACC_BGN,1) <> 2 "
        ' Each ticked filter adds its clause and its parameters to P, so the caller must run the
        ' SQL with that same P and pass a new collection on each call. Between is inclusive: codes
        ' 100 to 150 take both 100 and 150, and a first bound above the second matches nothing.
        If CHB_D1.Checked Then
            S &= " AND " & Name_Date & " Between @Date_Az AND @Date_Ta"
            P.Add("@Date_Az", SqlDbType.VarChar, Z_Date_Az_D1.Text, False, 0)
            P.Add("@Date_Ta", SqlDbType.VarChar, Z_Date_Ta_D1.Text, False, 0)
        End If
        If CHB_Code.Checked Then
            S &= " AND " & Name_Code & " Between @Code1 AND @Code2"
            P.Add("@Code1", SqlDbType.BigInt, txtCode1.Z_Val, False, 0)
            P.Add("@Code2", SqlDbType.BigInt, txtCode2.Z_Val, False, 0)
        End If
        Return S
    End Function

    Public Sub CmdReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdReport.Click
        L_Data()
    End Sub

    Private Sub L_Data()
        Dim P As New Databank.ESH_ParametrCollection
        Dim Tbl As New DataTable
        ' Returns one row: the count of pending slips and their Price_Kol total cast to bigint,
        ' with a null sum (no rows) turned into 0.
        If Not E_Data.Open_Data(Me, Tbl, "Select Count(*),isnull(Sum(cast(" & Name_Price & " as bigint)),0) From " & Name_Table & SQL_Where(P), P.Params, True) Then Exit Sub
        If Tbl.Rows.Count = 0 Then Exit Sub
        txtCount.Text = Tbl.Rows(0)(0)
        Z_Price.z_Price = Val(E_Public.Null_Load(Tbl.Rows(0)(1)))
    End Sub

    Public Sub CmdSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdSave.Click
        ' Recounting first makes the confirm message show the count under the current filter, and
        ' an empty result stops before any update.
        L_Data()
        If Val(txtCount.Text) = 0 Then
            E_Error.MDL_MsgBox("حواله ای برای صدور نیست", ESH_Error.Noe_Msgbox.Warning, Me.Text)
            Exit Sub
        End If
        If E_Error.MDL_MsgBox("تعداد " & txtCount.Text & " حواله به انبار صادر شود؟", ESH_Error.Noe_Msgbox.vbYesNo, Me.Text) <> MsgBoxResult.Yes Then Exit Sub

        Dim P As New Databank.ESH_ParametrCollection
        Dim Affected As Long
        ' A fresh collection is needed because SQL_Where adds its parameters again. The same
        ' filter then marks the counted slips ACC_BGN = 2, which drops them from every later
        ' count, and the log records Noe with the number of rows affected.
        If E_Data.ExecuteNonquery(Me, "Update " & Name_Table & " Set ACC_BGN = 2 " & SQL_Where(P), CommandType.Text, P.Params, True, Affected) Then
            E_Public.User_Log(ESH.Public.User.ZS_User_Log.Edit, Noe, Me.Text & " (" & Affected & ")")
            Me.DialogResult = Windows.Forms.DialogResult.Yes
        End If
    End Sub

End Class

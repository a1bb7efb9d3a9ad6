Imports ESH.Tools

''' <summary>
''' Filters the waiting receipts by code range, issue date and collector. It then hands a view of
''' them to Frm_S_Pr.
''' </summary>
Public Class Frm_K_S_Vosol

    Public Sub New()
        MyBase.New()
        Me.InitializeComponent()
    End Sub

    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Z_Date_Az_D1.Reset()
        Me.Z_Date_Ta_D1.Reset()
    End Sub

    Public Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' One handler serves three check boxes and picks the controls to enable by the sender's Name.
    ''' The late-bound sender.name and sender.Checked need Option Strict Off.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CHB_D1.CheckedChanged, CHB_Radif.CheckedChanged, CHB_Tahsildar.CheckedChanged
        Select Case sender.name
            Case Me.CHB_Radif.Name
                Me.txtRadif1.Enabled = sender.Checked
                Me.txtRadif2.Enabled = sender.Checked
                Me.lblaz_Radif.Enabled = sender.Checked
                Me.lblTa_Radif.Enabled = sender.Checked
            Case Me.CHB_D1.Name
                Me.Z_Date_Az_D1.Enabled = sender.Checked
                Me.Z_Date_Ta_D1.Enabled = sender.Checked
                Me.lblaz_D1.Enabled = sender.Checked
                Me.lblta_D1.Enabled = sender.Checked
            Case Me.CHB_Tahsildar.Name
                Me.Z_Tahsildar.Enabled = sender.Checked
        End Select
    End Sub

    ''' <summary>
    ''' Lists the issued receipts still waiting for collection (BGN = 0) through a view, so that the
    ''' list shows each receipt's state as it changes. A view takes no parameters: numbers go in
    ''' through Val and dates with their quotes doubled.
    ''' </summary>
    Sub CmdReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdReport.Click
        Dim SQL_Where As String = ""
        If Me.CHB_Radif.Checked Then
            ' Between includes both ends. When the first code is larger than the second, no
            ' receipt matches.
            SQL_Where += " AND K_Takhlie.Code_Takhlie Between " & Sql_Number(Me.txtRadif1.Z_Val) & " AND " & Sql_Number(Me.txtRadif2.Z_Val)
        End If
        If Me.CHB_D1.Checked Then
            ' The dates are compared as text, so the order depends on the stored string format.
            SQL_Where += " AND K_Takhlie.Date_Sabt Between '" & Replace(Me.Z_Date_Az_D1.Text, "'", "''") & "' AND '" & Replace(Me.Z_Date_Ta_D1.Text, "'", "''") & "'"
        End If
        If Me.CHB_Tahsildar.Checked Then
            ' The collector's ID goes through Sql_Number like the codes, since the view cannot
            ' take a parameter.
            SQL_Where += " AND K_Takhlie.Code_KT = " & Sql_Number(Me.Z_Tahsildar.Val_ID)
        End If

        Call E_Public.Mdl_Wait(Me, "لطفا چند لحظه صبر كنيد...")
        Dim TMP As String = E_Public.Get_TMP_Name(Me.Name, False)

        ' When the view cannot be created, only the wait message is removed and the report does
        ' not open.
        If Not E_Data.ExecuteNonquery(Me, "Create View " & TMP & " As Select K_Takhlie.* from K_Takhlie Where K_Takhlie.BGN = 0 " & SQL_Where) Then
            Call E_Public.Mdl_Wait_Remove(Me)
            Exit Sub
        End If

        ' Frm_S_Pr reads the receipts through the view's name.
        Dim frm As New Frm_S_Pr(Me.Text, Frm_S_Pr.Enum_Noe_Sodor.Vosol_Takhlie, TMP, "", "", Nothing)
        ' The view is removed through Del_Filde however the dialog closes. Only a Yes also closes
        ' this form.
        Select Case frm.ShowDialog
            Case System.Windows.Forms.DialogResult.Yes
                Call E_Public.Mdl_Wait_Remove(Me)
                Call E_Data.ExecuteNonquery(Me, " Del_Filde " & TMP)
                Me.Dispose()
            Case Else
                Call E_Data.ExecuteNonquery(Me, " Del_Filde " & TMP)
                Call E_Public.Mdl_Wait_Remove(Me)
        End Select
        frm.Dispose()
    End Sub

    Private Shared Function Sql_Number(ByVal Value As Object) As String
        ' InvariantCulture keeps "." as the decimal separator under any regional setting.
        ' Non-numeric input gives "0" and "12a" gives "12".
        Return Val(Value).ToString(System.Globalization.CultureInfo.InvariantCulture)
    End Function

End Class

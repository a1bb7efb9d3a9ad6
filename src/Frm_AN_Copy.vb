' Shows rows of the table named by TMP_Ronevesht in two grids: DGW holds rows with Code_User above
' zero, and DGW2 holds rows with Code_TC above zero. The new and edit buttons open Frm_AN_Copy_Dtl
' modally, passing True for DGW and False for DGW2. The delete buttons remove the current row by
' its Code_ANC. SMA reloads both grids on load, after any dialog that returns Yes, and after any
' delete that succeeds.
Imports ESH.Error
Imports MdlsPoblic
Imports ESH.Tools

Public Class Frm_AN_Copy
    ''' <summary>
    ''' Holds the table name used as the FROM and DELETE target in every query on this form, and is
    ''' set once in the constructor.
    ''' </summary>
    Private TMP_Ronevesht As String
    Public Sub CmdExit_Click(sender As System.Object, e As System.EventArgs) Handles CmdExit.Click
        Me.Close()
    End Sub
    Public Sub New(ByVal TMP_Ronevesht As String)
        MyBase.New()
        Me.TMP_Ronevesht = TMP_Ronevesht
        Me.InitializeComponent()
    End Sub

    Private Sub Frm_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        Call SMA()
    End Sub
    Private Sub cmdSNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSNew.Click

        ' A code of 0 is passed for a new row, while the edit handlers pass the selected row's
        ' Code_ANC.
        Dim Frm As New Frm_AN_Copy_Dtl(Me.TMP_Ronevesht, True, 0)
        If Frm.ShowDialog(Me) = DialogResult.Yes Then
            SMA()
        End If

    End Sub
    Private Sub cmdSNew2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSNew2.Click

        Dim Frm As New Frm_AN_Copy_Dtl(Me.TMP_Ronevesht, False, 0)
        If Frm.ShowDialog(Me) = DialogResult.Yes Then
            SMA()
        End If

    End Sub
    Private Sub cmdSEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSEdit.Click

        If DGW.CurrentRow Is Nothing Then Exit Sub

        ' Code_ANC is the hidden first column, and Val turns an empty or non-numeric cell into 0.
        Dim Code_ANC As Long = Val(DGW.CurrentRow.Cells("Code_ANC").Value)

        Dim Frm As New Frm_AN_Copy_Dtl(Me.TMP_Ronevesht, True, Code_ANC)
        If Frm.ShowDialog(Me) = DialogResult.Yes Then
            SMA()
        End If

    End Sub
    Private Sub cmdSEdit2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSEdit2.Click

        If DGW2.CurrentRow Is Nothing Then Exit Sub

        Dim Code_ANC As Long = Val(DGW2.CurrentRow.Cells("Code_ANC").Value)

        Dim Frm As New Frm_AN_Copy_Dtl(Me.TMP_Ronevesht, False, Code_ANC)
        If Frm.ShowDialog(Me) = DialogResult.Yes Then
            SMA()
        End If

    End Sub

    Private Sub cmdSDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSDelete.Click
        If E_Error.MDL_MsgBox("حذف شود؟", ESH_Error.Noe_Msgbox.MsgBoxYes_No, "", ESH_Error.Noe_Button.None) <> MsgBoxResult.Yes Then
            Exit Sub
        End If
        If DGW.CurrentRow Is Nothing Then Exit Sub

        Dim Code_ANC As Integer = Val(DGW.CurrentRow.Cells("Code_ANC").Value)

        ' Both grids are reloaded only when ExecuteNonquery reports success.
        If E_Data.ExecuteNonquery(Me, "Delete From " & TMP_Ronevesht & " Where Code_ANC =" & Code_ANC) Then SMA()

    End Sub

    Private Sub cmdSDelete2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSDelete2.Click
        If E_Error.MDL_MsgBox("حذف شود؟", ESH_Error.Noe_Msgbox.MsgBoxYes_No, "", ESH_Error.Noe_Button.None) <> MsgBoxResult.Yes Then
            Exit Sub
        End If
        If DGW2.CurrentRow Is Nothing Then Exit Sub

        Dim Code_ANC As Integer = Val(DGW2.CurrentRow.Cells("Code_ANC").Value)

        If E_Data.ExecuteNonquery(Me, "Delete From " & TMP_Ronevesht & " Where Code_ANC =" & Code_ANC) Then SMA()

    End Sub
    Private Sub SMA()
On Error GoTo Err_

        Dim DTT As New DataTable
        ' A row with both Code_User and Code_TC above zero matches both queries and appears in
        ' both grids.
        Dim SQL As String = "Select Code_ANC ,Code_User as [کد پرسنل],dbo.Get_Name_User(Code_User) as [نام پرسنل],Matn_ANC as [توضیح] From " & TMP_Ronevesht & " Where Code_User > 0"
        E_Data.SMA(Me, DGW, SQL, -1, -1)
        SQL = "Select Code_ANC ,Code_TC as [کد مخاطب],dbo.Get_Name_Contact(Code_TC) as [نام مخاطب],Matn_ANC as [توضیح] From " & TMP_Ronevesht & " Where Code_TC > 0"
        E_Data.SMA(Me, DGW2, SQL, -1, -1)

        ' These settings index columns by position, so they depend on the four-column order of the
        ' SELECT lists above.
        DGW.Columns(0).Width = DGW.Columns(0).MinimumWidth
        DGW.Columns(1).Width = 100
        DGW.Columns(2).Width = 200
        DGW.Columns(3).Width = 350

        DGW.Columns(0).Visible = False


        ' DGW2 copies DGW's widths so that the two grids line up.
        DGW2.Columns(0).Width = DGW.Columns(0).Width
        DGW2.Columns(1).Width = DGW.Columns(1).Width
        DGW2.Columns(2).Width = DGW.Columns(2).Width
        DGW2.Columns(3).Width = DGW.Columns(3).Width

        DGW2.Columns(0).Visible = False
        Exit Sub
' Any failure while loading or sizing goes to Error_Box with a context string built from the form
' caption.
Err_:
        E_Error.Error_Box(Err, Me, "SMA_" & Me.Text, True, "")
    End Sub

    Public Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        ' OK disposes the form directly, while the exit button calls Close.
        Me.Dispose()
    End Sub
End Class

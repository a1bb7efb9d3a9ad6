Imports ESH.Data
Imports ESH.Tools
Imports ESH.Error
Public Class Frm_KD_Tahvil

    ''' <summary>
    ''' The book to preselect; 0 leaves Z_Daste empty.
    ''' </summary>
    Private Code_KD_Daste As Long

    Public Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Hands the raw receipts (BGN = 1) of a book, or a serial range of it, to a collector; they become
    ''' handed receipts (BGN = 2). Code_KD_Daste, when above zero, picks the book.
    ''' </summary>
    Public Sub New(Optional ByVal Code_KD_Daste As Long = 0)
        Me.Code_KD_Daste = Code_KD_Daste
        InitializeComponent()
    End Sub

    Private Sub Frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Z_User_Combo1.z_Load()
        Z_Date1.Reset()
        If Code_KD_Daste > 0 Then Z_Daste.ID = Code_KD_Daste
    End Sub

    ''' <summary>A book picked brings the serial range of its raw receipts.</summary>
    Private Sub Z_Daste_Z_Change(ByVal sender As Object) Handles Z_Daste.Z_Change
        ' Cleared first, so a book with no raw receipts or a failed query leaves the fields empty
        ' and the count at 0.
        txtFirst.Text = ""
        txtEnd.Text = ""
        txtCount.Text = "0"
        If Z_Daste.Val_ID() = 0 Then Exit Sub
        Dim P As New Databank.ESH_ParametrCollection
        P.Add("@Code_KD_Daste", SqlDbType.Int, Z_Daste.Val_ID(), False, 0)
        Dim Tbl As New DataTable
        ' The aggregate always returns one row; with no raw receipts, Min and Max are NULL and
        ' Count is 0. Gaps don't show: raw receipts 100 to 149 with 120 already handed give First
        ' 100, End 149 and Count 49.
        If Not E_Data.Open_Data(Me, Tbl, "Select Min(SN_KD_Ghabz),Max(SN_KD_Ghabz),Count(*) From KD_Ghabz Where BGN = 1 AND Code_KD_Daste = @Code_KD_Daste", P.Params, True) Then Exit Sub
        If Tbl.Rows.Count = 0 Then Exit Sub
        txtFirst.Text = E_Public.Null_Load(Tbl.Rows(0)(0))
        txtEnd.Text = E_Public.Null_Load(Tbl.Rows(0)(1))
        txtCount.Text = E_Public.Null_Load(Tbl.Rows(0)(2))
    End Sub

    Public Sub CmdSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdSave.Click
        If Not Z_Daste.Check_Validate() Then Exit Sub
        If Not txtFirst.Check_Validate(Nothing) Then Exit Sub
        If Not txtEnd.Check_Validate(Nothing) Then Exit Sub
        If Not Z_Tahsildar.Check_Validate() Then Exit Sub
        ' No record code is passed, only the date entered.
        If Not Mdls_Amval.Chech_Date_Riali(Me, 0, Z_Date1.Value) Then Exit Sub
        If Save_Data() Then Me.DialogResult = Windows.Forms.DialogResult.Yes
    End Sub

    Private Function Save_Data() As Boolean
        ' Only raw receipts of the book inside the range change, so receipts already handed inside
        ' it keep their collector. The range can be narrowed by editing First and End; for
        ' example, 100 to 149 with 120 handed updates 49 rows.
        Dim S As String = "UPDATE KD_Ghabz SET Code_KT=@Code_KT,Date_KD_Tahvil=@Date_KD_Tahvil,Matn_KD_Tahvil=@Matn_KD_Tahvil,BGN=2" &
            ",Code_User=@Code_User,Date_Update=Getdate(),Save_Setting=@Save_Setting " &
            "WHERE BGN = 1 AND Code_KD_Daste = @Code_KD_Daste AND SN_KD_Ghabz Between @First_Code AND @End_Code"

        Dim P As New Databank.ESH_ParametrCollection
        P.Add("@Code_KD_Daste", SqlDbType.Int, Z_Daste.Val_ID(), False, 0)
        P.Add("@First_Code", SqlDbType.BigInt, txtFirst.Z_Val, False, 0)
        P.Add("@End_Code", SqlDbType.BigInt, txtEnd.Z_Val, False, 0)
        P.Add("@Code_KT", SqlDbType.BigInt, Z_Tahsildar.Val_ID(), False, 0)
        P.Add("@Date_KD_Tahvil", SqlDbType.VarChar, Z_Date1.Text, False, 0)
        P.Add("@Matn_KD_Tahvil", SqlDbType.VarChar, txtMatn.Text, False, 0)
        ' Adds @Code_User; @Save_Setting is not added by this method.
        Z_User_Combo1.Save_Data(P, "@Code_User")

        Dim Affected As Long
        If Not E_Data.ExecuteNonquery(Me, S, CommandType.Text, P.Params, True, Affected) Then Return False
        ' Nothing matched, for example because every receipt in the range was already handed. The
        ' warning shows and the form stays open.
        If Affected = 0 Then
            E_Error.MDL_MsgBox("در این محدوده قبض خامی برای تحویل نیست", ESH_Error.Noe_Msgbox.Warning, Me.Text)
            Return False
        End If
        ' The log is keyed by the book, not by each receipt.
        E_Public.User_Log(ESH.Public.User.ZS_User_Log.Edit, Z_Daste.Val_ID(), Me.Text)
        Return True
    End Function

End Class

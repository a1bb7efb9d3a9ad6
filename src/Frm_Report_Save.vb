Imports ESH.Data

''' <summary>
''' Dialog that names and flags a saved report, inserting a new User_Save_Report row or updating an
''' existing one chosen by ID_SR.
''' </summary>
Public Class Frm_Report_Save
    Public TableCode As Long
    Public TableName As String
    Dim EditMode As Boolean = False
    Dim Parametr, SQL_Save_Report, SQL_Save_Report_Del As String
    Dim xNoe_Report As Frm_Prv.Enum_Noe_Prv
    Dim ID_SR As Long
    ''' <summary>
    ''' An ID_SR of Nothing is 0 for a Long, which means a new report: only then are the caption,
    ''' parameters, SQL texts and report type kept for the insert. A nonzero ID_SR leaves them unset
    ''' and the row is read on Load.
    ''' </summary>
    Public Sub New(ByVal Caption As String, ByVal Parametr As String, ByVal SQL_Save_Report As String, ByVal SQL_Save_Report_Del As String, ByVal xNoe_Report As Frm_Prv.Enum_Noe_Prv, Optional ByVal ID_SR As Long = Nothing)
        InitializeComponent()
        Me.ID_SR = ID_SR
        If ID_SR = Nothing Then
            Me.Parametr = Parametr
            Me.SQL_Save_Report = SQL_Save_Report
            Me.SQL_Save_Report_Del = SQL_Save_Report_Del
            Me.xNoe_Report = xNoe_Report
            txtCode.Text = Caption
        End If
    End Sub

    Private Sub Frm_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Comparing with Nothing is comparing with 0, so only a positive ID_SR loads an existing
        ' row.
        If ID_SR > Nothing Then
            L_Data()
        End If
    End Sub

    Sub CmdSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdSave.Click
        ' Makes the handler do nothing when it is called while the button is hidden or disabled.
        If Not CmdSave.Visible Or Not CmdSave.Enabled Then Return
        If txtCode.Text = "" Then
            E_Error.EmptyError(txtCode, Label1.Text, "")
            Exit Sub
        End If
        Save_Data()
        txtCode.Focus()
    End Sub

    Sub L_Data()
        On Error GoTo L0
        Dim Data_Table As New DataTable
        If Not E_Data.Open_Data(Me, Data_Table, "Select * from User_Save_Report Where ID_SR = " & ID_SR, True) Then
            Exit Sub
        End If
        With Data_Table
            ' If no row has that ID_SR, EditMode stays False and saving takes the insert branch.
            If .Rows.Count = 0 Then
                Exit Sub
            End If
            EditMode = True
            txtCode.Text = .Rows(0)("Name_SR").ToString
            txtName.Text = .Rows(0)("Description_SR").ToString
            CHB_Public.Checked = .Rows(0)("IS_Public")
            CHB_Main.Checked = .Rows(0)("IS_Main")
            CHB_BGN.Checked = .Rows(0)("BGN")
        End With

        Exit Sub
L0:
        E_Error.Error_Box(Err, Me, "L_Data_" & Me.Text, True, "")
    End Sub

    Private Sub TextBox_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtCode.KeyPress, txtName.KeyPress, CHB_Public.KeyPress,
                CHB_BGN.KeyPress
        Dim Name As String = sender.Name
        ' Enter moves focus along txtCode, txtName, CHB_Public, CHB_BGN and then CmdSave. CHB_Main
        ' is not in this chain.
        If e.KeyChar <> Chr(Keys.Enter) Then Exit Sub
        Select Case Name
            Case txtCode.Name
                txtName.Focus()
            Case txtName.Name
                CHB_Public.Focus()
            Case CHB_Public.Name
                CHB_BGN.Focus()
            Case CHB_BGN.Name
                CmdSave.Focus()
        End Select
    End Sub

    Private Function Save_Data() As Boolean
        On Error GoTo L0
        Dim SQL As String = ""

        ' An update changes only the name, description and the three flags. The report type, the
        ' stored SQL texts and the parameters keep their saved values.
        If EditMode Then
            SQL = " Update User_Save_Report Set "
            ' Single quotes are doubled for the SQL literal, so Sales 'Q1' is written as 'Sales
            ' ''Q1'''.
            SQL &= "Name_SR = '" & Replace(txtCode.Text.Trim, "'", "''") & "'"
            SQL &= ",Description_SR = '" & Replace(txtName.Text.Trim, "'", "''") & "'"
            SQL &= ",IS_Public = " & IIf(CHB_Public.Checked, 1, 0)
            SQL &= ",BGN = " & IIf(CHB_BGN.Checked, 1, 0)
            SQL &= ",IS_Main = " & IIf(CHB_Main.Checked, 1, 0)
            SQL &= " Where ID_SR =" & ID_SR
        Else
            SQL &= "Insert into User_Save_Report (Code_User,Name_SR,Description_SR,IS_Public,IS_Main,Noe_Report,SQL_Del,SQL_Create,SQL_Create2,Parametr,BGN) Values ("
            SQL &= "  " & E_User.z_User.Code_User
            SQL &= ",'" & Replace(txtCode.Text.Trim, "'", "''") & "'"
            SQL &= ",'" & Replace(txtName.Text.Trim, "'", "''") & "'"
            SQL &= ", " & IIf(CHB_Public.Checked, 1, 0)
            SQL &= ", " & IIf(CHB_Main.Checked, 1, 0)
            SQL &= ", " & xNoe_Report
            ' In the two stored SQL texts, each quote becomes the literal text char(39) rather
            ' than a doubled quote, so the stored value contains no quote characters.
            SQL &= ",'" & Replace(SQL_Save_Report_Del, "'", "char(39)") & "'"
            SQL &= ",'" & Replace(SQL_Save_Report, "'", "char(39)") & "'"
            ' SQL_Create2 is always stored as an empty string.
            SQL &= ",''"
            SQL &= ",'" & Replace(Parametr, "'", "''") & "'"
            SQL &= ", " & IIf(CHB_BGN.Checked, 1, 0)
            SQL &= ")"
        End If
        ' If the command fails, the function returns False and the dialog stays open.
        If Not E_Data.ExecuteNonquery(Me, SQL) Then Return False
        ' The main form reloads its report list. Setting DialogResult to Yes then closes the
        ' dialog when it is shown modally.
        MdiMainForm.Load_Report_Short()
        DialogResult = Windows.Forms.DialogResult.Yes
        Return True
L0:
        ' The error path reports the failure and falls out with the function's default result of
        ' False.
        E_Error.Error_Box(Err, Me, "Save_Data_" & Me.Text, True, "")
    End Function

End Class

' Loads, edits and saves one row of the M_Darman table. The constructor stores a table code, and
' zero means a new record. On Load, a positive code fills the controls from the database through
' L_Data; otherwise the code box is filled by E_Data.Max_Data. CmdSave checks the controls in
' turn, then Save_Data builds a parameterised UPDATE or INSERT. The form closes with DialogResult
' Yes only when that statement succeeds.
Imports ESH.Public
Imports ESH.Data
Imports ESH.Tools
Public Class Frm_M_Darman
    ''' <summary>
    ''' Key of the row being edited; zero means insert, and Save_Data may reset it to zero.
    ''' </summary>
    Dim TableCode As Long
    ''' <summary>
    ''' Set True only by L_Data after a row is actually found; Save_Data relies on it to decide
    ''' between update and insert.
    ''' </summary>
    Dim EditMode As Boolean = False
    Public Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Dispose()
    End Sub
    Public Sub New(Optional ByVal TableCode As Long = 0)
        Me.TableCode = TableCode
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Z_Costume1.Z_Costume_Load(False)
        Z_User_Combo1.z_Load()
    End Sub
    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Z_User_Combo1.z_Load()
        Z_Date1.Reset()
        If TableCode > 0 Then
            L_Data()
        Else
            txtCode.Text = E_Data.Max_Data(Me, "M_Darman", "Code_M_Darman", 1)
        End If

    End Sub
    Public Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        ' Each check returns early, so the first failing control stops the save; only a Z_Costume1
        ' failure also switches to TabPage3.
        If txtCode.Check_Validate() = False Then Return
        If Z_Afrad.Check_Validate = False Then Return
        If Z_Doctor.Check_Validate = False Then Return
        If Z_Hesab.Check_Validate = False Then Return
        If Z_Price.Check_Validate(Nothing, True) = False Then Return
        If Z_Costume1.Check_Validate = False Then
            TabControl1.SelectedTab = TabPage3
            Exit Sub
        End If
        ' Receives the current TableCode along with the date; a False result aborts the save.
        If Chech_Date_Riali(Me, TableCode, Z_Date1.Value) = False Then Exit Sub

        ' On a failed save DialogResult is left unset, so the form stays open.
        If Save_Data() = True Then
            Me.DialogResult = Windows.Forms.DialogResult.Yes
        End If

    End Sub

    Sub L_Data()
        Dim Tbl As New DataTable
        ' Val makes the concatenated key numeric; if Open_Data fails the controls stay empty and
        ' EditMode stays False.
        If E_Data.Open_Data(Me, Tbl, "Select * from M_Darman Where Code_M_Darman = " & Val(TableCode)) = False Then Return
        Try
            With Tbl
                ' With no row found EditMode stays False, so a later save inserts instead of
                ' updating.
                If .Rows.Count = 0 Then Exit Sub

                ' The save button is shown or hidden by Mdl_User_Level, using the row's Level_U
                ' and Code_User.
                CmdSave.Visible = Mdl_User_Level(.Rows(0).Item("Level_U"), .Rows(0).Item("Code_User"))
                EditMode = True

                txtCode.Text = .Rows(0).Item("Code_M_Darman")
                txtGhabz.Text = .Rows(0).Item("Code_Ghabz")
                Z_Date1.Text = .Rows(0).Item("Date_M_Darman")
                Z_Afrad.ID = .Rows(0).Item("Code_MA")
                Z_Price.z_Price = .Rows(0).Item("Price_M_Darman")
                Z_Price1.z_Price = .Rows(0).Item("Price_M_Darman2")
                Z_Hesab.ID = .Rows(0).Item("Code_HS")
                Z_Doctor.ID = .Rows(0).Item("Code_Dr")
                ' ToString turns a null text column into an empty string; the columns above are
                ' assigned directly.
                txtMatn.Text = .Rows(0).Item("Matn_M_Darman").ToString
                txtBabat.Text = .Rows(0).Item("Tashkhis").ToString

                ' Both controls read their own columns from the same loaded table.
                Z_User_Combo1.L_Data(Tbl)
                Z_Costume1.L_Data(Tbl)
            End With

        Catch ex As Exception
            E_Error.Error_Box(ex, Me, True, "L_Data_" & Me.Text)
        End Try
    End Sub
    Private Function Save_Data() As Boolean
        Dim SQL As String = Nothing
        ' Example: a form opened with TableCode 15 whose row was not found keeps EditMode False,
        ' so TableCode becomes 0 and the INSERT branch runs.
        If TableCode > 0 AndAlso EditMode = False Then TableCode = 0

        E_Data.Get_Code_Tekrar(Me, txtCode.Text, "M_Darman", "Code_M_Darman", TableCode)

        Select Case TableCode
                    'Update data
            Case Is > 0
                ' The WHERE uses @STID, the key the form was opened with, so a changed txtCode
                ' renumbers the row. Date_Update comes from the server clock.
                SQL = "UPDATE M_Darman SET Code_M_Darman = @Code_M_Darman " & _
                            ",Code_Ghabz = @Code_Ghabz " & _
                            ",Date_M_Darman = @Date_M_Darman " & _
                            ",Code_MA = @Code_MA " & _
                            ",Price_M_Darman = @Price_M_Darman " & _
                            ",Price_M_Darman2 = @Price_M_Darman2 " & _
                            ",Code_HS = @Code_HS " & _
                            ",Code_Dr = @Code_Dr " & _
                            ",Tashkhis = @Tashkhis " & _
                            ",Matn_M_Darman = @Matn_M_Darman " & _
                            ",Level_U = @Level_U " & _
                            ",BGN = @BGN " & _
                            ",Code_Shobe = @Code_Shobe " & _
                            ",Code_User = @Code_User " & _
                            ",Date_Update = Getdate() " & _
                            ",Save_Setting = @Save_Setting  " & Z_Costume1.S_Update() & _
                         " WHERE Code_M_Darman = @STID "

                'Insert data
            Case Is = 0
                SQL = "INSERT INTO M_Darman("
                ' S_Insert(True) is placed in the column list and S_Insert(False) in the value
                ' list, so the two must keep matching order.
                SQL &= "Code_M_Darman ,Code_Ghabz ,Date_M_Darman ,Code_MA ,Price_M_Darman ,Price_M_Darman2 ,Code_HS ,Code_Dr ,Tashkhis ,Matn_M_Darman ,Level_U ,BGN ,Code_Shobe ,Code_User ,Date_Update ,Save_Setting " & Z_Costume1.S_Insert(True) & ") Values ("
                SQL &= "@Code_M_Darman ,@Code_Ghabz ,@Date_M_Darman ,@Code_MA ,@Price_M_Darman ,@Price_M_Darman2 ,@Code_HS ,@Code_Dr ,@Tashkhis ,@Matn_M_Darman ,@Level_U ,@BGN ,@Code_Shobe ,@Code_User ,GetDate() ,@Save_Setting " & Z_Costume1.S_Insert(False) & ")"
        End Select

        Dim Prm As New Databank.ESH_ParametrCollection
        ' Added in every case, although only the UPDATE text refers to it.
        Prm.Add("@STID", SqlDbType.Int, TableCode)
        Prm.Add("@Code_M_Darman", SqlDbType.Int, txtCode.Z_Val)
        Prm.Add("@Code_Ghabz", SqlDbType.Int, txtGhabz.Z_Val)
        Prm.Add("@Date_M_Darman", SqlDbType.VarChar, Z_Date1.Text)
        Prm.Add("@Code_MA", SqlDbType.Int, Z_Afrad.ID)
        Prm.Add("@Price_M_Darman", SqlDbType.Int, Z_Price.z_Price)
        Prm.Add("@Price_M_Darman2", SqlDbType.Int, Z_Price1.z_Price)
        Prm.Add("@Code_HS", SqlDbType.SmallInt, Z_Hesab.ID)
        Prm.Add("@Code_Dr", SqlDbType.Int, Z_Doctor.ID)
        Prm.Add("@Matn_M_Darman", SqlDbType.VarChar, txtMatn.Text)
        Prm.Add("@Tashkhis", SqlDbType.VarChar, txtBabat.Text)
        ' BGN is always written as 1 by this form.
        Prm.Add("@BGN", SqlDbType.TinyInt, 1)
        Z_User_Combo1.Save_Data(Prm, "@Code_User")
        Z_Costume1.Save_Data(Prm)
        If E_Data.ExecuteNonquery(Me, SQL, CommandType.Text, Prm.Params) = True Then
            Return True
        Else
            Return False
        End If
    End Function

    Private Sub Z_S_Hesab_Z_Change(ByVal sender As Object) Handles Z_Afrad.Z_Change
        ' Reloads Z_SUM_Madad1 whenever Z_Afrad changes; a non-numeric ID becomes 0 through Val.
        Z_SUM_Madad1.L_Data(CLng(Val(Z_Afrad.ID)), Z_SH.Noe_SMA.M_Darman)
    End Sub

    Private Sub cmdKartex_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Opens Show_Karteks_MA for the person currently selected in Z_Afrad.
        Show_Karteks_MA(Me, Z_Afrad.ID)
    End Sub
End Class

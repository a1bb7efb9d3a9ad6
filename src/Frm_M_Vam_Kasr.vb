' Loads, creates or edits one M_Vam_Kasr row. The constructor stores TableCode, and Load uses it
' to choose a path: a positive code reads the row through L_Data, while zero proposes a new code
' from Max_Data. L_Data sets EditMode only when the row exists, and Save_Data relies on that flag
' to build an UPDATE or an INSERT with parameters. The price is stored with a sign that follows
' CB_Kasr. Changing Z_Afrad refreshes the Z_SUM_Madad1 summary for the selected ID.
Imports ESH.Data
Imports ESH.Tools
Imports ESH.Public.User
Imports ESH.Tools.Mdl_String
Imports ESH.Error

Public Class Frm_M_Vam_Kasr


    Public Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Dispose()
    End Sub
    ''' <summary>
    ''' TableCode 0 means a new record. CB_Kasr is defaulted to index 0 after InitializeComponent,
    ''' because the combo only exists once that call has run.
    ''' </summary>
    Public Sub New(Optional ByVal TableCode As Long = 0)
        Me.TableCode = TableCode
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        CB_Kasr.SelectedIndex = 0

    End Sub
    Private TableCode As Long
    Private Sub Frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Z_User_Combo1.z_Load()
        Z_Date1.Reset()
        If TableCode > 0 Then
            L_Data()
        Else
            txtCode.Text = MdlsPoblic.E_Data.Max_Data(Me, "M_Vam_Kasr", "Code_M_Vam_Kasr", 1)
        End If
    End Sub
    ''' <summary>
    ''' Becomes True only when L_Data finds the requested row.
    ''' </summary>
    Private EditMode As Boolean = False

    Public Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click

        ' Checks run in order, and the first failure stops the save. The date check also receives
        ' TableCode.
        If txtCode.Check_Validate(Nothing) = False Then Exit Sub
        If Z_Afrad.Check_Validate() = False Then Exit Sub
        If Z_Price.Check_Validate(Nothing, True) = False Then Exit Sub
        If Z_Hesab.Check_Validate() = False Then Exit Sub
        If Z_Sandogh.Check_Validate() = False Then Exit Sub
        If Mdls_Amval.Chech_Date_Riali(Me, TableCode, Z_Date1.Value) = False Then Exit Sub

        ' DialogResult is set to Yes only after a successful save, so a caller can tell a save
        ' from a close.
        If Save_Data() Then
            Me.DialogResult = System.Windows.Forms.DialogResult.Yes
        End If
    End Sub

    Private Sub Price_Vahed_Z_Change(ByVal Sender As System.Object, ByVal e As System.EventArgs) Handles Z_Price.Z_Change
        If Sender.name = Z_Price.Name Then
            lblHorof.Text = Z_Price.z_Horof
        End If
    End Sub
    Public Sub L_Data()
        Dim DT_M_Vam_Kasr As New DataTable
        Dim Str_SQL As String = "Select * from M_Vam_Kasr Where Code_M_Vam_Kasr = " & Val(TableCode)
        If Not MdlsPoblic.E_Data.Open_Data(Me, DT_M_Vam_Kasr, Str_SQL) Then Exit Sub
        With DT_M_Vam_Kasr
            ' With no matching row, EditMode stays False, and a later save inserts instead of
            ' updating.
            If .Rows.Count = 0 Then Exit Sub
            Try
                ' The Save button is hidden unless Mdl_User_Level accepts the row's Level_U and
                ' Code_User.
                CmdSave.Visible = MdlUser.Mdl_User_Level(.Rows(0).Item("Level_U"), .Rows(0).Item("Code_User"))
                EditMode = True
                txtCode.Text = .Rows(0).Item("Code_M_Vam_Kasr")
                Z_Date1.Text = .Rows(0).Item("Date_M_Vam_Kasr")
                ' The stored price is signed, so only its magnitude is shown. The sign is restored
                ' from Noe_Kasr on the next line. For example, a stored -500 with Noe_Kasr 1 shows
                ' as 500 with index 1 selected.
                Z_Price.z_Price = Math.Abs(.Rows(0).Item("Price_M_Vam_Kasr"))
                CB_Kasr.SelectedIndex = .Rows(0).Item("Noe_Kasr")
                Z_Hesab.ID = .Rows(0).Item("Code_HS")
                Z_Sandogh.ID = .Rows(0).Item("Code_SN")
                txtMatn.Text = .Rows(0).Item("Matn_M_Vam_Kasr").ToString
                Z_Afrad.ID = .Rows(0).Item("Code_MA")
                Z_User_Combo1.L_Data(DT_M_Vam_Kasr)

            Catch ex As System.Exception
                MdlsPoblic.E_Error.Error_Box(ex, Me, Text:=String.Concat("L_Data_", Me.Text))
            End Try
        End With
    End Sub

    Private Function Save_Data() As Boolean
        ' A requested code whose row was never loaded is treated as new, so the save becomes an
        ' INSERT.
        If TableCode > 0 AndAlso EditMode = False Then TableCode = 0
        MdlsPoblic.E_Data.Get_Code_Tekrar(Me, txtCode.Text, "M_Vam_Kasr", "Code_M_Vam_Kasr", TableCode)
        Dim Str_SQL As String = Nothing
        If TableCode > 0 Then
            Str_SQL = "UPDATE M_Vam_Kasr SET " & _
            "Code_M_Vam_Kasr=@Code_M_Vam_Kasr," & _
            "Date_M_Vam_Kasr=@Date_M_Vam_Kasr," & _
            "Code_MA=@Code_MA," & _
            "Price_M_Vam_Kasr=@Price_M_Vam_Kasr," & _
            "Noe_Kasr=@Noe_Kasr," & _
            "Code_HS=@Code_HS," & _
            "Code_SN=@Code_SN," & _
            "Matn_M_Vam_Kasr=@Matn_M_Vam_Kasr," & _
            "BGN=@BGN," & _
            "Code_Shobe=@Code_Shobe," & _
            "Code_User=@Code_User," & _
            "Date_Update=GetDate()," & _
            "Save_Setting=@Save_Setting," & _
            "Level_U=@Level_U"
            ' @STID holds the loaded TableCode, so the row is still found when the user has
            ' changed its code in txtCode.
            Str_SQL &= " WHERE Code_M_Vam_Kasr = @STID "
        ElseIf TableCode = 0 Then
            Str_SQL = "INSERT INTO M_Vam_Kasr( " & _
            "Code_M_Vam_Kasr,Date_M_Vam_Kasr,Code_MA,Price_M_Vam_Kasr,Noe_Kasr,Code_HS,Code_SN,Matn_M_Vam_Kasr,BGN,Code_Shobe,Code_User,Date_Update,Save_Setting,Level_U "
            Str_SQL &= ") Values ("
            Str_SQL &= "@Code_M_Vam_Kasr,@Date_M_Vam_Kasr,@Code_MA,@Price_M_Vam_Kasr,@Noe_Kasr,@Code_HS,@Code_SN,@Matn_M_Vam_Kasr,@BGN,@Code_Shobe,@Code_User,GetDate(),@Save_Setting,@Level_U "
            Str_SQL &= ")"
        End If

        ' @STID is added even for an INSERT, where the SQL does not use it.
        Dim P As New Databank.ESH_ParametrCollection
        P.Add("@STID", SqlDbType.Int, Val(TableCode))
        P.Add("@Code_M_Vam_Kasr", SqlDbType.Int, txtCode.Z_Val)
        P.Add("@Date_M_Vam_Kasr", SqlDbType.VarChar, Z_Date1.Text)
        P.Add("@Code_MA", SqlDbType.Int, Z_Afrad.ID)
        P.Add("@Noe_Kasr", SqlDbType.TinyInt, CB_Kasr.SelectedIndex)
        ' Index 0 stores the price as positive and index 1 stores it as negative. For example, 500
        ' with index 1 is stored as -500. Any other index adds no price parameter.
        Select Case CB_Kasr.SelectedIndex
            Case 0
                P.Add("@Price_M_Vam_Kasr", SqlDbType.Int, Z_Price.z_Price)
            Case 1
                P.Add("@Price_M_Vam_Kasr", SqlDbType.Int, Z_Price.z_Price * -1)
        End Select
        P.Add("@Code_HS", SqlDbType.SmallInt, Z_Hesab.ID)
        P.Add("@Code_SN", SqlDbType.SmallInt, Z_Sandogh.ID)
        P.Add("@Matn_M_Vam_Kasr", SqlDbType.VarChar, txtMatn.Text)
        P.Add("@BGN", SqlDbType.TinyInt, 1)

        ' The SQL also uses @Code_Shobe, @Code_User, @Save_Setting and @Level_U, which are not
        ' added above. P is handed to Z_User_Combo1.Save_Data before the command runs.
        Z_User_Combo1.Save_Data(P)

        ' Returns True only when the command succeeds. Otherwise the function ends with Boolean's
        ' default of False.
        If MdlsPoblic.E_Data.ExecuteNonquery(Me, Str_SQL, CommandType.Text, P.Params, False) Then
            Return True
        End If
    End Function

    Private Sub Z_Z_Afrad_Z_Change(ByVal sender As Object) Handles Z_Afrad.Z_Change
        ' Reloads the summary for the newly selected Afrad ID, using the M_HG_Kasr kind.
        Z_SUM_Madad1.L_Data(CLng(Val(Z_Afrad.ID)), Z_SH.Noe_SMA.M_HG_Kasr, False)
    End Sub

    Private Sub Z_Afrad_Z_KeyLost(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Z_Afrad.Z_KeyLost
        Z_Price.Focus()
    End Sub
End Class

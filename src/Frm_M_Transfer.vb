' A Windows Forms dialog that creates or edits one M_Transfer row, which pairs the record chosen
' in Z_Madad with a Z_Shobe_List entry. The constructor stores the key. Load either fills the
' controls through L_Data or proposes a code from E_Data.Max_Data. CmdSave validates the inputs
' and rejects a pair that is already used, then Save_Data builds an UPDATE or INSERT with one
' parameter collection. DialogResult is set to Yes only when that save succeeds.
Imports System.Data.SqlClient
Public Class Frm_M_Transfer

    ''' <summary>
    ''' Key of the row being edited, where 0 means a new row; Save_Data may reset it to 0 before
    ''' saving.
    ''' </summary>
    Private TableCode As Long

    Public Sub CmdExit_Click(sender As System.Object, e As System.EventArgs) Handles CmdExit.Click
        ' Disposing leaves DialogResult unset, so the caller never sees Yes from this path.
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Set to True only by L_Data after it finds a row; Save_Data keeps a nonzero TableCode only
    ''' when this is True.
    ''' </summary>
    Private EditMode As Boolean = False
    Public Sub New(Optional ByVal TableCode As Long = 0)
        Me.TableCode = TableCode


        ' This call is required by the designer.
        InitializeComponent()

    End Sub

    Private Sub Frm_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Z_User_Combo1.z_Load()
        Z_Date1.Reset()
        If TableCode > 0 Then
            Call L_Data()
        Else
            Me.txtCode.Text = E_Data.Max_Data(Me, "M_Transfer", "Code_Transfer")
        End If
    End Sub

    Public Sub CmdSave_Click(sender As System.Object, e As System.EventArgs) Handles CmdSave.Click
        If txtCode.Check_Validate( ) = False Then Exit Sub
        If Z_Madad.Check_Validate = False Then Exit Sub
        If Z_Shobe_List.Check_Validate = False Then Exit Sub
        If Z_Sl_Transfer.Check_Validate = False Then Exit Sub
        ' Counts other rows with the same Code_M and Code_Shobe_List, excluding the current key.
        ' For example, while editing row 5 with Code_M 12 and list 3, row 5 itself is ignored, but
        ' a row 8 with the same pair blocks the save.
        If E_Data.Find_Data(Me, String.Format("Select Count(*) From M_Transfer Where Code_M = {0} AND Code_Shobe_List ={1} AND Code_Transfer <> {2}", Z_Madad.Val_ID, Z_Shobe_List.Val_ID, TableCode)) > 0 Then
            E_Error.MDL_MsgBox("این پرونده قبلا به این شعبه منتقل شده")
            Exit Sub
        End If
        If Save_Data( ) Then
            ' Only a successful save returns Yes, so the caller can tell a saved record from a
            ' closed form.
            DialogResult = Windows.Forms.DialogResult.Yes
        End If
    End Sub

    Public Sub L_Data()
        Dim DT As New DataTable()
        If E_Data.Open_Data(Me, DT, "Select * from M_Transfer Where Code_Transfer = " & Val(TableCode)) = False Then Exit Sub
        Try
            With DT
                ' Nothing compares as 0 for an Integer, so this only checks that at least one row
                ' came back.
                If .Rows.Count <> Nothing Then

                    CmdSave.Visible = Mdl_User_Level(.Rows(0)("Level_U"), .Rows(0)("Code_User"))
                    ' This runs after the level check, so a row with BGN 2 stays read-only
                    ' whatever the user level is.
                    If .Rows(0)("BGN") = 2 Then
                        CmdSave.Visible = False
                    End If


                    EditMode = True
                    txtCode.Text = .Rows(0)("Code_Transfer")
                    Z_Date1.Text = .Rows(0)("Date_Transfer")
                    Z_Shobe_List.ID = .Rows(0)("Code_Shobe_List")
                    Z_Sl_Transfer.ID = .Rows(0)("Code_SL_Transfer")
                    txtMatn.Text = .Rows(0)("Matn_Transfer").ToString
                    Z_Madad.ID = .Rows(0)("Code_M")
                    CHB_IS_BGN.Checked = .Rows(0)("IS_BGN")


                    ' Z_User_Combo1 is filled from the same loaded table; Save_Data later hands it
                    ' the parameter collection.
                    Z_User_Combo1.L_Data(DT)
                End If
            End With
        Catch ex As Exception
            E_Error.Error_Box(ex, Me, True, "L_Data_" & Me.Text)
        End Try
    End Sub


    Private Function Save_Data() As Boolean
        ' A key was passed but no row was loaded. For example, if the form is opened with 7 and
        ' row 7 is missing, TableCode becomes 0 and the save runs as an INSERT.
        If TableCode > 0 AndAlso EditMode = False Then TableCode = 0
        E_Data.Get_Code_Tekrar(Me, txtCode.Text, "M_Transfer", "Code_Transfer", TableCode)
        Dim SQL As String = Nothing
        Select Case TableCode
            Case Is > 0
                SQL = "Update M_Transfer SET " & _
                    "Code_Transfer=@Code_Transfer, " & _
                    "Date_Transfer=@Date_Transfer, " & _
                    "Matn_Transfer=@Matn_Transfer, " & _
                    "Code_SL_Transfer=@Code_SL_Transfer, " & _
                    "Code_M=@Code_M," & _
                    "IS_BGN=@IS_BGN, " & _
                    "Price_Kol=@Price_Kol, " & _
                    "Code_Shobe=@Code_Shobe, " & _
                    "Code_Shobe_List=@Code_Shobe_List, " & _
                    "BGN=@BGN, " & _
                    "Code_User=@Code_User, " & _
                    "Date_Update=Getdate(), " & _
                    "Save_Setting=@Save_Setting ," & _
                    "Level_U=@Level_U " & _
                    "WHERE Code_Transfer = @STID "
            Case Is = 0
                SQL = "INSERT INTO M_Transfer("
                SQL &= "Code_Transfer, Date_Transfer, Matn_Transfer, Code_SL_Transfer, Code_M,IS_BGN, Price_Kol, Code_Shobe, Code_Shobe_List, BGN, Code_User, Date_Update, Save_Setting,Level_U"
                SQL &= ") Values ("
                SQL &= "@Code_Transfer ,@Date_Transfer ,@Matn_Transfer ,@Code_SL_Transfer ,@Code_M ,@IS_BGN ,@Price_Kol ,@Code_Shobe ,@Code_Shobe_List ,@BGN ,@Code_User ,Getdate() ,@Save_Setting,@Level_U "
                SQL &= ")"
        End Select
        Dim ESH_Sql As New ESH.Data.Databank.ESH_ParametrCollection
        ' @STID is used only by the UPDATE's WHERE clause, but it is added in both cases.
        ESH_Sql.Add("@STID", SqlDbType.Int, TableCode)
        ESH_Sql.Add("@Code_Transfer", SqlDbType.Int, txtCode.Z_Val)
        ESH_Sql.Add("@Date_Transfer", SqlDbType.VarChar, Z_Date1.Text)
        ESH_Sql.Add("@Code_M", SqlDbType.Int, Z_Madad.ID)
        ESH_Sql.Add("@IS_BGN", SqlDbType.Bit, CHB_IS_BGN.Check_Val)
        ESH_Sql.Add("@Code_SL_Transfer", SqlDbType.Int, Z_Sl_Transfer.ID)
        ESH_Sql.Add("@Code_Shobe_List", SqlDbType.Int, Z_Shobe_List.ID)
        ESH_Sql.Add("@Price_Kol", SqlDbType.Money, Z_SUM_Madad1.Price_Kol)
        ESH_Sql.Add("@Matn_Transfer", SqlDbType.VarChar, txtMatn.Text)
        ' Every save writes BGN as 1.
        ESH_Sql.Add("@BGN", SqlDbType.TinyInt, 1)
        ' The SQL also uses @Code_Shobe, @Code_User, @Save_Setting and @Level_U, which are not
        ' added above; this call receives the collection before it is run.
        Z_User_Combo1.Save_Data(ESH_Sql)
        If E_Data.ExecuteNonquery(Me, SQL, CommandType.Text, ESH_Sql.Params, True) Then
            If CHB_IS_BGN.Checked Then
                ' Reuses the same parameters, so @Code_M is the record just saved; this runs only
                ' after the main statement succeeds, and its outcome does not change the return
                ' value.
                E_Data.ExecuteNonquery(Me, "Update M_Madad Set BGN = 10 Where Code_M = @Code_M ", CommandType.Text, ESH_Sql.Params, True)
            End If
            Return True
        Else
            Return False
        End If
    End Function

    Private Sub Z_Z_Afrad_Z_Change(ByVal sender As Object) Handles Z_Madad.Z_Change
        ' Reloads the totals for the newly chosen ID; Save_Data stores Z_SUM_Madad1.Price_Kol as
        ' @Price_Kol.
        Z_SUM_Madad1.L_Data(CLng(Val(Z_Madad.ID)), Z_SH.Noe_SMA.M_Transfer)
    End Sub

    Private Sub Z_Afrad_Z_KeyLost(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Z_Madad.Z_KeyLost
        ' Moves input on to the transfer selector after the key event on Z_Madad.
        Z_Sl_Transfer.Focus()
    End Sub

End Class

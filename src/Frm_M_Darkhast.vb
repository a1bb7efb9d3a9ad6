' Shows one M_Darkhast record for entry or editing and saves it back to that table. The
' constructor stores the record key. Load either reads the row into the controls and turns on
' EditMode, or suggests a fresh code for a new record. Saving runs the control validations and a
' date check, then Save_Data builds an UPDATE or an INSERT. The columns and parameters of
' Z_Costume1 and Z_User_Combo1 are merged into that query. TableCode and EditMode are the shared
' state that decides between updating and inserting.
Imports System.Windows.Forms
Imports ESH.Data

Public Class Frm_M_Darkhast
    Public Sub CmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Dispose()
    End Sub

#Region "Declar"

    ''' <summary>
    ''' Key of the record being edited; 0 means a new record, and Save_Data may reset it to 0.
    ''' </summary>
    Dim TableCode As Long
    ''' <summary>
    ''' Set only after L_Data finds the row, so a positive TableCode with no matching row is still
    ''' saved as an insert.
    ''' </summary>
    Dim EditMode As Boolean = False

#End Region

#Region "New"
    Public Sub New(Optional ByVal TableCode As Long = 0)
        Me.TableCode = TableCode
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub
#End Region

    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Z_User_Combo1.z_Load()
        Z_Date1.Reset()
        Z_Costume1.Z_Costume_Load(False)


        If TableCode > 0 Then
            L_Data()
        Else
            txtCode.Text = E_Data.Max_Data(Me, "M_Darkhast", "Code_M_Darkhast", 1)
        End If

    End Sub


#Region "Save"

    Public Sub CmdSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdSave.Click

        ' Checks run in order and the first failure stops the save; the price is checked only when
        ' Checkbox1 is ticked.
        If txtCode.Check_Validate(Nothing) = False Then Exit Sub
        If Z_Afrad.Check_Validate = False Then Exit Sub
        If Checkbox1.Checked Then
            If Z_Price.Check_Validate(Nothing, True) = False Then Exit Sub
        End If
        If Z_Sl_Noe.Check_Validate = False Then Exit Sub
        If Z_SL_Natije.Check_Validate = False Then Exit Sub
        If Z_List_Darkhast.Check_Validate = False Then Exit Sub
        If Z_Costume1.Check_Validate = False Then
            ' Switches to the tab holding Z_Costume1 so the user sees the field that failed.
            TabControl1.SelectTab(TabPage2)
            Exit Sub
        End If


        ' The current key is passed along with the date, and a False result cancels the save.
        If Chech_Date_Riali(Me, TableCode, Z_Date1.Value) = False Then Exit Sub

        If Save_Data() = True Then
            ' Set only on success, so the caller can tell a save happened from a Yes result.
            Me.DialogResult = Windows.Forms.DialogResult.Yes
        End If
    End Sub


    Private Sub Price_Vahed_Z_Change(ByVal Sender As Object, ByVal e As System.EventArgs) Handles Z_Price.Z_Change
        ' The sender's name is read through late binding, and the words label is refreshed only
        ' for events raised by Z_Price.
        If Sender.name = Z_Price.Name Then
            lblHorof.Text = Z_Price.z_Horof
        End If
    End Sub

    Public Sub L_Data()
        Dim Data As New DataTable
        If E_Data.Open_Data(Me, Data, _
            "Select * from M_Darkhast Where Code_M_Darkhast = " & Val(Me.TableCode), True) = False Then Exit Sub
        With Data
            Try

                ' With no row, EditMode stays False and the form keeps its load-time values.
                If .Rows.Count = 0 Then Exit Sub

                ' The Save button stays visible only if the level check passes for the row's
                ' Level_U and Code_User.
                CmdSave.Visible = MdlUser.Mdl_User_Level(.Rows(0).Item("Level_U"), .Rows(0).Item("Code_User"))
                EditMode = True

                txtCode.Text = .Rows(0).Item("Code_M_Darkhast")
                Z_Afrad.ID = .Rows(0).Item("Code_MA")

                Z_Date1.Text = .Rows(0).Item("Date_M_Darkhast")
                Z_Price.z_Price = .Rows(0).Item("Price_M_Darkhast")
                ' A stored price of 0 leaves Checkbox1 unticked, matching how Save_Data writes 0
                ' when the box is clear.
                If Z_Price.z_Price > 0 Then Checkbox1.Checked = True
                Z_Sl_Noe.ID = .Rows(0).Item("Code_Sl_Noe")
                Z_SL_Natije.ID = .Rows(0).Item("Code_SL_Natije")

                Z_List_Darkhast.L_data(.Rows(0).Item("Z_List_Darkhast"))
                txtMatn.Text = .Rows(0).Item("Matn_M_Darkhast").ToString
                Checkbox2.Checked = .Rows(0).Item("BGN")

                ' Both controls read their own columns from the same DataTable row.
                Z_Costume1.L_Data(Data)
                Z_User_Combo1.L_Data(Data)
            Catch ex As Exception
                E_Error.Error_Box(ex, Me, True, ("L_Data_" & Me.Text))
            End Try
        End With
    End Sub


    Private Function Save_Data() As Boolean
        'اين بخش براي ثبت اطلاعات در بانک اطلاعاتي استفاده مي شود
        Dim _Query As String
        ' A key from the constructor whose row was never loaded is turned into a new insert.
        If Me.TableCode > 0 AndAlso EditMode = False Then Me.TableCode = 0
        'با استفاده از اين تابع زير يک شماره انتخاب شده و مطمئن
        'مي شويم که شماره تکراري ثبت نخواهيم کرد
        _Query = Nothing
        E_Data.Get_Code_Tekrar(Me, txtCode.Text, "M_Darkhast", "Code_M_Darkhast", Me.TableCode)
        Select Case Me.TableCode
            Case Is > 0
                ' The WHERE clause uses @STID, the loaded key, so Code_M_Darkhast itself can be
                ' changed by the update.
                _Query = "UPDATE M_Darkhast SET " & _
                        "Code_M_Darkhast = @Code_M_Darkhast ," & _
                        "Date_M_Darkhast = @Date_M_Darkhast ," & _
                        "Code_MA = @Code_MA ," & _
                        "Price_M_Darkhast = @Price_M_Darkhast ," & _
                        "Code_Sl_Noe = @Code_Sl_Noe ," & _
                        "Code_SL_Natije = @Code_SL_Natije ," & _
                        "Z_List_Darkhast = @Z_List_Darkhast ," & _
                        "Matn_M_Darkhast = @Matn_M_Darkhast ," & _
                        "BGN = @BGN ," & _
                        "Code_Shobe = @Code_Shobe ," & _
                        "Code_User = @Code_User ," & _
                        "Date_Update = Getdate() ," & _
                        "Save_Setting = @Save_Setting ," & _
                        "Level_U = @Level_U " & _
                        Z_Costume1.S_Update _
                        & " WHERE Code_M_Darkhast = @STID "
            Case 0
                _Query = "INSERT INTO M_Darkhast("
                _Query = _Query & _
                        "Code_M_Darkhast ,Date_M_Darkhast ,Code_MA ,Price_M_Darkhast ,Code_Sl_Noe ,Code_SL_Natije ,Z_List_Darkhast ,Matn_M_Darkhast ,BGN ,Code_Shobe ,Code_User ,Date_Update ,Save_Setting ,Level_U " & _
                        Z_Costume1.S_Insert()

                _Query = _Query & ") Values ("

                _Query = _Query & _
                        "@Code_M_Darkhast ,@Date_M_Darkhast ,@Code_MA ,@Price_M_Darkhast ,@Code_Sl_Noe ,@Code_SL_Natije ,@Z_List_Darkhast ,@Matn_M_Darkhast ,@BGN ,@Code_Shobe ,@Code_User ,GetDate() ,@Save_Setting ,@Level_U " & _
                        Z_Costume1.S_Insert(False)

                _Query = _Query & ")"
        End Select

        Dim _Params As New ESH.Data.Databank.ESH_ParametrCollection
        ' Added on inserts too, where the query does not reference it.
        _Params.Add("@STID", SqlDbType.Int, TableCode)
        _Params.Add("@Code_M_Darkhast", SqlDbType.Int, txtCode.Z_Val)
        _Params.Add("@Date_M_Darkhast", SqlDbType.VarChar, Z_Date1.Text)
        _Params.Add("@Code_MA", SqlDbType.Int, Z_Afrad.ID)
        If Checkbox1.Checked Then
            ' For example, 500 with the box ticked saves 500, and any amount with the box clear
            ' saves 0.
            _Params.Add("@Price_M_Darkhast", SqlDbType.Int, Z_Price.z_Price)
        Else
            _Params.Add("@Price_M_Darkhast", SqlDbType.Int, 0)
        End If

        _Params.Add("@Code_Sl_Noe", SqlDbType.Int, Z_Sl_Noe.ID)
        _Params.Add("@Code_SL_Natije", SqlDbType.Int, Z_SL_Natije.ID)
        _Params.Add("@Z_List_Darkhast", SqlDbType.VarChar, Z_List_Darkhast.Save_Data)
        _Params.Add("@Matn_M_Darkhast", SqlDbType.VarChar, txtMatn.Text)
        ' The Boolean is sent as TinyInt.
        _Params.Add("@BGN", SqlDbType.TinyInt, Checkbox2.Checked)

        ' @Code_Shobe, @Code_User, @Save_Setting and @Level_U are not added in this method, so the
        ' query depends on these calls supplying them.
        Z_Costume1.Save_Data(_Params)
        Z_User_Combo1.Save_Data(_Params)

        Return E_Data.ExecuteNonquery(Me, _Query, CommandType.Text, _Params.Params)
    End Function

#End Region

    Private Sub Z_S_Hesab_Z_Change(ByVal sender As Object) Handles Z_Afrad.Z_Change
        ' Reloads the summary for the newly chosen person, using the M_Darkhast kind.
        Z_SUM_Madad1.L_Data(Val(Z_Afrad.ID), Z_SH.Noe_SMA.M_Darkhast, False)
    End Sub

    Private Sub Z_Khayer_Z_KeyLost(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Z_Afrad.Z_KeyLost
        Z_Price.Focus()
    End Sub

    Private Sub Checkbox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Checkbox1.CheckedChanged
        ' Enables or disables price entry to match the box, in line with the validation and save
        ' rules above.
        Z_Price.Enabled = Checkbox1.Checked
    End Sub

End Class

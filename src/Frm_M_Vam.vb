Imports ESH.Public
Imports ESH.Data
Imports ESH.Tools
Public Class Frm_M_Vam
    ''' <summary>
    ''' Besides choosing update or insert, this gates cmdGhest and filters L_Ghest. A new loan keeps
    ''' 0 until the form is reopened with its code.
    ''' </summary>
    Dim TableCode As Long
    ''' <summary>
    ''' Set in L_Data. While it is True, a change to the loan amount no longer overwrites the
    ''' repayment amount.
    ''' </summary>
    Dim EditMode As Boolean = False

    Public Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' 0 opens a new loan; a code opens that loan and its instalments.
    ''' </summary>
    Public Sub New(Optional ByVal TableCode As Long = 0)
        Me.TableCode = TableCode
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Z_User_Combo1.z_Load()
        Z_Date1.Reset()
        Z_Date_Gest.Reset()
        ' The custom fields are loaded before L_Data, so L_Data can fill them from the stored row.
        Z_Costume1.Z_Costume_Load(False)
        If TableCode > 0 Then
            L_Data()
        Else
            txtCode.Text = E_Data.Max_Data(Me, "M_Vam", "Code_M_Vam", 1)
        End If
        ' This runs for new loans too. TableCode 0 yields an empty grid and leaves cmdGhest
        ' disabled.
        L_Ghest()
    End Sub

    Public Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        If txtCode.Check_Validate(Nothing) = False Then Exit Sub
        If Z_Afrad.Check_Validate = False Then Exit Sub
        If Z_Price.Check_Validate(Nothing, True) = False Then Exit Sub
        If Z_Price_Baz.Check_Validate(Nothing, True) = False Then Exit Sub
        If txtNum_Gest.Check_Validate(Nothing) = False Then Exit Sub
        ' Save_Data divides the repayment by this number, so it must be above 0.
        If Val(txtNum_Gest.Text) <= 0 Then txtNum_Gest.Focus() : Exit Sub
        If Z_Hesab.Check_Validate = False Then Exit Sub
        ' The custom fields sit on TabPage2; switching to that tab shows the one that failed.
        If Z_Costume1.Check_Validate = False Then TabControl1.SelectedTab = TabPage2 : Exit Sub

        ' The loan date must pass this check before anything is written.
        If Mdls_Amval.Chech_Date_Riali(Me, TableCode, Z_Date1.Value) = False Then Exit Sub

        If Save_Data() = True Then
            E_Public.User_Log(ESH.Public.User.ZS_User_Log.Save, txtCode.Z_Val, Me.Text)
            Me.DialogResult = Windows.Forms.DialogResult.Yes
        End If
    End Sub

    Private Sub Price_Vahed_Z_Change(ByVal Sender As Object, ByVal e As System.EventArgs) Handles Z_Price.Z_Change
        ' sender is late-bound, and only the loan amount box is acted on here.
        If Sender.name = Z_Price.Name Then
            lblHorof.Text = Z_Price.z_Horof
            ' What is paid back starts as the loan itself.
            If EditMode = False Then Z_Price_Baz.z_Price = Z_Price.z_Price
        End If
    End Sub

    Public Sub L_Data()
        Dim DT_M_Vam As New DataTable
        If Not E_Data.Open_Data(Me, DT_M_Vam, "Select * from M_Vam Where Code_M_Vam = " & Val(TableCode)) Then Exit Sub
        With DT_M_Vam
            If .Rows.Count = 0 Then Exit Sub
            Try
                CmdSave.Visible = MdlUser.Mdl_User_Level(.Rows(0).Item("Level_U"), .Rows(0).Item("Code_User"))
                ' This is set before the amounts are filled. Price_M_Baz is also assigned after
                ' Price_M_Vam, so the stored repayment amount is what remains in the box.
                EditMode = True
                txtCode.Text = .Rows(0).Item("Code_M_Vam")
                Z_Date1.Text = .Rows(0).Item("Date_M_Vam")
                Z_Afrad.ID = .Rows(0).Item("Code_MA")
                Z_Price.z_Price = .Rows(0).Item("Price_M_Vam")
                Z_Price_Baz.z_Price = .Rows(0).Item("Price_M_Baz")
                txtNum_Gest.Text = .Rows(0).Item("Num_Gest")
                Z_Date_Gest.Text = .Rows(0).Item("Date_M_Gest")
                Z_Hesab.ID = .Rows(0).Item("Code_HS")
                ' Code_SL_Shive may be null, so it goes through Null_Load first.
                Z_SL_Shive.ID = E_Public.Null_Load(.Rows(0).Item("Code_SL_Shive"))
                txtMatn.Text = .Rows(0).Item("Matn_M_Vam").ToString
                Z_User_Combo1.L_Data(DT_M_Vam)
                Z_Costume1.L_Data(DT_M_Vam)
            Catch ex As System.Exception
                E_Error.Error_Box(ex, Me, True, "L_Data_" & Me.Text)
            End Try
        End With
    End Sub

    ''' <summary>
    ''' The instalments of the loan; BGN 1 is still due, any other value paid (as Frm_M_Vam_G saves).
    ''' </summary>
    Private Sub L_Ghest()
        Dim DT As New DataTable
        ' ID_G_Vam is hidden but kept, because cmdGhest reads it to open the chosen instalment.
        If E_Data.Open_Data(Me, DT, "Select ID_G_Vam,Code_G_Vam as [قسط],Date_G_Vam as [سررسید],Price_G_Vam as [مبلغ],Date_G_Pardakht as [تاریخ پرداخت],case BGN When 1 then 'پرداخت نشده' else 'پرداخت شده' end as [وضعیت],Matn_G_Vam as [توضیحات] From M_Vam_G Where Code_M_Vam = " & Val(TableCode) & " Order By Code_G_Vam", True) = False Then Exit Sub
        DGV_Ghest.DataSource = DT
        DGV_Ghest.Columns("ID_G_Vam").Visible = False
        ' Payments need a saved loan code, so a new loan has the button disabled.
        cmdGhest.Enabled = (TableCode > 0)
    End Sub

    Private Function Save_Data() As Boolean
        E_Data.Get_Code_Tekrar(Me, txtCode.Text, "M_Vam", "Code_M_Vam", TableCode)
        Dim Str_SQL As String = Nothing
        ' The WHERE finds the loan by its old code (@STID), so the code itself can be changed.
        ' ACC_BGN is not in the SET, so a loan already sent to accounting keeps its value of 2.
        If TableCode > 0 Then
            Str_SQL = "UPDATE M_Vam SET " &
            "Code_M_Vam=@Code_M_Vam," &
            "Date_M_Vam=@Date_M_Vam," &
            "Code_MA=@Code_MA," &
            "Code_HS=@Code_HS," &
            "Price_M_Vam=@Price_M_Vam," &
            "Price_M_Baz=@Price_M_Baz," &
            "Num_Gest=@Num_Gest," &
            "Date_M_Gest=@Date_M_Gest," &
            "Code_SL_Shive=@Code_SL_Shive," &
            "Matn_M_Vam=@Matn_M_Vam," &
            "BGN=@BGN," &
            "Code_Shobe=@Code_Shobe," &
            "Code_User=@Code_User," &
            "Date_Update=GetDate()," &
            "Save_Setting=@Save_Setting," &
            "Level_U=@Level_U " &
            Z_Costume1.S_Update() &
            " WHERE Code_M_Vam = @STID "
        Else
            ' S_Insert(True) supplies the custom column names and S_Insert(False) their values, so
            ' the two must follow the same order.
            Str_SQL = "INSERT INTO M_Vam(" &
            "Code_M_Vam,Date_M_Vam,Code_MA,Code_HS,Price_M_Vam,Price_M_Baz,Num_Gest,Date_M_Gest,Code_SL_Shive,Matn_M_Vam,BGN,ACC_BGN,Code_Shobe,Code_User,Date_Update,Save_Setting,Level_U " &
            Z_Costume1.S_Insert(True) & ") Values (" &
            "@Code_M_Vam,@Date_M_Vam,@Code_MA,@Code_HS,@Price_M_Vam,@Price_M_Baz,@Num_Gest,@Date_M_Gest,@Code_SL_Shive,@Matn_M_Vam,@BGN,@ACC_BGN,@Code_Shobe,@Code_User,GetDate(),@Save_Setting,@Level_U " &
            Z_Costume1.S_Insert(False) & ")"
        End If

        Dim P As New Databank.ESH_ParametrCollection
        P.Add("@STID", SqlDbType.Int, Val(TableCode))
        P.Add("@Code_M_Vam", SqlDbType.Int, txtCode.Z_Val)
        P.Add("@Date_M_Vam", SqlDbType.VarChar, Z_Date1.Text)
        P.Add("@Code_MA", SqlDbType.BigInt, Z_Afrad.ID)
        P.Add("@Code_HS", SqlDbType.Int, Z_Hesab.ID)
        P.Add("@Price_M_Vam", SqlDbType.Money, Z_Price.z_Price)
        P.Add("@Price_M_Baz", SqlDbType.Money, Z_Price_Baz.z_Price)
        P.Add("@Num_Gest", SqlDbType.Int, txtNum_Gest.Z_Val)
        P.Add("@Date_M_Gest", SqlDbType.VarChar, Z_Date_Gest.Text)
        P.Add("@Code_SL_Shive", SqlDbType.Int, Z_SL_Shive.ID)
        P.Add("@Matn_M_Vam", SqlDbType.VarChar, txtMatn.Text)
        P.Add("@BGN", SqlDbType.TinyInt, 1)
        ' ACC_BGN 1 is the state Frm_M_Sanad's filter takes as not yet sent to accounting.
        P.Add("@ACC_BGN", SqlDbType.TinyInt, 1)
        Z_User_Combo1.Save_Data(P, "@Code_User")
        Z_Costume1.Save_Data(P)

        If E_Data.Begin_Transaction("M_Vam" & MdlsLock.ID_SYS_TMP) = False Then Return False
        If E_Data.ExecuteNonquery(Me, Str_SQL, CommandType.Text, P.Params, True, 0) = False Then GoTo RollBack
        ' The instalments follow the loan's code; while none is paid they are drawn up again from
        ' the loan: Num_Gest monthly instalments from Date_M_Gest, the last one taking the rest.
        If E_Data.ExecuteNonquery(Me, "UPDATE M_Vam_G SET Code_M_VAM = @Code_M_Vam Where Code_M_VAM = @STID AND @STID > 0", CommandType.Text, P.Params, True, 0) = False Then GoTo RollBack
        ' If any instalment under the code is marked paid (BGN other than 1), the existing
        ' schedule is kept. Changes to the amount, count or start date then do not redraw it.
        If Val(E_Data.Find_Data(Me, "Select Count(*) From M_Vam_G Where BGN <> 1 AND Code_M_VAM = " & txtCode.Z_Val)) = 0 Then
            If E_Data.ExecuteNonquery(Me, "Delete From M_Vam_G Where Code_M_VAM = @Code_M_Vam", CommandType.Text, P.Params, True, 0) = False Then GoTo RollBack
            Dim Num_Gest As Integer = CInt(txtNum_Gest.Z_Val)
            ' For example, a repayment of 1,000,000 over 3 instalments gives Floor 333,333. The
            ' first two instalments are 333,333 and the last is 1,000,000 − 666,666 = 333,334, so
            ' the instalments add up exactly to Price_M_Baz.
            Dim Price_Gest As Double = Math.Floor(Z_Price_Baz.z_Price / Num_Gest)
            Dim Date_Gest As String = Z_Date_Gest.Text
            For i As Integer = 1 To Num_Gest
                Dim PG As New Databank.ESH_ParametrCollection
                PG.Add("@Code_M_VAM", SqlDbType.Int, txtCode.Z_Val, False, 0)
                PG.Add("@Code_G_Vam", SqlDbType.Int, i, False, 0)
                PG.Add("@Date_G_Vam", SqlDbType.VarChar, Date_Gest, False, 0)
                If i = Num_Gest Then
                    PG.Add("@Price_G_Vam", SqlDbType.Money, Z_Price_Baz.z_Price - Price_Gest * (Num_Gest - 1), False, 0)
                Else
                    PG.Add("@Price_G_Vam", SqlDbType.Money, Price_Gest, False, 0)
                End If
                PG.Add("@BGN", SqlDbType.TinyInt, 1, False, 0)
                ' Each instalment gets the same user, branch and level parameters as the loan.
                Z_User_Combo1.Save_Data(PG, "@Code_User")
                If E_Data.ExecuteNonquery(Me, "Insert into M_Vam_G(Code_M_VAM,Code_G_Vam,Price_G_Vam,Date_G_Vam,BGN,Code_Shobe,Code_User,Date_Update,Save_Setting,Level_U) values " &
                                          "(@Code_M_VAM,@Code_G_Vam,@Price_G_Vam,@Date_G_Vam,@BGN,@Code_Shobe,@Code_User,Getdate(),@Save_Setting,@Level_U)", CommandType.Text, PG.Params, True, 0) = False Then GoTo RollBack
                Date_Gest = MdlsPoblic.E_Date.Mdl_Date_Add_Mah(Date_Gest, 1)
            Next
        End If
        Return E_Data.Commit_Transaction("M_Vam" & MdlsLock.ID_SYS_TMP)
RollBack:
        ' Reached only by GoTo. Rolling back undoes the loan row and any instalments written so
        ' far.
        E_Data.RollBack_Transaction(Me, "M_Vam" & MdlsLock.ID_SYS_TMP)
        Return False
    End Function

    ''' <summary>
    ''' Records the payment of the chosen instalment (Frm_M_Vam_G), or of a new one when none is
    ''' chosen.
    ''' </summary>
    Private Sub cmdGhest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGhest.Click, DGV_Ghest.DoubleClick
        If TableCode = 0 Then Exit Sub
        Dim ID_G_Vam As Long = 0
        ' With no row selected, ID_G_Vam stays 0.
        If DGV_Ghest.CurrentRow IsNot Nothing Then ID_G_Vam = CLng(DGV_Ghest.CurrentRow.Cells("ID_G_Vam").Value)
        ' The grid is reloaded only when the payment form reports Yes.
        If MDL_Form_Load(Me, New Frm_M_Vam_G(TableCode, ID_G_Vam), True, True) = Windows.Forms.DialogResult.Yes Then L_Ghest()
    End Sub

    Private Sub Z_Afrad_Z_Change(ByVal sender As Object) Handles Z_Afrad.Z_Change
        ' Val guards against an empty ID when the person is cleared. The summary is loaded for the
        ' M_Vam kind.
        Z_SUM_Madad1.L_Data(CLng(Val(Z_Afrad.ID)), Z_SH.Noe_SMA.M_Vam, False)
    End Sub
End Class

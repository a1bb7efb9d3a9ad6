Imports ESH.Data
''' <summary>
''' A financial document (S_Pardakht): an amount from one party (Type_Bed: an account, a contact, a
''' received cheque, a cash box, a bank account, a collector, a branch or a staff member) to another
''' (Type_Bes), in cash or by cheque. A cheque paid from a bank account takes a leaf of its cheque book
''' (S_Check); the operations on the cheque (passed, bounced ...) are S_Pardakht_Check rows, added
''' through Frm_S_Check.
''' </summary>
Public Class Frm_S_Pardakht

    Private TableCode As Long
    Private IS_Copy As Boolean
    ''' <summary>The kinds of CMB_Type_Bed and CMB_Type_Bes, in their order, and the column each keeps its code in.</summary>
    Private Shared ReadOnly Bed_Kinds() As Z_SH.Noe_SMA = {Z_SH.Noe_SMA.S_Hesab, Z_SH.Noe_SMA.AN_Contact, Z_SH.Noe_SMA.S_Check_VV, Z_SH.Noe_SMA.S_Sandogh, Z_SH.Noe_SMA.S_Bank, Z_SH.Noe_SMA.S_Tahsildar, Z_SH.Noe_SMA.S_Shobe_List, Z_SH.Noe_SMA.S_Personel}
    Private Shared ReadOnly Bed_Cols() As String = {"Code_HS", "Code_TC", Nothing, "Code_SN", "Code_Bank", "Code_KT", "Code_Shobe_Bed", "Code_Personel_Bed"}
    Private Shared ReadOnly Bes_Kinds() As Z_SH.Noe_SMA = {Z_SH.Noe_SMA.S_Hesab, Z_SH.Noe_SMA.AN_Contact, Z_SH.Noe_SMA.S_Sandogh, Z_SH.Noe_SMA.S_Bank, Z_SH.Noe_SMA.S_Tahsildar, Z_SH.Noe_SMA.S_Shobe_List, Z_SH.Noe_SMA.S_Personel}
    Private Shared ReadOnly Bes_Cols() As String = {"Code_HS_Bes", "Code_TC_Bes", "Code_SN_Bes", "Code_Bank_Bes", "Code_KT_Bes", "Code_Shobe_Bes", "Code_Personel_Bes"}
    ''' <summary>The columns the form writes, besides those of the two parties.</summary>
    Private Shared ReadOnly Cols() As String = {"Code_S_Pardakht", "Date_S_Pardakht", "Noe_S_Pardakht", "Type_Bed", "Type_Bes", "Code_S_Pardakht_CH", "Code_K_Naghd_CH", "Price_S_Pardakht", "Code_Ghabz",
                                                "Code_Fish", "Date_Fish", "Code_Hesab", "Price_Check", "Bank", "Code_SL_Bank", "Matn_S_Pardakht", "BGN", "Code_User", "Save_Setting", "Code_Shobe", "Level_U"}

    Public Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' TableCode 0 opens a new document and a positive one that document; with IS_Copy the document's
    ''' values open as a new document.
    ''' </summary>
    Public Sub New(ByVal TableCode As Long, ByVal IS_Copy As Boolean)
        Me.TableCode = TableCode
        Me.IS_Copy = IS_Copy
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Z_User_Combo1.z_Load()
        Z_Date1.Reset()
        Z_Date_Check.Reset()
        CMB_Noe.SelectedIndex = 0
        CMB_Type_Bed.SelectedIndex = 0
        CMB_Type_Bes.SelectedIndex = 0
    End Sub

    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If TableCode > 0 Then
            L_Data()
        Else
            txtCode.Text = E_Data.Max_Data(Me, "S_Pardakht", "Code_S_Pardakht", 1)
        End If
        L_Check()
    End Sub

    Private Sub Noe_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles CMB_Noe.SelectedIndexChanged, CMB_Type_Bed.SelectedIndexChanged
        GB_Check.Visible = CMB_Noe.SelectedIndex > 0
        ' Only a cheque written on a bank account of the charity takes a leaf of its cheque book.
        Z_Check.Enabled = CMB_Noe.SelectedIndex > 0 AndAlso CMB_Type_Bed.SelectedIndex = 4
        If Not Z_Check.Enabled Then Z_Check.Clear()
    End Sub

    Private Sub CMB_Type_Bed_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CMB_Type_Bed.SelectedIndexChanged
        Z_Bed.Noe_Form = Bed_Kinds(CMB_Type_Bed.SelectedIndex)
        Z_Bed.Clear()
    End Sub

    Private Sub CMB_Type_Bes_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CMB_Type_Bes.SelectedIndexChanged
        Z_Bes.Noe_Form = Bes_Kinds(CMB_Type_Bes.SelectedIndex)
        Z_Bes.Clear()
    End Sub

    Private Sub Z_Price_Z_Change(ByVal Sender As Object, ByVal e As System.EventArgs) Handles Z_Price.Z_Change
        lblHorof.Text = Z_Price.get_z_Horof()
    End Sub

    ''' <summary>
    ''' A received cheque given on brings its own number, due date, account, bank and amount; a bank
    ''' account offers the unused leaves of its cheque books (and the leaf of this document).
    ''' </summary>
    Private Sub Z_Bed_Z_Change(ByVal sender As Object) Handles Z_Bed.Z_Change
        Select Case CMB_Type_Bed.SelectedIndex
            Case 2
                If Z_Bed.Val_ID = 0 Then Exit Sub
                Dim DT As New DataTable
                If Not E_Data.Open_Data(Me, DT, "Select Code_Fish, Date_Fish, Code_Hesab, Bank, Code_SL_Bank, Price_Check From V_Check_VV Where Code_Check_V = " & Z_Bed.Val_ID, True) OrElse DT.Rows.Count = 0 Then Exit Sub
                txtFish.Text = DT.Rows(0)("Code_Fish").ToString
                Z_Date_Check.Text = DT.Rows(0)("Date_Fish").ToString
                txtHesab.Text = DT.Rows(0)("Code_Hesab").ToString
                txtBank.Text = DT.Rows(0)("Bank").ToString
                Z_SL_Bank.ID = E_Public.Null_Load(DT.Rows(0)("Code_SL_Bank"))
                Z_Price.z_Price = Val(E_Public.Null_Load(DT.Rows(0)("Price_Check")))
            Case 4
                Z_Check.SQL = " AND ISNULL(Code_M_Naghd, 0) = 0 AND ISNULL(Code_S_Pardakht, 0) IN (0, " & Val(TableCode) & ")" &
                              " AND Code_S_Daste IN (Select Code_S_Daste From S_Check_Daste Where Code_Bank = " & Z_Bed.Val_ID & ")"
        End Select
    End Sub

    Private Sub Z_Check_Z_Change(ByVal sender As Object) Handles Z_Check.Z_Change
        If Z_Check.Val_ID > 0 Then txtFish.Text = Z_Check.Text
    End Sub

    ''' <summary>The operations on this document's cheque.</summary>
    Private Sub L_Check()
        Dim Params As New Databank.ESH_ParametrCollection
        Params.Add("@Code", SqlDbType.BigInt, TableCode)
        Dim DT As New DataTable
        If E_Data.Open_Data(Me, DT, "Select Code_Check as [کد], Date_Check as [تاریخ], Case Noe_Check When 1 then N'پاس شده' when 2 then N'برگشتی' when 3 then N'ابطالی' when 4 then N'مفقودی' end as [عملیات]," &
                            " Matn_Check as [توضیحات] From S_Pardakht_Check Where Code_S_Pardakht = @Code Order By Date_Check", Params.Params, True) Then DGV_Check.DataSource = DT
    End Sub

    Private Sub cmdCheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCheck.Click
        If TableCode = 0 Then
            E_Error.MDL_MsgBox("ابتدا سند را ذخیره کنید", ESH.Error.ESH_Error.Noe_Msgbox.Warning, Me.Text)
            Exit Sub
        End If
        If MDL_Form_Load(Me, New Frm_S_Check(0, TableCode), True, True) = System.Windows.Forms.DialogResult.Yes Then L_Check()
    End Sub

    Public Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        If Not txtCode.Check_Validate(Nothing) Then Exit Sub
        If Not CMB_Noe.Check_Validate(Nothing) Then Exit Sub
        If Not Z_Price.Check_Validate("مبلغ", True) Then Exit Sub
        If Not Z_Bed.Check_Validate() Then Exit Sub
        If Not Z_Bes.Check_Validate() Then Exit Sub
        If CMB_Noe.SelectedIndex > 0 AndAlso Not txtFish.Check_Validate("شماره چک") Then Exit Sub
        If Chech_Date_Riali(Me, TableCode, Z_Date1.Text) = False Then Exit Sub
        If Save_Data() Then
            E_Public.User_Log(ESH.Public.User.ZS_User_Log.New_Edit, txtCode.Text, Me.Text)
            Me.DialogResult = System.Windows.Forms.DialogResult.Yes
        End If
    End Sub

    Public Sub L_Data()
        Dim dt As New DataTable
        If Not E_Data.Open_Data(Me, dt, "Select * from S_Pardakht Where Code_S_Pardakht = " & Val(TableCode), True) Then Exit Sub
        Try
            With dt
                If .Rows.Count = 0 Then Exit Sub
                Dim Row As DataRow = .Rows(0)
                CmdSave.Visible = Mdl_User_Level(E_Public.Null_Load(Row("Level_U")), Val(E_Public.Null_Load(Row("Code_User"))))
                txtCode.Text = CStr(Row("Code_S_Pardakht"))
                Z_Date1.Text = Row("Date_S_Pardakht").ToString
                CMB_Noe.Value = E_Public.Null_Load(Row("Noe_S_Pardakht"))
                txtGhabz.Text = Row("Code_Ghabz").ToString
                CMB_Type_Bed.Value = E_Public.Null_Load(Row("Type_Bed"))
                If CMB_Type_Bed.SelectedIndex = 2 Then
                    ' A received cheque is named in V_Check_VV by 1 and the document's code, or 2 and the cash aid's.
                    If Val(E_Public.Null_Load(Row("Code_S_Pardakht_CH"))) > 0 Then Z_Bed.ID = "1" & Row("Code_S_Pardakht_CH").ToString Else Z_Bed.ID = "2" & Row("Code_K_Naghd_CH").ToString
                ElseIf CMB_Type_Bed.SelectedIndex >= 0 Then
                    Z_Bed.ID = E_Public.Null_Load(Row(Bed_Cols(CMB_Type_Bed.SelectedIndex)))
                End If
                CMB_Type_Bes.Value = E_Public.Null_Load(Row("Type_Bes"))
                If CMB_Type_Bes.SelectedIndex >= 0 Then Z_Bes.ID = E_Public.Null_Load(Row(Bes_Cols(CMB_Type_Bes.SelectedIndex)))
                ' The document's own amount and cheque, after a received cheque has brought its own.
                Z_Price.z_Price = Val(E_Public.Null_Load(Row("Price_S_Pardakht")))
                txtFish.Text = Row("Code_Fish").ToString
                If Not IsDBNull(Row("Date_Fish")) Then Z_Date_Check.Text = Row("Date_Fish").ToString
                txtHesab.Text = Row("Code_Hesab").ToString
                txtBank.Text = Row("Bank").ToString
                Z_SL_Bank.ID = E_Public.Null_Load(Row("Code_SL_Bank"))
                txtMatn.Text = Row("Matn_S_Pardakht").ToString
                If Z_Check.Enabled Then Z_Check.ID = E_Public.Null_Load(E_Data.Find_Data(Me, "Select Min(Code_S_Check) From S_Check Where Code_S_Pardakht = " & Val(TableCode)))
                Z_User_Combo1.L_Data(dt)
                ' A copy takes the values as a new document; a cheque book's leaf goes to one document only.
                If IS_Copy Then
                    TableCode = 0
                    txtCode.Text = E_Data.Max_Data(Me, "S_Pardakht", "Code_S_Pardakht", 1)
                    Z_Check.Clear()
                ElseIf Val(E_Public.Null_Load(Row("ACC_BGN"))) > 1 Then
                    ' A document sent to accounting is read-only here.
                    CmdSave.Visible = False
                End If
            End With
        Catch ex As Exception
            E_Error.Error_Box(ex, Me, , "L_Data_" & Me.Text)
        End Try
    End Sub

    Private Function Save_Data() As Boolean
        E_Data.Get_Code_Tekrar(Me, txtCode.Text, "S_Pardakht", "Code_S_Pardakht", TableCode)
        Dim All As New List(Of String)(Cols)
        For Each C As String In Bed_Cols
            If C IsNot Nothing Then All.Add(C)
        Next
        All.AddRange(Bes_Cols)
        Dim SQL As String
        If TableCode > 0 Then
            SQL = "UPDATE S_Pardakht SET " & String.Join(" ,", All.ConvertAll(Function(C) C & "=@" & C)) & " ,Date_Update=Getdate() WHERE Code_S_Pardakht = @STID "
        Else
            SQL = "INSERT INTO S_Pardakht(" & String.Join(" ,", All) & " ,Date_Update) Values (@" & String.Join(" ,@", All) & " ,GetDate())"
        End If
        ' The leaf of the cheque book is this document's alone.
        SQL &= " ; UPDATE S_Check SET Code_S_Pardakht = NULL WHERE Code_S_Pardakht IN (@STID, @Code_S_Pardakht)" &
               " ; UPDATE S_Check SET Code_S_Pardakht = @Code_S_Pardakht WHERE Code_S_Check = @Code_S_Check"

        Dim IS_Check As Boolean = CMB_Noe.SelectedIndex > 0
        Dim Bed As Integer = CMB_Type_Bed.SelectedIndex
        Dim [ParamArray] As New Databank.ESH_ParametrCollection
        [ParamArray].Add("@STID", SqlDbType.BigInt, TableCode)
        [ParamArray].Add("@Code_S_Pardakht", SqlDbType.BigInt, txtCode.Z_Val)
        [ParamArray].Add("@Date_S_Pardakht", SqlDbType.VarChar, Z_Date1.Text)
        [ParamArray].Add("@Noe_S_Pardakht", SqlDbType.TinyInt, CMB_Noe.SelectedIndex)
        [ParamArray].Add("@Type_Bed", SqlDbType.TinyInt, Bed)
        [ParamArray].Add("@Type_Bes", SqlDbType.TinyInt, CMB_Type_Bes.SelectedIndex)
        ' Only the chosen party's column holds its code; the others are NULL.
        For i As Integer = 0 To Bed_Cols.Length - 1
            If Bed_Cols(i) IsNot Nothing Then [ParamArray].Add("@" & Bed_Cols(i), SqlDbType.BigInt, If(i = Bed, Z_Bed.ID_Null, Nothing), True)
        Next
        For i As Integer = 0 To Bes_Cols.Length - 1
            [ParamArray].Add("@" & Bes_Cols(i), SqlDbType.BigInt, If(i = CMB_Type_Bes.SelectedIndex, Z_Bes.ID_Null, Nothing), True)
        Next
        ' A received cheque's code is its kind (1 a document, 2 a cash aid) before the code: 157 is document 57.
        Dim Code_CH As String = If(Bed = 2, CStr(Z_Bed.Val_ID), "")
        [ParamArray].Add("@Code_S_Pardakht_CH", SqlDbType.BigInt, If(Code_CH.StartsWith("1"), Code_CH.Substring(1), Nothing), True)
        [ParamArray].Add("@Code_K_Naghd_CH", SqlDbType.BigInt, If(Code_CH.StartsWith("2"), Code_CH.Substring(1), Nothing), True)
        [ParamArray].Add("@Price_S_Pardakht", SqlDbType.Money, Z_Price.z_Price)
        [ParamArray].Add("@Code_Ghabz", SqlDbType.BigInt, txtGhabz.Z_Val)
        [ParamArray].Add("@Code_Fish", SqlDbType.VarChar, If(IS_Check, txtFish.Text, Nothing), True)
        [ParamArray].Add("@Date_Fish", SqlDbType.VarChar, If(IS_Check, Z_Date_Check.Text, Nothing), True)
        [ParamArray].Add("@Code_Hesab", SqlDbType.VarChar, If(IS_Check, txtHesab.Text, Nothing), True)
        [ParamArray].Add("@Price_Check", SqlDbType.Money, If(IS_Check, Z_Price.z_Price, Nothing), True)
        [ParamArray].Add("@Bank", SqlDbType.VarChar, If(IS_Check, txtBank.Text, Nothing), True)
        [ParamArray].Add("@Code_SL_Bank", SqlDbType.BigInt, If(IS_Check, Z_SL_Bank.ID_Null, Nothing), True)
        [ParamArray].Add("@Matn_S_Pardakht", SqlDbType.VarChar, txtMatn.Text)
        [ParamArray].Add("@BGN", SqlDbType.TinyInt, 1)
        [ParamArray].Add("@Code_S_Check", SqlDbType.BigInt, If(Z_Check.Enabled, Z_Check.Val_ID, 0))
        Z_User_Combo1.Save_Data([ParamArray], "@Code_User")

        If E_Data.Begin_Transaction("S_Pardakht" & ID_SYS_TMP) = False Then Return False
        If E_Data.ExecuteNonquery(Me, SQL, CommandType.Text, [ParamArray].Params, True, 0) = False Then
            E_Data.RollBack_Transaction(Me, "S_Pardakht" & ID_SYS_TMP)
            Return False
        End If
        Return E_Data.Commit_Transaction("S_Pardakht" & ID_SYS_TMP)
    End Function
End Class

Imports ESH.Public
Imports ESH.Data
Imports ESH.Tools
''' <summary>
''' Issues one goods slip (M_Havale) for each family picked, each with the goods of one basket.
''' </summary>
Public Class Frm_M_Havale_Groh
    ''' <summary>
    ''' Codes of the families picked in Frm_S_Pr, comma separated.
    ''' </summary>
    Dim List_Madad As String

    Public Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Dispose()
    End Sub

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Z_User_Combo1.z_Load()
        Z_Date1.Reset()
        Z_Date2.Reset()
        ' No families are picked yet.
        txtCount.Text = "0"
    End Sub

    Private Sub cmdSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSelect.Click
        Dim frm As New Frm_S_Pr(Me.Text, Frm_S_Pr.Enum_Noe_Sodor.Madad_Havale, "", "", "", Nothing)
        If frm.ShowDialog(Me) = Windows.Forms.DialogResult.Yes Then
            ' Only a Yes result from Frm_S_Pr replaces the list; otherwise the earlier pick stays.
            Set_List(frm.List_Madad_H)
        End If
        frm.Dispose()
    End Sub

    ''' <summary>
    ''' Keeps only the numbers of a comma-separated list of family codes.
    ''' </summary>
    Public Sub Set_List(ByVal xList As String)
        Dim L As New List(Of String)
        For Each C As String In Split(xList, ",")
            ' Blank, zero and non-numeric entries are dropped and the rest are written as whole
            ' numbers: "12, 7,x,0" gives "12,7" and a count of 2.
            If Val(C) > 0 Then L.Add(CLng(Val(C)).ToString)
        Next
        List_Madad = String.Join(",", L.ToArray)
        txtCount.Text = L.Count
    End Sub

    Public Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        If Z_Sabad.Check_Validate = False Then Exit Sub
        If Z_Hesab.Check_Validate = False Then Exit Sub
        ' Nothing also matches an empty string, so a pick that kept no codes blocks the save as
        ' well.
        If List_Madad = Nothing Then
            E_Error.MDL_MsgBox("هیچ مددجویی انتخاب نشده است", ESH.Error.ESH_Error.Noe_Msgbox.Warning, Me.Text)
            cmdSelect.Focus()
            Exit Sub
        End If
        ' A basket without lines would issue empty slips, so it is refused.
        If Val(E_Data.Find_Data(Me, "Select Count(*) From M_Sabad_DTL Where Code_Sabad = " & Z_Sabad.Val_ID)) = 0 Then
            E_Error.MDL_MsgBox("سبد انتخابی کالایی ندارد", ESH.Error.ESH_Error.Noe_Msgbox.Warning, Me.Text)
            Exit Sub
        End If
        ' The date check is given code 0, since every slip made here is new.
        If Mdls_Amval.Chech_Date_Riali(Me, 0, Z_Date1.Value) = False Then Exit Sub

        Dim Count_H As Long = Save_Data()
        If Count_H > 0 Then
            E_Error.MDL_MsgBox("تعداد " & Count_H & " حواله صادر شد", ESH.Error.ESH_Error.Noe_Msgbox.Information, Me.Text)
            Me.DialogResult = Windows.Forms.DialogResult.Yes
        End If
    End Sub

    ''' <summary>
    ''' Writes the slips in one transaction; returns how many were issued (0 when it failed).
    ''' </summary>
    Private Function Save_Data() As Long
        ' Codes are handed out in sequence from this first value, one per slip written, so a
        ' skipped family uses no code.
        Dim Code_MAH As Long = E_Data.Max_Data(Me, "M_Havale", "Code_MAH", 1)
        Dim Count_H As Long = 0
        ' Price_Kol is summed in SQL from the basket's lines, with an empty Zarib read as 1 and 0
        ' when there are no lines. Noe_Faktor 0, BGN 1 and ACC_BGN 1 are fixed, as in
        ' Frm_M_Havale.
        Dim SQL_H As String = "INSERT INTO M_Havale(" &
            "Code_MAH ,Date_MAH ,Code_MA ,Code_HS ,Noe_Faktor ,Price_Kol ,Date_Tahvil ,Sharh_MAH ,BGN ,ACC_BGN ,Code_Shobe ,Code_User ,Date_Update ,Save_Setting ,Level_U" &
            ") Values (" &
            "@Code_MAH ,@Date_MAH ,@Code_MA ,@Code_HS ,0 ,(Select ISNULL(Sum(Num_F * ISNULL(Zarib,1) * Price),0) From M_Sabad_DTL Where Code_Sabad = @Code_Sabad) ,@Date_Tahvil ,@Sharh_MAH ,1 ,1 ,@Code_Shobe ,@Code_User ,GetDate() ,@Save_Setting ,@Level_U)"
        ' Copies each basket line under the new code, taking Code_Dore from the Setting row with
        ' Code_Set 1, or 0 when there is none.
        Dim SQL_D As String = "INSERT INTO M_Havale_DTL(Code_MAH,Code_Dore,Code_AN,Code_K,Sharh_K,Code_VH,Num_F,Zarib,Price) " &
            "Select @Code_MAH ,ISNULL((Select Code_Dore From Setting Where Code_Set = 1),0) ,Code_AN ,Code_K ,Sharh_K ,Code_VH ,Num_F ,ISNULL(Zarib,1) ,Price From M_Sabad_DTL Where Code_Sabad = @Code_Sabad Order By ID_Sabad"

        If E_Data.Begin_Transaction("M_Havale_G" & MdlsLock.ID_SYS_TMP) = False Then Return 0
        For Each Code_M As String In Split(List_Madad, ",")
            ' The slip goes to the head of the family (or its first member).
            Dim Code_MA As Long = Val(E_Public.Null_Load(E_Data.Find_Data(Me, "Select ISNULL((Select Min(Code_MA) From M_Afrad Where Code_M = " & Val(Code_M) & " AND IS_Sarparast = 1),(Select Min(Code_MA) From M_Afrad Where Code_M = " & Val(Code_M) & "))")))
            If Code_MA = 0 Then Continue For
            ' A fresh parameter set for each family, used by both the header statement and the
            ' line statement.
            Dim db As New ESH.Data.Databank.ESH_ParametrCollection
            db.Add("@Code_MAH", SqlDbType.BigInt, Code_MAH, False, 0)
            db.Add("@Date_MAH", SqlDbType.VarChar, Z_Date1.Text, False, 0)
            db.Add("@Code_MA", SqlDbType.BigInt, Code_MA, False, 0)
            db.Add("@Code_HS", SqlDbType.Int, Z_Hesab.ID, False, 0)
            db.Add("@Code_Sabad", SqlDbType.Int, Z_Sabad.ID, False, 0)
            db.Add("@Date_Tahvil", SqlDbType.VarChar, Z_Date2.Text, False, 0)
            db.Add("@Sharh_MAH", SqlDbType.VarChar, txtMatn.Text, False, 0)
            Z_User_Combo1.Save_Data(db, "@Code_User")
            If E_Data.ExecuteNonquery(Me, SQL_H, CommandType.Text, db.Params, True, 0) = False Then GoTo RollBack
            If E_Data.ExecuteNonquery(Me, SQL_D, CommandType.Text, db.Params, True, 0) = False Then GoTo RollBack
            E_Public.User_Log(ESH.Public.User.ZS_User_Log.Save, Code_MAH, Me.Text)
            Code_MAH += 1
            Count_H += 1
        Next
        ' Returns the count only when the commit succeeds. A failure, or a list that wrote no
        ' slip, returns 0, so no message is shown and the form stays open.
        If E_Data.Commit_Transaction("M_Havale_G" & MdlsLock.ID_SYS_TMP) Then Return Count_H
        Return 0
RollBack:
        E_Data.RollBack_Transaction(Me, "M_Havale_G" & MdlsLock.ID_SYS_TMP)
        Return 0
    End Function
End Class

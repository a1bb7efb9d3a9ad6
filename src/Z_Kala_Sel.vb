Imports System.Windows.Forms

''' <summary>
''' One item of the warehouse (V_T_Kala) of a period, its code typed or picked in Frm_A_Kala, for the
''' kind of slip Faktor_Noe (of store Code_AN, slip Code_Faktor of Date_Faktor).
''' </summary>
Public Class Z_Kala_Sel

    ''' <summary>The kinds of slip that goods are picked for.</summary>
    Public Enum Noe_Faktor
        K_Havale = 0
    End Enum

    Private _ID As String = "0"

    Public Property Faktor_Noe As Noe_Faktor
    ''' <summary>The period; -1 for the current one (Code_Dore_Asl).</summary>
    Public Property Code_Dore As Long = -1
    Public Property Code_AN As Long
    Public Property Code_Faktor As Long
    Public Property Date_Faktor As String
    ''' <summary>A filter on V_T_Kala such as " AND Code_A_KNoe = 3".</summary>
    Public Property SQL As String

    Public Property Caption As String
        Get
            Return lblCaption.Text
        End Get
        Set(ByVal value As String)
            lblCaption.Text = value
        End Set
    End Property

    ''' <summary>The item's Code_K, "0" when none.</summary>
    Public Property ID As Object
        Get
            Return _ID
        End Get
        Set(ByVal value As Object)
            _ID = CStr(CLng(Val(Z_Date.Latin_Digits(Convert.ToString(value)))))
            txtCode.Text = If(_ID = "0", "", _ID)
            L_Name()
        End Set
    End Property

    Private Sub L_Name()
        lblName.Text = ""
        If _ID = "0" Then Exit Sub
        Dim DT As New DataTable
        Dim P As New ESH.Data.Databank.ESH_ParametrCollection
        P.Add("@Code_K", SqlDbType.BigInt, Val(_ID))
        P.Add("@Code_Dore", SqlDbType.Int, If(Code_Dore = -1, Code_Dore_Asl, Code_Dore))
        If E_Data.Open_Data(FindForm(), DT, "SELECT TOP 1 Name_K FROM dbo.V_T_Kala WHERE Code_K = @Code_K AND Code_Dore = @Code_Dore " & SQL, P.Params, True) AndAlso DT.Rows.Count > 0 Then
            lblName.Text = Convert.ToString(E_Public.Null_Load(DT.Rows(0)(0)))
        End If
    End Sub

    Private Function Open_List() As Boolean
        Dim Code As Long = MDL_A_Kala_Select(FindForm(), Code_Dore, Faktor_Noe, True, Code_AN, Date_Faktor, Code_Faktor)
        If Code = 0 Then Return False
        ID = Code
        Return True
    End Function

    Private Sub cmdList_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdList.Click
        If Open_List() Then txtCode.Focus()
    End Sub

    Private Sub txtCode_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtCode.KeyPress
        If e.KeyChar <> ChrW(Keys.Enter) Then Exit Sub
        e.Handled = True
        ID = txtCode.Text
        ' A code with no item opens the goods list.
        If _ID <> "0" AndAlso lblName.Text = "" AndAlso Not Open_List() Then Exit Sub
        If FindForm() IsNot Nothing Then FindForm().SelectNextControl(Me, True, True, True, True)
    End Sub

    Private Sub txtCode_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtCode.Validating
        If txtCode.Text.Trim <> If(_ID = "0", "", _ID) Then ID = txtCode.Text
    End Sub

End Class

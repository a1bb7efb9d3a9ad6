' Loads and shows price totals for one record. L_Data clears its stored codes and total, then
' takes a parent code from Code_MA. It queries the summed prices and the services list and fills
' the on-screen fields. The Kartex button reuses the Code_MA stored by the last L_Data call.
Imports System.Windows.Forms
Public Class Z_SUM_Madad

    Private Code_M As Long
    Private Code_MA As Long
    Public Price_Kol As Double

    Public Sub L_Data(ByVal Code_MA As Long, ByVal Noe_Form As Z_SH.Noe_SMA, Optional ByVal IS_M As Boolean = False)
        Price_Kol = 0
        Code_M = 0
        Me.Code_MA = Code_MA
        Dim Add_K As String = Nothing
        Dim Po_K As Double
        Dim Add_Khadamat As String = ""

        'get price mande

        If IS_M = False And Code_MA > 10 Then
            ' Drops the last two digits of Code_MA, e.g. 12345 gives 123; values 11 to 99 leave an
            ' empty string, so Code_M stays 0.
            Code_M = Val(Mid(Code_MA, 1, Len(Code_MA.ToString) - 2))
            Me.xTxtMande.z_Price = MdlsPoblic.E_Data.Find_Data(Me.ParentForm, "Select Sum(Price) From V_M_Komak Where Code_MA = " & Code_MA & " ")


        End If
        Dim Code_Bimeh As Long
        If Code_M > 0 Then
            ' Runs only when a parent code was derived; its total sums every V_M_Komak row whose
            ' Code_MA has this parent prefix.
            Add_Khadamat = MdlsPoblic.E_Data.Find_Dual_Data(Me.ParentForm, "Select dbo.Get_List_Full(List_Khadamat) From M_Madad Where Code_M = " & Code_M)


            '-- az M_Komak
            Me.Price_Kol = MdlsPoblic.E_Data.Find_Data(Me.ParentForm, "Select Sum(Price) From V_M_Komak Where left(ltrim(Code_MA),len(ltrim(Code_MA))-2) = " & Code_M & " ")
        End If

        Me.xTXTCode.Text = Code_Bimeh
        Me.xtxtAdd.Text = Add_Khadamat

        Me.xTxtDate.Text = Add_K
        Me.xtxtPrice.z_Price = Po_K
        Me.Z_Price_Bedehi.z_Price = Price_Kol

        If IS_M Then
            Me.xTxtMande.z_Price = Price_Kol
        End If
    End Sub


    Private Sub cmdKartex_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKartex.Click
        ' Uses the Code_MA stored by the latest L_Data call, so L_Data must run first.
        MDL_Madad.Show_Karteks_MA(Me.ParentForm, Me.Code_MA)
    End Sub
End Class

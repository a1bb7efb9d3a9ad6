''' <summary>
''' A donor's account beside the forms that take his aid: his aid (sum and count), his pledges and
''' orders, what of them is still unpaid, and his aid of the form's own kind; the kartex opens his ledger.
''' </summary>
Public Class Z_SUM_Khayer

    Private Code_KH As Long

    Public Sub L_Data(ByVal Code_KH As Long, ByVal Noe_Form As Z_SH.Noe_SMA)
        Me.Code_KH = Code_KH
        Dim Count_K, Count_B As Double
        Z_Price_Komak.z_Price = MDL_Khayerin.Jame_Komak(FindForm(), Code_KH, Count_K)
        lblCount.Text = CStr(Count_K)
        Z_Price_Bedehi.z_Price = MDL_Khayerin.Jame_Bedehi(FindForm(), Code_KH, Count_B)
        Dim Mande, Noe As Double
        If Code_KH > 0 Then
            ' The kinds of the donor forms carry the Noe_Komak of their rows in V_K_Komak and V_K_Bedehi.
            Dim P As New ESH.Data.Databank.ESH_ParametrCollection
            P.Add("@Code_KH", SqlDbType.BigInt, Code_KH)
            P.Add("@Noe", SqlDbType.Int, CInt(Noe_Form))
            Dim DT As New DataTable
            If E_Data.Open_Data(FindForm(), DT, "SELECT (SELECT ISNULL(SUM(CAST(Price AS bigint)), 0) FROM V_K_Mande WHERE Code_KH = @Code_KH), " &
                                "(SELECT ISNULL(SUM(CAST(Price AS bigint)), 0) FROM V_K_Komak WHERE Code_KH = @Code_KH AND Noe_Komak = @Noe) + " &
                                "(SELECT ISNULL(SUM(CAST(Price AS bigint)), 0) FROM V_K_Bedehi WHERE Code_KH = @Code_KH AND Noe_Komak = @Noe)", P.Params, True) AndAlso DT.Rows.Count > 0 Then
                Mande = Val(Convert.ToString(DT.Rows(0)(0)))
                Noe = Val(Convert.ToString(DT.Rows(0)(1)))
            End If
        End If
        Z_Price_Mande.z_Price = Mande
        Z_Price_Noe.z_Price = Noe
    End Sub

    Private Sub cmdKartex_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKartex.Click
        ' Opens the ledger of the donor of the last L_Data.
        MDL_Khayerin.Show_Kartex_K(Me.Code_KH)
    End Sub

End Class

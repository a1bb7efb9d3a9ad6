Imports System.Windows.Forms

''' <summary>
''' The payments of one debt (record Code_NN of kind Noe_NN, such as a donor's sacrifice order): the
''' amount due (Z_Price1, the form sets it), the receipts that paid it, what is paid and what remains,
''' and a new receipt for the remainder.
''' </summary>
Public Class Z_Pardakht

    Private Name_Code As String
    Private Paid As Double

    Public Property Code_KH As Long
    Public Property Code_MA As Long
    Public Property Code_NN As Long
    Public Property Code_HS As Long
    Public Property Noe_NN As Z_SH.Noe_SMA
    ''' <summary>The payments are aid paid to the needy (M_Naghd) instead of donors' receipts (K_Naghd).</summary>
    Public Property IS_Madad As Boolean

    ''' <summary>Lists the payments whose Name_Code column (such as Code_K_Zebh) holds Code_NN.</summary>
    Public Sub SMA(ByVal Name_Code As String)
        Me.Name_Code = Name_Code
        Dim T As String = If(IS_Madad, "M_Naghd", "K_Naghd")
        Dim P As New ESH.Data.Databank.ESH_ParametrCollection
        P.Add("@Code_NN", SqlDbType.BigInt, Code_NN)
        Dim DT As New DataTable
        If Not E_Data.Open_Data(FindForm(), DT, "SELECT Code_" & T & " AS [رسید], Date_" & T & " AS [تاریخ], Price_" & T & " AS [مبلغ], Matn_" & T & " AS [شرح] FROM " & T &
                                " WHERE " & Name_Code & " = @Code_NN ORDER BY Date_" & T, P.Params, True) Then Exit Sub
        DGW.DataSource = DT
        Paid = 0
        For Each Row As DataRow In DT.Rows
            Paid += Val(Convert.ToString(Row(2)))
        Next
        Show_Mande()
    End Sub

    Private Function Mande() As Double
        Return Val(Convert.ToString(Z_Price1.z_Price)) - Paid
    End Function

    Private Sub Show_Mande()
        lblPaid.Text = E_Public.Mdl_Price_Format(Paid)
        lblMande.Text = E_Public.Mdl_Price_Format(Mande())
    End Sub

    Private Sub Z_Price1_Z_Change(ByVal Sender As Object, ByVal e As EventArgs) Handles Z_Price1.Z_Change
        Show_Mande()
    End Sub

    Private Sub cmdNew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdNew.Click
        If String.IsNullOrEmpty(Name_Code) OrElse Code_NN = 0 Then Exit Sub
        Dim Frm As Form
        If IS_Madad Then
            Frm = New Frm_M_Naghd(0, False)
        Else
            Frm = New Frm_K_Naghd(0, Code_KH, Code_NN, CLng(Math.Max(Mande(), 0)), Noe_NN, Code_HS)
        End If
        MDL_Form_Load(FindForm(), Frm, True, True)
        Frm.Dispose()
        SMA(Name_Code)
    End Sub

End Class

''' <summary>
''' Shows one donor's card: name, phones, group, address and stars from K_Khayer, then three grids
''' of his aid, his pledges and debts, and his receipts, with two totals. The constructor stores
''' Code_KH before ShowDialog, so L_Data, called from the Load handler, already has it; every query
''' and the print filter use that code. The header fields come from a single row built with database
''' functions, while E_Data.SMA fills each grid from its own query.
''' </summary>
Public Class Frm_K_Kartex
#Region "Variable"
    ''' <summary>
    ''' The donor shown, set once by the constructor.
    ''' </summary>
    Dim Code_KH As Long
#End Region

    Public Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Dispose()
    End Sub

    Public Sub New(ByVal Code_KH As Long)
        Me.Code_KH = Code_KH
        InitializeComponent()

        ' As Frm_K_S_Kartex, the constructor opens the window modally and returns only after it
        ' closes (MDL_Khayerin.Show_Kartex_K only builds it).
        ShowDialog()
    End Sub

    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        L_Data()
    End Sub

    Sub L_Data()
        Dim dt As New DataTable
        If E_Data.Open_Data(Me, dt,
                            "Select Code_KH,dbo.Get_Child(Code_SL_Onvan) as Onvan,Name_KH,Fame_KH,Tel1,Tel2,Mobile," &
                            "dbo.Get_K_Groh(Code_K_Groh) as Groh,dbo.Get_ADD(ADD_Code,ADD_Desc,ADD_Pelak,ADD_Vahed) as ADD_KH," &
                            "dbo.Get_Stars(Code_KH) as Stars from K_Khayer Where Code_KH = " & Val(Code_KH), True) = False Then Exit Sub
        Try
            With dt
                ' With no matching row, the card stays empty.
                If .Rows.Count = 0 Then Exit Sub

                txtCode.Text = .Rows(0).Item("Code_KH")
                ' Trim drops the spaces left when the title or a name is empty.
                lblName.Text = Trim(.Rows(0).Item("Onvan").ToString & " " & .Rows(0).Item("Name_KH").ToString & " " & .Rows(0).Item("Fame_KH").ToString)
                lblTel.Text = .Rows(0).Item("Mobile").ToString & "  " & .Rows(0).Item("Tel1").ToString & "  " & .Rows(0).Item("Tel2").ToString
                lblGroh.Text = .Rows(0).Item("Groh").ToString
                lblADD.Text = .Rows(0).Item("ADD_KH").ToString
                ' A null star count shows as 0.
                Z_Star1.Stars = Val(E_Public.Null_Load(.Rows(0).Item("Stars")))
            End With
        Catch ex As Exception
            E_Error.Error_Box(ex, Me, True, "L_Data_" + Text, Nothing)
        End Try

        ' His aid (V_K_Komak), his pledges and debts (V_K_Bedehi) and his receipts (K_Ghabz).
        E_Data.SMA(Me, DGV_Komak, "Select Komak as [نوع کمک],Code_Komak as [رسید],Date_Komak as [تاریخ],Price as [مبلغ],Matn as [توضیحات] From V_K_Komak Where Code_KH = " & Val(Code_KH) & " Order By Date_Komak")
        E_Data.SMA(Me, DGV_Bedehi, "Select Komak as [نوع],Code_Komak as [رسید],Date_Komak as [تاریخ],Price as [مبلغ],Matn as [توضیحات] From V_K_Bedehi Where Code_KH = " & Val(Code_KH) & " Order By Date_Komak")
        E_Data.SMA(Me, DGV_Ghabz, "Select Code_K_Ghabz as [رسید],Date_K_Ghabz as [تاریخ],Price as [مبلغ],dbo.Get_Ghabz_Noe(BGN) as [وضعیت],Babat as [بابت] From K_Ghabz Where Code_KH = " & Val(Code_KH) & " Order By Date_K_Ghabz")

        xTxtKomak.z_Price = MDL_Khayerin.Jame_Komak(Me, Code_KH, xTxt_C1.z_Price)
        xTxtBedehi.z_Price = MDL_Khayerin.Jame_Bedehi(Me, Code_KH, xTxt_C2.z_Price)
    End Sub

    Sub CmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdPrint.Click
        Dim ds As New DataSet
        Mdls_Report.Mdl_Reprot_Load(Me, ds, "K_Khayer", "کارتکس خیر", "", True, " Where Code_KH =" + CStr(Code_KH), "-1", "-1", "-1", "-1", "K_Khayer", "M_Madad", "M_Afrad", "K_Sandogh")
    End Sub
End Class

''' <summary>
''' Shows one record of the K_Sandogh table, picked by the code passed to the constructor, and lets
''' the user print it or open a list for it. The constructor stores the code, builds the controls
''' and then opens the form modally. Opening the form raises Load, which prepares Z_Costume1 and
''' then fills every control from a single query. The print and Button2 handlers both reuse the
''' stored code.
''' </summary>
Public Class Frm_K_S_Kartex
#Region "Variable"
    ''' <summary>
    ''' Key of the displayed record. It is set before the form is built and is read by L_Data,
    ''' CmdPrint_Click and Button2_Click.
    ''' </summary>
    Dim Code_S As Long
#End Region


    Public Sub New(ByVal Code_S As Long)
        Me.Code_S = Code_S
        InitializeComponent()

        ' New does not return until the dialog closes. Load, and therefore L_Data, runs inside
        ' this call, after Code_S is already set.
        ShowDialog()
    End Sub
    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Runs before L_Data, which later passes the same DataTable to Z_Costume1.L_Data.
        Z_Costume1.Z_Costume_Load(False)
        L_Data()
    End Sub

    Sub L_Data()
        Dim dt As New DataTable
        ' Stars is computed per row by dbo.Get_Stars_S. If Open_Data returns False, no control is
        ' filled.
        If E_Data.Open_Data(Me, dt,
                            "Select *" + "," +
                            "dbo.Get_Stars_S(Code_S) as Stars" + " " +
                            "from K_Sandogh Where Code_S = " + CStr(Code_S), True) = False Then Exit Sub
        Try
            With dt
                ' When no row matches, the controls keep their designer values.
                If .Rows.Count = 0 Then Exit Sub


                txtCode.Text = .Rows(0).Item("Code_S")
                txtName.Text = .Rows(0).Item("Name_S")
                txtFame.Text = .Rows(0).Item("Fame_S")
                Z_D_Sabt.Text = .Rows(0).Item("Date_S")
                Z_Khayer.ID = .Rows(0).Item("Code_KH")
                txtSerial.Text = .Rows(0).Item("Code_SS")
                Z_SL_Masir.ID = .Rows(0).Item("Code_SL_Masir")
                Z_SL_Onvan.ID = .Rows(0).Item("Code_SL_Onvan")
                txtTel.Text = .Rows(0).Item("Tel")
                txtMobile.Text = .Rows(0).Item("Mobile")
                Z_ADD1.ID = .Rows(0).Item("ADD_Code")
                Z_ADD1.ADD_Desc = .Rows(0).Item("ADD_Desc")
                Z_ADD1.ADD_Pelak = .Rows(0).Item("ADD_Pelak")
                Z_ADD1.ADD_Vahed = .Rows(0).Item("ADD_Vahed")
                Z_ADD1.L_Data(.Rows(0).Item("Location"))


                Z_Hesab_K.ID = .Rows(0).Item("Code_HS")
                Z_SL_Noe_S.ID = .Rows(0).Item("Code_SL_Noe")
                Z_SL_Mohal.ID = .Rows(0).Item("Code_SL_Mohal")
                Z_SL_Jazb.ID = .Rows(0).Item("Code_SL_Jazb")
                Z_SL_Shive.ID = .Rows(0).Item("Code_SL_Shive")


                CMB_Modat_K.L_Data(.Rows(0).Item("Modat"))

                Z_Tahsildar.ID = E_Public.Null_Load(.Rows(0).Item("Code_KT"))

                ' Only a positive collector ID ticks Checkbox2. Otherwise the box keeps its
                ' current state.
                If Z_Tahsildar.ID > 0 Then Checkbox2.Checked = True

                txtMatn.Text = .Rows(0).Item("Matn_S")
                Z_Star1.Stars = .Rows(0).Item("Stars")
                '#Start_Costume
                Z_Costume1.L_Data(dt)

                Z_SL_BGN.ID = E_Public.Null_Load(.Rows(0).Item("Code_SL_BGN"))
                txt_BGN.Text = E_Public.Null_Load(.Rows(0).Item("Matn_BGN"))
                Z_Date_BGN.Text = E_Public.Null_Load(.Rows(0).Item("Date_BGN"))

                ' When BGN is 1 the TP_BGN tab is removed, although its fields were filled just
                ' above.
                If .Rows(0).Item("BGN") = 1 Then
                    TabControl1.TabPages.Remove(TP_BGN)
                End If

                xTxtMande.z_Price = MDL_Khayerin.Jame_Takhlie(ParentForm, Code_S, xTxt_C1.z_Price)

            End With
        Catch ex As Exception
            ' Controls filled before the exception keep their values.
            E_Error.Error_Box(ex, Me, True, "L_Data_" + Text, Nothing)
        End Try
    End Sub

    Sub CmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdPrint.Click
        Dim ds As New DataSet
        ' Filters the report on the same Code_S that L_Data used.
        Mdls_Report.Mdl_Reprot_Load(Me, ds, "K_Sandogh", "کارتکس صندوق", "", True, "-1", " Where Code_S =" + CStr(Code_S), "-1", "-1", "-1", "K_Khayer", "M_Madad", "M_Afrad", "K_Sandogh")
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        MDL_Khayerin.K_List_Takhlie(ParentForm, Code_S)
    End Sub
End Class

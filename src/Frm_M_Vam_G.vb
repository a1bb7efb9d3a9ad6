' Edits one M_Vam_G row under the Code_M_Vam and ID_G_Vam given to the constructor, where an ID of
' zero means a new row. Frm_Load fills the controls, either with defaults drawn from the latest
' row for that Code_M_Vam or with the stored row. CmdSave_Click checks the date, then Save_Data
' runs an INSERT or UPDATE built from the controls and the fields set at construction.
Imports ESH.Data.Databank


Public Class Frm_M_Vam_G
    Dim ID_G_Vam As Long

    Public Sub CmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Dispose()
    End Sub

    Dim Code_M_Vam As Long
    Dim Code_G_Vam As Long

    Sub New(ByVal Code_M_VAM As Long, ByVal ID_G_Vam As Long)

        Me.ID_G_Vam = ID_G_Vam

        Me.Code_M_Vam = Code_M_VAM

        InitializeComponent()
    End Sub

    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Z_User_Combo1.z_Load()
        Z_Date_D.Reset()

        Dim Date_Dris As String
        Dim CodeSandogh As Long

        If Me.ID_G_Vam = 0 Then
            'Sale Jadid
            Date_Dris = MdlsPoblic.E_Data.Find_Dual_Data(Me, "Select Top 1 Date_G_Vam,Price_G_Vam,Code_G_Vam from M_Vam_G Where Code_M_Vam = " & Me.Code_M_Vam & " Order By Date_G_Vam Desc ", Z_Price1.z_Price, Me.Code_G_Vam)

            ' For a new row, the proposed date comes from Mdl_Date_Add_Mah applied to the latest
            ' stored Date_G_Vam with 1.
            Z_Date2.Text = MdlsPoblic.E_Date.Mdl_Date_Add_Mah(Date_Dris, 1)

            ' The sequence number read from the latest row is raised by one, so the new row
            ' follows it, for example 4 becomes 5.
            Code_G_Vam = Code_G_Vam + 1
        Else
            'Edit 
            Z_Date2.Text = MdlsPoblic.E_Data.Find_Dual_Data(Me, "Select Date_G_Vam,Price_G_Vam,Code_SN,Date_G_Pardakht,Matn_G_Vam from M_Vam_G Where Code_M_Vam =" & Me.Code_M_Vam & " AND ID_G_Vam =" & Me.ID_G_Vam, Z_Price1.z_Price, CodeSandogh, Z_Date_D.Text, txtMatn.Text)
        End If

        ' The editable price starts from the loaded price, and Save_Data writes Z_Price_D rather
        ' than Z_Price1.
        Z_Price_D.z_Price = Z_Price1.z_Price

        Z_Sandogh.ID = CodeSandogh
    End Sub

    Public Sub CmdSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdSave.Click


        ' When Chech_Date_Riali rejects the payment date, nothing is saved and the form stays
        ' open.
        If Mdls_Amval.Chech_Date_Riali(Me, ID_G_Vam, Z_Date_D.Value) = False Then Exit Sub


        If Me.Save_Data = True Then
          
            ' DialogResult Yes tells a modal caller that the row was written.
            Me.DialogResult = Windows.Forms.DialogResult.Yes

        End If


    End Sub

    Private Function Save_Data() As Boolean
        Dim SQL As String = Nothing

        If Me.ID_G_Vam = 0 Then

            SQL = "Insert into M_Vam_G(Code_M_VAM,Code_G_Vam,Price_G_Vam,Date_G_Vam,BGN,Date_G_Pardakht,Matn_G_Vam,Code_SN ,Code_Shobe,Code_User,Date_Update,Save_Setting,Level_U) values " & _
                                        "(@Code_M_VAM,@Code_G_Vam,@Price_G_Vam,@Date_G_Vam,@BGN,@Date_G_Pardakht,@Matn_G_Vam,@Code_SN ,@Code_Shobe,@Code_User,Getdate(),@Save_Setting,@Level_U) "

        Else

            ' The update leaves Code_M_VAM, Code_G_Vam and Date_G_Vam as stored, so these keep
            ' their values from the insert.
            SQL = "UPDATE M_Vam_G SET " & _
             "Date_G_Pardakht=@Date_G_Pardakht,Price_G_Vam=@Price_G_Vam,Matn_G_Vam=@Matn_G_Vam,Code_SN=@Code_SN ,Code_Shobe=@Code_Shobe,BGN=@BGN,Code_User=@Code_User,Date_Update=Getdate(),Save_Setting=@Save_Setting,Level_U=@Level_U "

            SQL += " WHERE ID_G_Vam = @STID "
        End If


        ' Both statements get the same parameters; only the update uses @STID, and only the insert
        ' uses the three key values.
        Dim PRM As New ESH_ParametrCollection()

        PRM.Add("@Code_M_VAM", SqlDbType.Int, Code_M_Vam, False, 0)
        PRM.Add("@Code_G_Vam", SqlDbType.Int, Code_G_Vam, False, 0)
        PRM.Add("@Date_G_Vam", SqlDbType.VarChar, Z_Date2.Text, False, 0)
     
        PRM.Add("@STID", SqlDbType.Int, ID_G_Vam, False, 0)
        PRM.Add("@Date_G_Pardakht", SqlDbType.VarChar, Z_Date_D.Text, False, 0)
        PRM.Add("@Price_G_Vam", SqlDbType.Int, Z_Price_D.z_Price, False, 0)
        PRM.Add("@Code_SN", SqlDbType.SmallInt, Z_Sandogh.ID, False, 0)
        PRM.Add("@Matn_G_Vam", SqlDbType.VarChar, txtMatn.Text, False, 0)
        ' BGN is always written as 10.
        PRM.Add("@BGN", SqlDbType.TinyInt, 10, False, 0)

        Z_User_Combo1.Save_Data(PRM, "@Code_User")


        Return MdlsPoblic.E_Data.ExecuteNonquery(Me, SQL, CommandType.Text, PRM.Params, True, 0)


    End Function

 
End Class

' On load, the form finds the server, loads settings and opens the database, ending the whole
' process if any step fails. It then sets up two fingerprint controls and feeds every TMP_Finger
' row into Z_Finger2. Button2 stores Z_Finger1's current code and saved data as a new TMP_Finger
' row. When Z_Finger2 raises Z_Check_Complete, the person code is shown.
Imports ESH.Sql.Conditions
Imports ESH.error
Imports ESH.Data
Imports ESH
Imports ESH.Dashboard
Imports ESH.FingerPrint
Public Class Frm_Test
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        End
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim Dt As New DataTable
        Dim Pr As New Databank.ESH_ParametrCollection

        Pr.Add("@STID", SqlDbType.BigInt, Z_Finger1.Code_Personel, False, 0)
        Pr.Add("@Code_Personel", SqlDbType.BigInt, Z_Finger1.Code_Personel, False, 0)
        Pr.Add("@Template", SqlDbType.Binary, Z_Finger1.Save_Data(), True, 0)
        E_Data.ExecuteNonquery(Me, "Insert into TMP_Finger Values(@Code_Personel,@Template)", CommandType.Text, Pr.Params, True, 0)
    End Sub

    Private Sub Frm_Test_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim Dt As DataTable

        ' Each startup step exits with End on failure, so later steps can rely on a located
        ' server, loaded settings and an open database.
        If E_Data.Dir_Server(-1) = False Then End
        If Mdl_Setting_File_Load() = False Then End
        If E_Data. _
           Database_Open(E_Data.db_Name, E_Data.db_Name, "\", True, Nothing) _
           = False Then End

        Z_Finger1.Z_New(Finger_Class.Finger_BIO_Type, False)
        Z_Finger2.Z_New(Finger_Class.Finger_BIO_Type, True)

        Dt = New DataTable
        E_Data.Open_Data(Me, Dt, "Select * From TMP_Finger", True)

        ' Column 0 is read as the person code and column 1 as the template, matching the value
        ' order Button2 inserts.
        For i As Integer = 0 To Dt.Rows.Count - 1
            Z_Finger2.L_Data(Dt.Rows(i)(0), "1,2", Dt.Rows(i)(1))
        Next
    End Sub

    Private Sub Z_Finger2_Z_Check_Complete(ByVal Sender As Object, ByVal Code_Personel As Double, ByVal ID_Hash As Double, ByRef IS_OK As Boolean) Handles Z_Finger2.Z_Check_Complete
        MsgBox(Code_Personel)
    End Sub
End Class

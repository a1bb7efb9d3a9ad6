''' <summary>
''' A form whose Load event and the TextChanged events of two text boxes are wired to empty
''' handlers, so none of them acts.
''' </summary>
Public Class  Frm_ST_Load
    Private Sub Frm_ST_Load_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub txt_Get_ACC_Code_TextChanged(sender As Object, e As EventArgs) Handles txt_Get_ACC_Code.TextChanged

    End Sub

    Private Sub txt_V_S_Faktor_TextChanged(sender As Object, e As EventArgs) Handles txt_V_S_Faktor.TextChanged

    End Sub
End Class

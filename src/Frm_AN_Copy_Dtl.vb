''' <summary>
''' A dialog that edits or adds one row in the table named by TMP_Ronevesht, pairing a personnel id
''' column with the text column Matn_ANC. The constructor stores the table name and row key. On
''' load, a positive key makes L_Data read that row and set Editable. CmdSave then calls Save_Data,
''' which updates that row when Editable is True and inserts a new row otherwise, closing with
''' DialogResult.Yes on success.
''' </summary>
Public Class Frm_AN_Copy_Dtl
    Private TMP_Ronevesht As String
    Private Code_ANC As Long
    Private Editable As Boolean

    Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Dispose()
    End Sub
    Public Sub New(ByVal TMP_Ronevesht As String, ByVal IS_User As Boolean, ByVal Code_ANC As Long)

        Me.TMP_Ronevesht = TMP_Ronevesht
        Me.Code_ANC = Code_ANC

        InitializeComponent()
        ' When IS_User is True, the picker gets a personnel caption and the user-settings form
        ' kind; False keeps the designer settings.
        Select Case IS_User
            Case True
                Z_Users.Caption = "پرسنل :"
                Z_Users.Noe_Form = Z_SH.Noe_SMA.User_Setting
            Case False

        End Select
    End Sub

    Private Sub Frm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ' A key of zero or less skips loading, so Editable stays False and saving inserts.
        If Code_ANC > 0 Then L_Data()
    End Sub

    Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        If Z_Users.Text = "" Then
            E_Error.EmptyError(Z_Users, Z_Users.Caption, "")
            Exit Sub
        End If
        If Save_Data() Then Me.DialogResult = Windows.Forms.DialogResult.Yes
    End Sub

    Private Sub TextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Z_Users.Z_KeyLost, txtAdd.KeyPress
        'handles all textboxs on the form

        If e.KeyChar <> Microsoft.VisualBasic.ChrW(Keys.Enter) Then Exit Sub
        ' Enter moves focus from the picker to the text box, then to the Save button.
        Select Case sender.Name
            Case Z_Users.Name
                MouseKeybord.Focus_(txtAdd)

            Case txtAdd.Name
                MouseKeybord.Focus_(CmdSave)

        End Select
    End Sub

    Sub L_Data()
        Z_Users.ID = E_Data.Find_Dual_Data(Me, _
         "Select " & Z_Users.Name_Code & ",Matn_ANC From " & TMP_Ronevesht & " Where Code_ANC =" & Code_ANC, _
          txtAdd.Text)

        ' Editable is set only when the lookup returns a positive id; otherwise saving inserts a
        ' new row.
        If Z_Users.ID > 0 Then Editable = True

    End Sub
    Private Function Save_Data() As Boolean
        Select Case Editable
            Case True
                ' The text is trimmed and its single quotes doubled to fit inside the SQL string
                ' literal.
                Return E_Data.ExecuteNonquery(Me, "Update " & TMP_Ronevesht & " Set " & Z_Users.Name_Code & "= " & Z_Users.ID & _
                                              ",Matn_ANC='" & txtAdd.Text.Trim.Replace("'", "''") & "'  Where Code_ANC =" & Code_ANC)

            Case False
                Return E_Data.ExecuteNonquery(Me, "Insert into " & TMP_Ronevesht & " (" & Z_Users.Name_Code & ",Matn_ANC) " & _
                                              "Values (" & Z_Users.ID & ",'" & txtAdd.Text.Trim.Replace("'", "''") & "')")
        End Select

    End Function
End Class

' Modal editor for an Erja_Obj_Str record. The constructor copies the caller's structure into a
' field, fills the controls from it and shows itself modally. Saving validates both selector
' controls and copies the control values back into that field. When the dialog ends with Yes, the
' constructor writes the field back through the ByRef argument.
Imports ESH.Tools
Imports ESH.Public.Cls_Public
Public Class Frm_R_Erja
    Dim TableCode As String
    Dim TableName As String
    Public Structure Erja_Obj_Str
        Dim Code_Erja As Int64
        Dim Code_User As Int64
        Dim Code_SL_Mozo As Int64
        Dim Mahr As Integer
        Dim Fori As Integer
        Dim Matn As String
        Dim Code_R_Tamas As Int64
    End Structure
    Dim Erja_Obj As New Erja_Obj_Str
    Public Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Dispose()
    End Sub

    ''' <summary>
    ''' The parameter shadows the field, so Me.Erja_Obj is the form's working copy and plain
    ''' Erja_Obj is the caller's variable, which is replaced only on a Yes result.
    ''' </summary>
    Public Sub New(ByRef Erja_Obj As Erja_Obj_Str)
        Me.Erja_Obj = Erja_Obj
        InitializeComponent()
        COM_Fori.SelectedIndex = 0
        COM_Mahr.SelectedIndex = 0
        txtMatn.Text = TableName
        ' This runs after the defaults just above, so the structure's values replace them.
        L_Data()
        If ShowDialog() = Windows.Forms.DialogResult.Yes Then
            Erja_Obj = Me.Erja_Obj
        End If
    End Sub


    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
       
    End Sub
    Public Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click


        If Not Z_Users.Check_Validate Then Exit Sub
        If Not Z_SL_Mozo.Check_Validate Then Exit Sub

        ' Setting DialogResult to Yes ends the ShowDialog call in the constructor, which then
        ' copies the record back.
        If Save_Data() Then DialogResult = Windows.Forms.DialogResult.Yes
    End Sub
    Sub L_Data()
        Z_Users.ID = Erja_Obj.Code_User
        Z_SL_Mozo.ID = Erja_Obj.Code_SL_Mozo
        COM_Fori.SelectedIndex = Erja_Obj.Fori
        COM_Mahr.SelectedIndex = Erja_Obj.Mahr
        txtMatn.Text = Erja_Obj.Matn
    End Sub
    Private Function Save_Data() As Boolean

        ' Code_Erja and Code_R_Tamas are never written here, so they pass through to the caller
        ' unchanged.
        Erja_Obj.Code_User = Val(Z_Users.ID)
        Erja_Obj.Code_SL_Mozo = Val(Z_SL_Mozo.ID)
        Erja_Obj.Mahr = COM_Mahr.SelectedIndex
        Erja_Obj.Fori = COM_Fori.SelectedIndex
        Erja_Obj.Matn = txtMatn.Text.Trim


        Return True
    End Function

    
End Class

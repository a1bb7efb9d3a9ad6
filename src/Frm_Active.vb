' Dialog that marks one record, found by the given table, key column and key, by setting BGN to 1
' with a chosen date, and returns OK when the update succeeds.
Imports ESH.Tools
Imports ESH.Public
Public Class Frm_Active
    Inherits ESH.Tools.Form
    Dim MainTableName As String
    Dim MainCodeName As String
    Dim Code_BGN As Long

    Sub New(ByVal MainTableName As String, ByVal MainCodeName As String, ByVal Code_BGN As Long, ByVal Name_BGN As String)
        Me.MainTableName = MainTableName
        Me.MainCodeName = MainCodeName
        Me.Code_BGN = Code_BGN
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        txtName.Text = Name_BGN
        Z_Date1.Reset()
    End Sub

    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A lookup result of 1 means the row is already marked, so the date is locked and saving
        ' is hidden.
        If MdlsPoblic.E_Data.Find_Data(Me, "Select BGN From " & MainTableName & " Where  " & MainCodeName & " = " & Code_BGN) = 1 Then
            Z_Date1.Enabled = False
            CmdSave.Visible = False
        End If
    End Sub

    Public Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        ' Doubling single quotes keeps the date text inside its SQL literal; if the update fails,
        ' the dialog stays open.
        If MdlsPoblic.E_Data.ExecuteNonquery(Me, "Update " & MainTableName & " Set BGN = 1 ,Date_BGN='" & Replace(Z_Date1.Text, "'", "''") & "' Where " & MainCodeName & " = " & Code_BGN) = True Then
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
        End If
    End Sub
End Class

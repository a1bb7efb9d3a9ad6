' The constructor stores the table name before building the designer controls. On load, every
' combo box starts at its first entry, the four date pickers are reset, and the branch picker
' receives Code_Shobe before Shobe_Report_Load runs.
Partial Public Class Frm_G_Pardakht
    Inherits ESH.Tools.Form

    Public Sub New(Optional ByVal TableName As String = Nothing)
        Me.TableName = TableName
        ' This call is required by the designer.
        Me.InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Z_Costume1.Z_Costume_Load(True)
    End Sub

    Private Sub Frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Index 0 requires each combo box to already hold at least one item, or setting it throws.
        COM_Noe.SelectedIndex = 0
        CMB_Type_Bed.SelectedIndex = 0
        CMB_Type_Bes.SelectedIndex = 0
        CMB_Mande.SelectedIndex = 0
        CMB_Error.SelectedIndex = 0
        Z_Date1.Reset()
        Z_Date2.Reset()
        Z_Date3.Reset()
        Z_Date4.Reset()

        Z_Shobe.ID = CStr(Code_Shobe)
        Shobe_Report_Load(CHB_Shobe, Z_Shobe)
    End Sub

End Class

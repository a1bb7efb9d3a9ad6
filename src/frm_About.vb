''' <summary>
''' About the program: its title as the main window shows it, its version and the charity it is set
''' up for (the Setting row's Titr_Report and Company_Desc, read at start into E_Public).
''' </summary>
Public Class frm_About

    Public Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Dispose()
    End Sub

    Public Sub New(ByVal Title As String)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        lblTitle.Text = Title
        lblVersion.Text = "نسخه: " & My.Application.Info.Version.ToString & If(String.IsNullOrEmpty(Mdls_Update.Date_Update), "", " - " & Mdls_Update.Date_Update)
        lblCompany.Text = "موسسه: " & E_Public.Company_Name
        lblDesc.Text = E_Public.Company_Desc
    End Sub

End Class

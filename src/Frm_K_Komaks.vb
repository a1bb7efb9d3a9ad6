''' <summary>
''' Lets the user pick one of seven follow-up forms for one record: each button builds a different
''' form, passing the code and text given to the constructor plus False, opens it through
''' MDL_Form_Load with this form as the first argument, and copies its result into this form's
''' DialogResult. If this form was shown with ShowDialog, any result other than None also closes it.
''' </summary>
Public Class Frm_K_Komaks
    Public Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Dispose()
    End Sub

    Private Code_KH As Int64 '--کد خیر
    Private Matn_KH As String

    Public Sub New(ByVal Code_KH As Int64, Optional ByVal Matn_KH As String = Nothing)
        MyBase.New()
        Me.Code_KH = Code_KH
        ' Matn_KH may stay Nothing when omitted, and is then passed unchanged to every child form.
        Me.Matn_KH = Matn_KH
        Me.InitializeComponent()
    End Sub

    Private Sub Frm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
    End Sub

    Private Sub Cmd_Naghd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_Naghd.Click
        ' The other six buttons follow this same pattern and differ only in which form they
        ' create.
        Me.DialogResult = MDL_Form_Load(Me, New Frm_K_Naghd(Me.Code_KH, Me.Matn_KH, False), True, True)
    End Sub

    Private Sub Cmd_Havale_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_Havale.Click
        Me.DialogResult = MDL_Form_Load(Me, New Frm_K_Havale(Me.Code_KH, Me.Matn_KH, False), True, True)
    End Sub

    Private Sub Cmd_Tahod_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_Tahod.Click
        Me.DialogResult = MDL_Form_Load(Me, New Frm_K_Tahod(Me.Code_KH, Me.Matn_KH, False), True, True)
    End Sub

    Private Sub Cmd_Tahod_H_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_Tahod_H.Click
        Me.DialogResult = MDL_Form_Load(Me, New Frm_K_Tahod_H(Me.Code_KH, Me.Matn_KH, False), True, True)
    End Sub

    Private Sub Cmd_Tahod_M_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_Tahod_M.Click
        Me.DialogResult = MDL_Form_Load(Me, New Frm_K_Tahod_M(Me.Code_KH, Me.Matn_KH, False), True, True)
    End Sub

    Private Sub Cmd_Taj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_Taj.Click
        Me.DialogResult = MDL_Form_Load(Me, New Frm_K_Taj(Me.Code_KH, Me.Matn_KH, False), True, True)
    End Sub

    Private Sub Cmd_Zebh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_Zebh.Click
        Me.DialogResult = MDL_Form_Load(Me, New Frm_K_Zebh(Me.Code_KH, Me.Matn_KH, False), True, True)
    End Sub

End Class

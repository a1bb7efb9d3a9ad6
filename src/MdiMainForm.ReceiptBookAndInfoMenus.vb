' Handles two sets of menu clicks on the main MDI form: the Daste items and the Info items (About
' and Sync). One shared handler picks its action from the clicked item's name. The Daste and
' Tahvil items give MDL_Form_Load a new form built with 0. The list and Ghabz items give
' MDL_Form_SMA a Noe_SMA value.
Imports ESH.Dashboard
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports ESH.HardLock
Imports ESH.FingerPrint
Imports Ionic.Zip
Imports System.Drawing
Imports ESH.SMS
Imports ESH.HardLock.clsNetSecLicense
Imports Newtonsoft.Json
Imports System.Security.Cryptography
Imports ESH.Tools

Partial Public Class MdiMainForm
    Inherits ESH.Tools.Form

#Region "Partial"

#Region "Setting"

#Region "DasteBandi"

    Private Sub Mt_KD_Daste_Click(sender As Object, e As EventArgs) Handles Mt_KD_Daste.Click, Mt_KD_Daste_List.Click, Mt_KD_Tahvil.Click, Mt_KD_Ghabz.Click
        ' The late-bound sender.name is compared with each menu item's Name, so a new item needs
        ' both a Handles entry and a Case.
        Select Case sender.name
            Case Mt_KD_Daste.Name : MDL_Form_Load(Me, New Frm_KD_Daste(0), True, True)
            Case Mt_KD_Daste_List.Name : MDL_Form_SMA(Me, Z_SH.Noe_SMA.KD_Daste, False, True, Nothing, 0, 0)
            Case Mt_KD_Tahvil.Name : MDL_Form_Load(Me, New Frm_KD_Tahvil(0), True, True)
            Case Mt_KD_Ghabz.Name : MDL_Form_SMA(Me, Z_SH.Noe_SMA.KD_Ghabz, False, True, Nothing, 0, 0)
        End Select
    End Sub

#End Region

#End Region

#Region "Info"

    Private Sub Mt_ST_About_Click(sender As Object, e As EventArgs) Handles Mt_ST_About.Click
        Dim FrmB As New frm_About(Me.Text)
        ' Show(Me) opens the About form without blocking, owned by the main form.
        FrmB.Show(Me)
    End Sub
    Private Sub Mt_ST_Server_Click(ByVal sender As Object, ByVal e As  _
         System.EventArgs) Handles Mt_ST_Server.Click
        Dim FrmB As New Frm_ST_Sync(False)
        ' ShowDialog blocks the main form until the sync window closes.
        FrmB.ShowDialog()
    End Sub

#End Region

#End Region

End Class

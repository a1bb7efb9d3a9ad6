' Two test buttons on the main MDI form each open a different form modally, passing True to its
' constructor.
Imports System.Drawing.Printing
Imports ESR.Ocr.Win32
Imports Microsoft.Win32
Imports ESH
Imports System.Data.SqlClient
Imports ESR
Imports System.Runtime.InteropServices.Marshal
Imports System.Drawing.Imaging
Imports System.Threading
Imports System.Windows.Forms
Imports Janus.Windows
Imports Janus.Windows.UI

Imports System.IO.StringReader
Imports Telerik.WinControls


Partial Public Class MdiMainForm
    Inherits ESH.Tools.Form

    Private Sub Cmd_test_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_test.Click
        ' ShowDialog blocks the main form until Frm_S_Sanad_Maly closes.
        Dim F As New Frm_S_Sanad_Maly(True)
        F.ShowDialog()
    End Sub

    Private Sub Cmd_test2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_Test2.Click
        ' Works the same way as Cmd_test, but opens Frm_ST_Sync.
        Dim F As New Frm_ST_Sync(True)
        F.ShowDialog()

    End Sub

End Class

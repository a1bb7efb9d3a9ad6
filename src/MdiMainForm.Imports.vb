Imports ESH.Data
Imports ESH.Tools
Imports System.Deployment.Application
Imports Telerik.WinControls.UI
Imports Telerik.WinControls
Imports System.Data.SqlClient
Imports Janus.Windows.UI.Dock
Imports Renbeno.Members
Imports Renbeno.REQUEST
Imports Renbeno.HR
Imports Renbeno.SANDUGH
Imports Renbeno.Reports
Imports ESH.Dashboard

Partial Public Class MdiMainForm
    Inherits ESH.Tools.Form

End Class

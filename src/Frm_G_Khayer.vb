' Designer-generated part of a form class that declares one checkbox control and a public string
' field.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_G_Khayer
    Inherits ESH.Tools.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods in this partial class handle this checkbox's events through Handles
    ''' clauses.
    ''' </summary>
    Friend WithEvents CHB_Tamas As ESH.Tools.Checkbox

    Public SQL_Filter As String

End Class

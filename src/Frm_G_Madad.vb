' Designer half of a partial form class deriving from ESH.Tools.Form. It declares the child
' controls as WithEvents fields, so methods can bind to their events with Handles clauses.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_G_Madad
    Inherits ESH.Tools.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Z_Costume2 As Z_Costume
    Friend WithEvents CmdReport_Class As System.Windows.Forms.Button
    Friend WithEvents CHB_MO_Mobile As ESH.Tools.Checkbox
    Friend WithEvents TXT_MO_Mobile As ESH.Tools.Textbox
    Friend WithEvents CHB_Shobe As ESH.Tools.Checkbox
    Friend WithEvents Z_Shobe As Z_SH
    Friend WithEvents lblta_dahak As System.Windows.Forms.Label
    Friend WithEvents lblaz_dahak As System.Windows.Forms.Label
    Friend WithEvents CHB_Dahak As ESH.Tools.Checkbox
    Friend WithEvents txt_Dahak1 As ESH.Tools.Textbox
    Friend WithEvents txt_Dahak2 As ESH.Tools.Textbox

    ''' <summary>
    ''' Public fields that any code holding the form can read or assign; as uninitialized strings
    ''' they stay Nothing until set.
    ''' </summary>
    Public SQL_Filter As String
    Public SQL_Filter2 As String
End Class

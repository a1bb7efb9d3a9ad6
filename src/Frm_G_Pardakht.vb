' Declares the form's designer-created controls and releases its component container on disposal.
' Most controls pair an ESH.Tools.Checkbox with a Z_SH or ESH.Tools.ComboBox of a matching name
' suffix. Each is a WithEvents field, so handlers with Handles clauses can attach to it.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_G_Pardakht
    Inherits ESH.Tools.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The check is skipped when disposing is False, as in finalizer cleanup, and when no
        ' component ever created the container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' This runs on both paths, so the inherited ESH.Tools.Form cleanup always happens.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Assigning a new instance to a WithEvents field detaches Handles-bound handlers from the old
    ''' control and attaches them to the new one.
    ''' </summary>
    Friend WithEvents CHB_Sandogh_Bes As ESH.Tools.Checkbox
    Friend WithEvents Z_Bank_Bes As Z_SH
    Friend WithEvents Z_Sandogh_Bes As Z_SH
    Friend WithEvents CHB_Tahsildar_Bes As ESH.Tools.Checkbox
    Friend WithEvents Z_Tahsildar_Bes As Z_SH
    Friend WithEvents CHB_Contact_Bes As ESH.Tools.Checkbox
    Friend WithEvents Z_Sarfasl_Bes As Z_SH
    Friend WithEvents CHB_Sarfasl_Bes As ESH.Tools.Checkbox
    Friend WithEvents Z_Contact_Bes As Z_SH
    Friend WithEvents CMB_Type_Bed As ESH.Tools.ComboBox
    Friend WithEvents CHB_Type_Bed As ESH.Tools.Checkbox
    Friend WithEvents CMB_Type_Bes As ESH.Tools.ComboBox
    Friend WithEvents CHB_Type_bes As ESH.Tools.Checkbox
    Friend WithEvents Z_Shobe As Z_SH
    Friend WithEvents CHB_Shobe As ESH.Tools.Checkbox
    Friend WithEvents cmdReport_D As System.Windows.Forms.Button
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents CMB_Mande As ESH.Tools.ComboBox
    Friend WithEvents CHB_Mande As ESH.Tools.Checkbox
    Friend WithEvents Z_SH_Mande As Z_SH
    Friend WithEvents CmdReport_Bed As System.Windows.Forms.Button
    Friend WithEvents CHB_Shobe_Bed As ESH.Tools.Checkbox
    Friend WithEvents Z_Shobe_Bed As Z_SH
    Friend WithEvents CHB_Shobe_Bes As ESH.Tools.Checkbox
    Friend WithEvents Z_Shobe_Bes As Z_SH
    Friend WithEvents CHB_Pesonel_Bed As ESH.Tools.Checkbox
    Friend WithEvents Z_Pesonel_Bed As Z_SH
    Friend WithEvents CHB_Pesonel_Bes As ESH.Tools.Checkbox
    Friend WithEvents Z_Pesonel_Bes As Z_SH
    Friend WithEvents CHB_Error As ESH.Tools.Checkbox
    Friend WithEvents CMB_Error As ESH.Tools.ComboBox
    Friend WithEvents CHB_Anbar As ESH.Tools.Checkbox
    Friend WithEvents CHB_Checks As ESH.Tools.Checkbox

#Region "Variables"
  ''' <summary>
  ''' Dim at class level makes this Private, and it starts as Nothing.
  ''' </summary>
  Dim TableName As String
#End Region

End Class

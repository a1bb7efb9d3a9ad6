Imports System.Windows.Forms

''' <summary>
''' The period of a recurring payment (a box emptied, a pledge, an orphan's aid): the items the form
''' gives, from "15 روز" to "یکساله", stand for the days stored in the Modat columns.
''' </summary>
Public Class Z_Modat

    ''' <summary>The days of each item, in the items' order.</summary>
    Private Shared ReadOnly Days() As Integer = {15, 30, 45, 60, 90, 120, 150, 180, 270, 300, 330, 365}

    Public Property IS_NextFocus As Boolean = True

    Public Property DropDownStyle As ComboBoxStyle
        Get
            Return cmbModat.DropDownStyle
        End Get
        Set(ByVal value As ComboBoxStyle)
            cmbModat.DropDownStyle = value
        End Set
    End Property

    Public Property FormattingEnabled As Boolean
        Get
            Return cmbModat.FormattingEnabled
        End Get
        Set(ByVal value As Boolean)
            cmbModat.FormattingEnabled = value
        End Set
    End Property

    Public ReadOnly Property Items As ComboBox.ObjectCollection
        Get
            Return cmbModat.Items
        End Get
    End Property

    Public Property SelectedIndex As Integer
        Get
            Return cmbModat.SelectedIndex
        End Get
        Set(ByVal value As Integer)
            If value < cmbModat.Items.Count Then cmbModat.SelectedIndex = value
        End Set
    End Property

    ''' <summary>The item chosen (its index).</summary>
    Public Property Value As Integer
        Get
            Return SelectedIndex
        End Get
        Set(ByVal value As Integer)
            SelectedIndex = value
        End Set
    End Property

    ''' <summary>The days of the period chosen; 0 when none.</summary>
    Public Function Modat() As Integer
        If cmbModat.SelectedIndex < 0 OrElse cmbModat.SelectedIndex >= Days.Length Then Return 0
        Return Days(cmbModat.SelectedIndex)
    End Function

    ''' <summary>Chooses the item of a stored number of days.</summary>
    Public Sub L_Data(ByVal Modat As Object)
        SelectedIndex = Array.IndexOf(Days, CInt(Val(Convert.ToString(Modat))))
    End Sub

    Private Sub cmbModat_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles cmbModat.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) AndAlso IS_NextFocus AndAlso FindForm() IsNot Nothing Then FindForm().SelectNextControl(Me, True, True, True, True)
    End Sub

End Class

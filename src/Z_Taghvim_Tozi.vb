Imports System.Windows.Forms

''' <summary>
''' A day of the distribution calendar (Frm_M_Taghvim): the size of the families whose goods are given
''' out that day (Z_Afrad; 99 for more than five) and how many active families have that size (the
''' form's #TMP_Taghvim table). Save_Data keeps the day's choice in M_Taghvim.
''' </summary>
Public Class Z_Taghvim_Tozi

    ''' <summary>The family size of each item of the list.</summary>
    Private Shared ReadOnly Sizes() As Long = {0, 1, 2, 3, 4, 5, 99}
    Private _Date As String
    Private _IS_Select As Boolean
    Private _Back As Color = SystemColors.Control
    Private Saved_Afrad As Long

    Public Property Z_Afrad As Long
        Get
            Return Sizes(Math.Max(cmbAfrad.SelectedIndex, 0))
        End Get
        Set(ByVal value As Long)
            cmbAfrad.SelectedIndex = Math.Max(Array.IndexOf(Sizes, value), 0)
        End Set
    End Property

    ''' <summary>The day, 'yyyy/mm/dd'; its family size is read from M_Taghvim.</summary>
    Public Property z_Date As String
        Get
            Return _Date
        End Get
        Set(ByVal value As String)
            _Date = value
            Z_Taghvim.Day_Show(lblDay, value)
            Saved_Afrad = 0
            If Renbeno.Z_Date.Normal_Date(value) <> "" Then
                Dim DT As New DataTable
                Dim P As New ESH.Data.Databank.ESH_ParametrCollection
                P.Add("@Date", SqlDbType.VarChar, value)
                If E_Data.Open_Data(FindForm(), DT, "SELECT Afrad FROM M_Taghvim WHERE Date_M_Taghvim = @Date", P.Params, True) AndAlso DT.Rows.Count > 0 Then Saved_Afrad = CLng(Val(Convert.ToString(DT.Rows(0)(0))))
            End If
            Z_Afrad = Saved_Afrad
        End Set
    End Property

    Public Property z_IS_Select As Boolean
        Get
            Return _IS_Select
        End Get
        Set(ByVal value As Boolean)
            _IS_Select = value
            BackColor = If(value, Color.LightSkyBlue, _Back)
        End Set
    End Property

    Public Property zBackColor As Color
        Get
            Return _Back
        End Get
        Set(ByVal value As Color)
            _Back = value
            If Not _IS_Select Then BackColor = value
        End Set
    End Property

    ''' <summary>Keeps the day's family size (none removes the day); False when the save fails.</summary>
    Public Function Save_Data() As Boolean
        If Z_Afrad = Saved_Afrad OrElse Renbeno.Z_Date.Normal_Date(_Date) = "" Then Return True
        Dim P As New ESH.Data.Databank.ESH_ParametrCollection
        P.Add("@Date", SqlDbType.VarChar, _Date)
        P.Add("@Afrad", SqlDbType.Int, Z_Afrad)
        P.Add("@Code_User", SqlDbType.Int, E_User.z_User.Code_User)
        Dim Sql As String = "DELETE FROM M_Taghvim WHERE Date_M_Taghvim = @Date"
        If Z_Afrad > 0 Then Sql &= "; INSERT INTO M_Taghvim (Date_M_Taghvim, Afrad, Code_User, Date_Update) VALUES (@Date, @Afrad, @Code_User, GETDATE())"
        If Not E_Data.ExecuteNonquery(FindForm(), Sql, CommandType.Text, P.Params, True) Then Return False
        Saved_Afrad = Z_Afrad
        Return True
    End Function

    Private Sub cmbAfrad_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbAfrad.SelectedIndexChanged
        lblCount.Text = ""
        If Z_Afrad = 0 Then Exit Sub
        Dim DT As New DataTable
        Dim P As New ESH.Data.Databank.ESH_ParametrCollection
        P.Add("@Afrad", SqlDbType.Int, Z_Afrad)
        If E_Data.Open_Data(FindForm(), DT, "SELECT COUNT(*) FROM #TMP_Taghvim_" & ID_SYS_TMP & " WHERE Afrad = @Afrad", P.Params, False) AndAlso DT.Rows.Count > 0 Then
            lblCount.Text = Convert.ToString(DT.Rows(0)(0)) & " خانواده"
        End If
    End Sub

End Class

Imports System.Windows.Forms

''' <summary>
''' A day of a month's calendar (Frm_ST_G_Taghvim, Frm_M_A_Taghvim): its number (Fridays in red), up to
''' three lines of what falls on it (Z_Data1..3: occasions, birthdays, notes) and whether it is the day
''' selected.
''' </summary>
Public Class Z_Taghvim

    Private _Date As String
    Private _IS_Select As Boolean
    Private _Back As Color = SystemColors.Control
    Private ReadOnly Data() As String = {"", "", ""}
    Private IS_Data_New As Boolean

    ''' <summary>The day was double-clicked.</summary>
    Public Event Z_DoubleClick(ByVal sender As Object, ByVal e As EventArgs)

    ''' <summary>The day, 'yyyy/mm/dd'. Lines given in Z_Data just before belong to it; otherwise the lines of the day shown before are cleared.</summary>
    Public Property z_Date As String
        Get
            Return _Date
        End Get
        Set(ByVal value As String)
            _Date = value
            If Not IS_Data_New Then Data(0) = "" : Data(1) = "" : Data(2) = ""
            IS_Data_New = False
            Day_Show(lblDay, value)
            Show_Data()
        End Set
    End Property

    Public Property Z_Data1 As String
        Get
            Return Data(0)
        End Get
        Set(ByVal value As String)
            Set_Data(0, value)
        End Set
    End Property

    Public Property Z_Data2 As String
        Get
            Return Data(1)
        End Get
        Set(ByVal value As String)
            Set_Data(1, value)
        End Set
    End Property

    Public Property Z_Data3 As String
        Get
            Return Data(2)
        End Get
        Set(ByVal value As String)
            Set_Data(2, value)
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

    ''' <summary>The day's colour when it is not selected.</summary>
    Public Property zBackColor As Color
        Get
            Return _Back
        End Get
        Set(ByVal value As Color)
            _Back = value
            If Not _IS_Select Then BackColor = value
        End Set
    End Property

    Private Sub Set_Data(ByVal Index As Integer, ByVal Value As String)
        Data(Index) = If(Value, "")
        IS_Data_New = True
        Show_Data()
    End Sub

    Private Sub Show_Data()
        lblData.Text = String.Join(vbCrLf, Array.FindAll(Data, Function(S) S <> ""))
    End Sub

    ''' <summary>Shows the day's number of a date in Lbl, in red on a Friday; nothing for a text that is no date.</summary>
    Friend Shared Sub Day_Show(ByVal Lbl As Label, ByVal sDate As String)
        Dim S As String = Renbeno.Z_Date.Normal_Date(sDate)
        Lbl.Text = ""
        If S = "" Then Exit Sub
        Lbl.Text = CInt(Strings.Right(S, 2)).ToString
        Dim D As Date = E_Date.Pdate.ToDateTime(CInt(Strings.Left(S, 4)), CInt(Mid(S, 6, 2)), CInt(Strings.Right(S, 2)), 0, 0, 0, 0)
        Lbl.ForeColor = If(D.DayOfWeek = DayOfWeek.Friday, Color.Red, Color.Black)
    End Sub

    Private Sub Day_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles Me.DoubleClick, lblDay.DoubleClick, lblData.DoubleClick
        RaiseEvent Z_DoubleClick(Me, e)
    End Sub

End Class

Imports System.ComponentModel
Imports System.Globalization
Imports System.Windows.Forms

''' <summary>
''' A Persian date, 'yyyy/mm/dd' ('yyyy/mm' with Z_IS_No_Roz). The box always holds a real day of the
''' Persian calendar: a text that is none (month 13, day 31 of a 30-day month...) is refused and the
''' last date stays, so Chech_Date_Riali and the saves always get a date they can compare.
''' </summary>
Public Class Z_Date

    Private Shared ReadOnly Pdate As New PersianCalendar
    Private _Date As String = ""
    Private _IS_No_Roz As Boolean
    Private _IS_No_Sale As Boolean = True

    ''' <summary>Enter was pressed and the date was taken.</summary>
    Public Event Z_KeyLost(ByVal sender As Object, ByVal e As KeyPressEventArgs)

    Public Property IS_NextFocus As Boolean = True

    Public Sub New()
        InitializeComponent()
        Reset()
    End Sub

    Public Property Value As Object
        Get
            Return _Date
        End Get
        Set(ByVal value As Object)
            Set_Date(value)
        End Set
    End Property

    <Browsable(True)> _
    Public Overrides Property Text As String
        Get
            If txtDate Is Nothing Then Return MyBase.Text
            Return _Date
        End Get
        Set(ByVal value As String)
            If txtDate Is Nothing Then MyBase.Text = value : Exit Property
            Set_Date(value)
        End Set
    End Property

    ''' <summary>Month only: the date is 'yyyy/mm'.</summary>
    Public Property Z_IS_No_Roz As Boolean
        Get
            Return _IS_No_Roz
        End Get
        Set(ByVal value As Boolean)
            If value = _IS_No_Roz Then Exit Property
            _IS_No_Roz = value
            txtDate.MaxLength = If(value, 7, 10)
            Show_Date(If(value, Strings.Left(_Date, 7), _Date & "/01"))
        End Set
    End Property

    ''' <summary>False shows the date in words (weekday, day, month, year) as the box's tip.</summary>
    Public Property z_IS_No_Sale As Boolean
        Get
            Return _IS_No_Sale
        End Get
        Set(ByVal value As Boolean)
            _IS_No_Sale = value
            Show_Date(_Date)
        End Set
    End Property

    ''' <summary>Today (MeDate).</summary>
    Public Sub Reset()
        Dim S As String = MeDate
        If String.IsNullOrEmpty(S) Then S = E_Date.Mdl_Date_Load(Now)
        Show_Date(If(_IS_No_Roz, Strings.Left(S, 7), S))
    End Sub

    ''' <summary>The date Mah months after sDate (after today when sDate is Nothing).</summary>
    Public Sub Date_ADD(ByVal Mah As Integer, ByVal sDate As String)
        If String.IsNullOrEmpty(sDate) Then sDate = If(String.IsNullOrEmpty(MeDate), E_Date.Mdl_Date_Load(Now), MeDate)
        Dim S As String = E_Date.Mdl_Date_Add_Mah(sDate, Mah)
        Set_Date(If(_IS_No_Roz, Strings.Left(S, 7), S))
    End Sub

    Public Shadows Function Focus() As Boolean
        Return txtDate.Focus()
    End Function

    ''' <summary>
    ''' The date written as 'yyyy/mm/dd' ('yyyy/mm' for a month), from '1403/5/3', '14030503' or Persian
    ''' digits; "" when the text is no day of the Persian calendar.
    ''' </summary>
    Public Shared Function Normal_Date(ByVal sDate As Object, Optional ByVal IS_No_Roz As Boolean = False) As String
        If sDate Is Nothing OrElse IsDBNull(sDate) Then Return ""
        Dim S As String = Latin_Digits(CStr(sDate).Trim).Replace("-", "/").Replace(".", "/")
        If IsNumeric(S) AndAlso S.Length = If(IS_No_Roz, 6, 8) Then S = S.Substring(0, 4) & "/" & S.Substring(4, 2) & If(IS_No_Roz, "", "/" & S.Substring(6, 2))
        Dim Part() As String = S.Split("/"c)
        If Part.Length <> If(IS_No_Roz, 2, 3) Then Return ""
        Dim y, m As Integer, d As Integer = 1
        If Not Integer.TryParse(Part(0), y) OrElse Not Integer.TryParse(Part(1), m) Then Return ""
        If Not IS_No_Roz AndAlso Not Integer.TryParse(Part(2), d) Then Return ""
        If y < 1000 OrElse y > 9000 OrElse m < 1 OrElse m > 12 OrElse d < 1 OrElse d > Pdate.GetDaysInMonth(y, m) Then Return ""
        Return y.ToString("0000") & "/" & m.ToString("00") & If(IS_No_Roz, "", "/" & d.ToString("00"))
    End Function

    ''' <summary>Persian and Arabic digits as 0-9.</summary>
    Friend Shared Function Latin_Digits(ByVal S As String) As String
        Dim C() As Char = S.ToCharArray
        For i As Integer = 0 To C.Length - 1
            Select Case AscW(C(i))
                Case &H6F0 To &H6F9 : C(i) = ChrW(AscW(C(i)) - &H6F0 + 48)
                Case &H660 To &H669 : C(i) = ChrW(AscW(C(i)) - &H660 + 48)
            End Select
        Next
        Return New String(C)
    End Function

    ''' <summary>False, and the date unchanged, for a text that is no date.</summary>
    Private Function Set_Date(ByVal sDate As Object) As Boolean
        Dim S As String = Normal_Date(sDate, _IS_No_Roz)
        If S = "" Then Return False
        Show_Date(S)
        Return True
    End Function

    Private Sub Show_Date(ByVal S As String)
        _Date = S
        txtDate.Text = S
        ToolTip1.SetToolTip(txtDate, If(_IS_No_Sale OrElse S = "", "", E_Date.Mdl_Date_sale(Nothing, If(_IS_No_Roz, S & "/01", S))))
    End Sub

    ''' <summary>Takes the typed date; an impossible one is refused, the user is told and the last date comes back.</summary>
    Private Function Take_Date() As Boolean
        If txtDate.Text = _Date OrElse Set_Date(txtDate.Text) Then Return True
        E_Error.MDL_MsgBox("تاریخ " & txtDate.Text & " معتبر نیست", ESH.Error.ESH_Error.Noe_Msgbox.Warning, "")
        txtDate.Text = _Date
        txtDate.SelectAll()
        Return False
    End Function

    Private Sub txtDate_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtDate.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            If Not Take_Date() Then Exit Sub
            RaiseEvent Z_KeyLost(Me, e)
            If IS_NextFocus AndAlso FindForm() IsNot Nothing Then FindForm().SelectNextControl(Me, True, True, True, True)
        ElseIf Not (Char.IsDigit(e.KeyChar) OrElse e.KeyChar = "/"c OrElse Char.IsControl(e.KeyChar)) Then
            e.Handled = True
        End If
    End Sub

    Private Sub txtDate_Validating(ByVal sender As Object, ByVal e As CancelEventArgs) Handles txtDate.Validating
        Take_Date()
    End Sub

    Private Sub cmdTaghvim_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdTaghvim.Click
        ' The calendar returns the day double-clicked, or Nothing when it is closed.
        Dim S As Object = Mdls_Amval.MDL_K_Taghvim(FindForm(), If(_IS_No_Roz, _Date & "/01", _Date))
        If S Is Nothing Then Exit Sub
        If Set_Date(If(_IS_No_Roz, Strings.Left(CStr(S), 7), S)) Then txtDate.Focus()
    End Sub

End Class

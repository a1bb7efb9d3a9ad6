' Stand-in for the maker's ESH.Public._Date: Persian (solar hijri) dates written as '1403/05/12', through PersianCalendar.
Imports System.Globalization

Namespace ESH.[Public]

    Public Class _Date

        Public ReadOnly Pdate As New PersianCalendar

        Private Shared ReadOnly Mah_Name As String() = {"", "فروردین", "اردیبهشت", "خرداد", "تیر", "مرداد", "شهریور",
            "مهر", "آبان", "آذر", "دی", "بهمن", "اسفند"}
        Private Shared ReadOnly Rooz_Name As String() = {"یکشنبه", "دوشنبه", "سه شنبه", "چهارشنبه", "پنجشنبه", "جمعه", "شنبه"}

        ''' <summary>The Persian date of a day, 'yyyy/mm/dd'; "" for a day before the calendar's start.</summary>
        Public Function Mdl_Date_Load(ByVal xDate As Date) As String
            If xDate < Pdate.MinSupportedDateTime Then Return ""
            Return Pdate.GetYear(xDate).ToString("0000") & "/" & Pdate.GetMonth(xDate).ToString("00") & "/" & Pdate.GetDayOfMonth(xDate).ToString("00")
        End Function

        ''' <summary>The day of a Persian date 'yyyy/mm/dd'; False when the text is not one.</summary>
        Private Function Z_Miladi(ByVal sDate As Object, ByRef xDate As Date) As Boolean
            If sDate Is Nothing OrElse TypeOf sDate Is DBNull Then Return False
            If TypeOf sDate Is Date Then xDate = CDate(sDate) : Return True
            Dim Sp As String() = sDate.ToString.Trim.Split("/"c)
            If Sp.Length <> 3 Then Return False
            Dim y, m, d As Integer
            If Not (Integer.TryParse(Sp(0), y) AndAlso Integer.TryParse(Sp(1), m) AndAlso Integer.TryParse(Sp(2), d)) Then Return False
            If y < 100 Then y += 1300
            Try
                xDate = Pdate.ToDateTime(y, m, d, 0, 0, 0, 0)
                Return True
            Catch ex As ArgumentOutOfRangeException
                Return False
            End Try
        End Function

        ''' <summary>A Persian date moved by some days; "" when the date is not valid.</summary>
        Public Function Mdl_Date_Add(ByVal sDate As Object, ByVal Day As Integer) As String
            Dim d As Date
            If Not Z_Miladi(sDate, d) Then Return ""
            Return Mdl_Date_Load(d.AddDays(Day))
        End Function

        ''' <summary>A Persian date moved by some months (the day is kept, or the month's last day).</summary>
        Public Function Mdl_Date_Add_Mah(ByVal sDate As Object, ByVal Mah As Integer) As String
            Dim d As Date
            If Not Z_Miladi(sDate, d) Then Return ""
            Return Mdl_Date_Load(Pdate.AddMonths(d, Mah))
        End Function

        ''' <summary>The Persian month's name; with IS_Mah, followed by "ماه".</summary>
        Public Function Mdl_Date_Mah(ByVal Mah As Integer, Optional ByVal IS_Mah As Boolean = False) As String
            If Mah < 1 OrElse Mah > 12 Then Return ""
            Return Mah_Name(Mah) & If(IS_Mah, " ماه", "")
        End Function

        ''' <summary>A date in words: weekday, day, month name and year, e.g. "جمعه دوازده مرداد یک هزار و چهارصد و سه".
        ''' Takes a day (Date), or a Persian date text in either argument.</summary>
        Public Function Mdl_Date_sale(Optional ByVal xDate As Object = Nothing, Optional ByVal sDate As Object = "") As String
            Dim d As Date
            If Not (Z_Miladi(xDate, d) AndAlso d > Date.MinValue) AndAlso Not Z_Miladi(sDate, d) Then Return ""
            Return Rooz_Name(d.DayOfWeek) & " " & Adad_To_Harf.Harf(Pdate.GetDayOfMonth(d)) & " " &
                   Mah_Name(Pdate.GetMonth(d)) & " " & Adad_To_Harf.Harf(Pdate.GetYear(d))
        End Function

    End Class

End Namespace

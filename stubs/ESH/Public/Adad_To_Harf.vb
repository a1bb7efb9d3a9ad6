' Stand-in for the maker's ESH.Public.Adad_To_Harf: a number written out in Persian words, with its unit.
Namespace ESH.[Public]

    Public Class Adad_To_Harf

        ''' <summary>The unit written after the words.</summary>
        Public Enum Exchange
            Meghdar_Avalie = 0   ' the number alone
            Rial = 1
            Toman = 2
        End Enum

        Private Shared ReadOnly Yekan As String() = {"", "یک", "دو", "سه", "چهار", "پنج", "شش", "هفت", "هشت", "نه",
            "ده", "یازده", "دوازده", "سیزده", "چهارده", "پانزده", "شانزده", "هفده", "هجده", "نوزده"}
        Private Shared ReadOnly Dahgan As String() = {"", "", "بیست", "سی", "چهل", "پنجاه", "شصت", "هفتاد", "هشتاد", "نود"}
        Private Shared ReadOnly Sadgan As String() = {"", "یکصد", "دویست", "سیصد", "چهارصد", "پانصد", "ششصد", "هفتصد", "هشتصد", "نهصد"}
        Private Shared ReadOnly Tabaghe As String() = {"", " هزار", " میلیون", " میلیارد", " تریلیون", " کوادریلیون", " کوینتیلیون"}

        ''' <summary>The whole part of the number in words ("صفر" for 0), then the unit's name.</summary>
        Public Function ConvertNumber(ByVal Number As Object, Optional ByVal Vahed As Exchange = Exchange.Meghdar_Avalie) As String
            Dim n As Decimal = 0
            If Number IsNot Nothing AndAlso Not TypeOf Number Is DBNull AndAlso IsNumeric(Number) Then n = Decimal.Truncate(CDec(Number))
            Dim Txt As String = Harf(n)
            Select Case Vahed
                Case Exchange.Rial : Txt &= " ریال"
                Case Exchange.Toman : Txt &= " تومان"
            End Select
            Return Txt
        End Function

        Friend Shared Function Harf(ByVal n As Decimal) As String
            If n = 0 Then Return "صفر"
            If n < 0 Then Return "منفی " & Harf(-n)
            Dim Parts As New List(Of String)
            Dim i As Integer = 0
            While n > 0
                Dim Se As Integer = CInt(n Mod 1000)
                If Se > 0 Then Parts.Insert(0, Se_Raghami(Se) & Tabaghe(i))
                n = Decimal.Truncate(n / 1000)
                i += 1
            End While
            Return String.Join(" و ", Parts)
        End Function

        Private Shared Function Se_Raghami(ByVal n As Integer) As String
            Dim Parts As New List(Of String)
            If n >= 100 Then Parts.Add(Sadgan(n \ 100)) : n = n Mod 100
            If n >= 20 Then Parts.Add(Dahgan(n \ 10)) : n = n Mod 10
            If n > 0 Then Parts.Add(Yekan(n))
            Return String.Join(" و ", Parts)
        End Function

    End Class

End Namespace

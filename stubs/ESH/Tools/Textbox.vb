' Stand-in for the maker's ESH.Tools.Textbox: a text box that takes only the input of its kind (IS_Number), gives its value typed
' (Value, Z_Val, Z_Val_Ashar), moves on with Enter (IS_NextFocus, Z_Keylost) and refuses an empty required field (Check_Validate).
Imports System.ComponentModel
Imports System.Globalization

Namespace ESH.Tools

    Public Class Textbox
        Inherits System.Windows.Forms.TextBox

        ''' <summary>
        ''' The kind of input. The forms name the same four kinds in many words: each name below is the kind of the
        ''' fields it is set on (Text = any text; Number = whole numbers; Ashar = decimals; Phone = digits kept as text).
        ''' </summary>
        Public Enum Noe_Text As Short
            Text = 0
            Number = 1
            Ashar = 2
            Phone = 3   ' also the forms' "phone"

            ' Any text: names, descriptions, addresses, keys, passwords, SQL.
            fa_Tex = Text : Str_Eng = Text : FREE = Text : Matn = Text : Str = Text : [String] = Text : Normal = Text
            Matni = Text : All = Text : Non_Number = Text : Text_Farsi_Arabi_English = Text : Farsi = Text : N_text = Text
            Txt = Text : Cmd_String = Text : BothTextAndNumbers = Text : None = Text : Z_None = Text : CHARACTERS = Text
            No_Validate = Text : IS_Text = Text : T = Text : مقدار_استرینگ = Text : All_Char = Text : IS_String = Text
            Else_ = Text : Type_String = Text : Machin = Text : Ingore = Text : Moteni = Text : T_Text = Text : Radif = Text

            ' Whole numbers: codes, counts, years, serials. Value and Z_Val are a Long.
            Str_Num = Number : Int = Number : [Integer] = Number : Adadi = Number : Fan = Number : Number_Sign = Number
            Tamam_Adad = Number : N_num = Number : Code = Number : Cmd_Int = Number : Noe_Number = Number : Numeric = Number
            Num = Number : P_Number = Number : PositiveInteger = Number : Digits = Number : Z_Long = Number : NUMBERS = Number
            IS_Number = Number : Just_Int = Number : IS_Numeric_Positive_Int = Number : Num_Int = Number : Decimel = Number
            Number_LTR = Number : Sahih = Number : Obad = Number : Numerical = Number : Tedad = Number : POSITIV_Integer = Number
            Mix = Number : Type_Decimal_Number = Number : Adad = Number : T_Number = Number

            ' Decimals: weights, averages. Value is a Decimal.
            Money = Ashar : Number_Ashar = Ashar

            ' Phone numbers and dialling codes: digits only, the value stays text so a leading zero is kept.
            Cellphone = Phone : Type_Mobile = Phone : Mobile = Phone : Double_Mosbat = Phone
        End Enum

        ''' <summary>Enter was pressed in the box (after IS_NextFocus moved on).</summary>
        Public Event Z_Keylost(ByVal sender As Object, ByVal e As KeyPressEventArgs)

        Public Property IS_Number As Noe_Text = Noe_Text.Text
        ''' <summary>Enter moves the focus to the next control.</summary>
        Public Property IS_NextFocus As Boolean
        ''' <summary>Clear leaves the text as it is (fields that hold settings).</summary>
        Public Property IS_No_Clear As Boolean
        ''' <summary>A required field: Enter does not leave it empty.</summary>
        Public Property IS_Validate As Boolean

        ''' <summary>The text with only what the kind allows: Latin digits for the number kinds, and one decimal point for Ashar.</summary>
        Friend Shared Function Z_Filter(ByVal Noe As Noe_Text, ByVal s As String) As String
            If Noe = Noe_Text.Text Then Return s
            Dim sb As New System.Text.StringBuilder
            For Each c As Char In Latin_Digits(s)
                If c = ChrW(&H66B) OrElse c = "/"c Then c = "."c    ' the Persian decimal separator
                If Char.IsDigit(c) OrElse (c = "."c AndAlso Noe = Noe_Text.Ashar AndAlso Not sb.ToString.Contains(".")) Then sb.Append(c)
            Next
            Return sb.ToString
        End Function

        Private Function Z_Number() As Decimal
            Dim n As Decimal
            Decimal.TryParse(Z_Filter(Noe_Text.Ashar, Text), NumberStyles.Number, CultureInfo.InvariantCulture, n)
            Return n
        End Function

        ''' <summary>The value: a Long for whole numbers, a Decimal for Ashar, else the text. Setting a number equal to the value keeps the text.</summary>
        <Browsable(False)>
        Public Property Value As Object
            Get
                Return Z_Val()
            End Get
            Set(ByVal value As Object)
                If IS_Number = Noe_Text.Number OrElse IS_Number = Noe_Text.Ashar Then
                    Dim n As Decimal
                    If TypeOf value Is String Then
                        Decimal.TryParse(Z_Filter(Noe_Text.Ashar, CStr(value)), NumberStyles.Number, CultureInfo.InvariantCulture, n)
                    ElseIf value IsNot Nothing AndAlso Not TypeOf value Is DBNull Then
                        n = Convert.ToDecimal(value, CultureInfo.InvariantCulture)
                    End If
                    If n <> Z_Number() Then Text = n.ToString(CultureInfo.InvariantCulture)
                Else
                    Text = If(value Is Nothing OrElse TypeOf value Is DBNull, "", Convert.ToString(value, CultureInfo.InvariantCulture))
                End If
            End Set
        End Property

        ''' <summary>The value to save: a Long for whole numbers (0 when empty), a Decimal for Ashar, else the trimmed text;
        ''' Nothing when that is empty, which compares as 0 with a number and is saved as the empty text.</summary>
        Public Function Z_Val() As Object
            Select Case IS_Number
                Case Noe_Text.Number : Return CLng(Decimal.Truncate(Z_Number()))
                Case Noe_Text.Ashar : Return Z_Number()
                Case Else : Return If(Text.Trim = "", Nothing, Text.Trim)
            End Select
        End Function

        ''' <summary>The text as a decimal number (0 when empty).</summary>
        Public ReadOnly Property Z_Val_Ashar As Decimal
            Get
                Return Z_Number()
            End Get
        End Property

        ''' <summary>Empties the box, unless IS_No_Clear.</summary>
        Public Shadows Sub Clear()
            If Not IS_No_Clear Then MyBase.Clear()
        End Sub

        ''' <summary>False, with a message and the focus here, when the box is enabled and empty.</summary>
        Public Function Check_Validate(Optional ByVal Caption As String = Nothing) As Boolean
            If Not Enabled OrElse Text.Trim <> "" Then Return True
            E_Error.EmptyError(Me, If(Caption, Caption_Of(Me)))
            Return False
        End Function

        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            If e.KeyChar = ChrW(13) Then
                MyBase.OnKeyPress(e)
                If Multiline AndAlso (Not IS_NextFocus OrElse (ModifierKeys And Keys.Shift) = Keys.Shift) Then Return
                If IS_Validate AndAlso Text.Trim = "" Then e.Handled = True : Beep() : Return
                Z_Enter(Me, IS_NextFocus, e)
                RaiseEvent Z_Keylost(Me, e)
                Return
            End If
            If Not Char.IsControl(e.KeyChar) AndAlso IS_Number <> Noe_Text.Text Then
                e.KeyChar = Latin_Digit(e.KeyChar)
                If e.KeyChar = ChrW(&H66B) Then e.KeyChar = "."c
                Dim s As String = Text.Remove(SelectionStart, SelectionLength).Insert(SelectionStart, e.KeyChar)
                If Z_Filter(IS_Number, s) <> s Then e.Handled = True
            End If
            MyBase.OnKeyPress(e)
        End Sub

        ''' <summary>What the user pastes into a number box keeps only what its kind allows.</summary>
        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            If Focused AndAlso IS_Number <> Noe_Text.Text Then
                Dim s As String = Z_Filter(IS_Number, Text)
                If s <> Text Then
                    Dim p As Integer = SelectionStart
                    Text = s
                    SelectionStart = Math.Min(p, s.Length)
                    Return
                End If
            End If
            MyBase.OnTextChanged(e)
        End Sub

    End Class

End Namespace

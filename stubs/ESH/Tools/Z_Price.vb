' Stand-in for the maker's ESH.Tools.Z_Price: an amount box with digit grouping (1,250,000) that gives the amount
' (z_Price/Value), tells of its changes (Z_Change, Z_KeyPress), moves on with Enter (Z_KeyLost) and writes it in Persian words (z_Horof).
Imports System.ComponentModel
Imports System.Globalization
Imports ESH.Public

Namespace ESH.Tools

    Public Class Z_Price
        Inherits UserControl

        ''' <summary>The amount changed (typed or set by code).</summary>
        Public Event Z_Change(ByVal Sender As Object, ByVal e As EventArgs)
        ''' <summary>The user's typing changed the amount.</summary>
        Public Event Z_KeyPress(ByVal Sender As Object, ByVal e As EventArgs)
        ''' <summary>Enter was pressed in the box (after IS_NextFocus moved on).</summary>
        Public Event Z_KeyLost(ByVal sender As Object, ByVal e As KeyPressEventArgs)

        Private WithEvents Txt As New System.Windows.Forms.TextBox With {.BorderStyle = BorderStyle.None, .Dock = DockStyle.Fill,
                                                                           .TextAlign = HorizontalAlignment.Center, .RightToLeft = RightToLeft.No, .Text = "0"}
        Private _Price As Double
        Private Busy As Boolean

        ''' <summary>Enter moves the focus to the next control.</summary>
        Public Property IS_NextFocus As Boolean
        ''' <summary>Digits are grouped while typing too; when False the grouping shows once the box is left.</summary>
        Public Property IS_Focus_Format As Boolean = True
        ''' <summary>Amounts of up to 18 digits instead of 15.</summary>
        Public Property IS_Big_Price As Boolean

        Public Sub New()
            Controls.Add(Txt)
        End Sub

        Public Property z_RedOnly As Boolean
            Get
                Return Txt.ReadOnly
            End Get
            Set(ByVal value As Boolean)
                Txt.ReadOnly = value
            End Set
        End Property

        ''' <summary>The amount (0 when empty).</summary>
        Public Property z_Price As Double
            Get
                Return _Price
            End Get
            Set(ByVal value As Double)
                Z_Set(value, False)
            End Set
        End Property

        <Browsable(False)>
        Public Property Value As Double
            Get
                Return _Price
            End Get
            Set(ByVal value As Double)
                Z_Set(value, False)
            End Set
        End Property

        ''' <summary>The amount as shown, with digit grouping.</summary>
        <Browsable(True)>
        Public Overrides Property Text As String
            Get
                Return Txt.Text
            End Get
            Set(ByVal value As String)
                Txt.Text = value
            End Set
        End Property

        ''' <summary>The amount in Persian words, with its unit (Rial unless told).</summary>
        Public Function z_Horof(Optional ByVal Vahed As Adad_To_Harf.Exchange = Adad_To_Harf.Exchange.Rial) As String
            Return New Adad_To_Harf().ConvertNumber(_Price, Vahed)
        End Function

        ''' <summary>The same as z_Horof: the forms call it by both names.</summary>
        Public Function get_z_Horof(Optional ByVal Vahed As Adad_To_Harf.Exchange = Adad_To_Harf.Exchange.Rial) As String
            Return z_Horof(Vahed)
        End Function

        ''' <summary>False, with a message and the focus here, when IS_Not_Zero and the amount is 0.</summary>
        Public Function Check_Validate(Optional ByVal Caption As String = Nothing, Optional ByVal IS_Not_Zero As Boolean = False) As Boolean
            If Not IS_Not_Zero OrElse _Price <> 0 Then Return True
            E_Error.EmptyError(Me, If(Caption, Caption_Of(Me)))
            Return False
        End Function

        Public Sub Clear()
            Z_Set(0, False)
        End Sub

        Private Shared Function Z_Digits(ByVal s As String) As String
            Return Textbox.Z_Filter(Textbox.Noe_Text.Number, s)
        End Function

        ''' <summary>Grouped digits, e.g. 1,250,000 or -500.</summary>
        Friend Shared Function Z_Format(ByVal Price As Double) As String
            Return Price.ToString("#,##0", CultureInfo.InvariantCulture)
        End Function

        ''' <summary>Shows the amount and raises the events when it changed. Typing keeps the caret among the same digits.</summary>
        Private Sub Z_Set(ByVal Price As Double, ByVal By_User As Boolean)
            Dim Show As String = Z_Format(Price)
            If Txt.Focused AndAlso Not IS_Focus_Format Then Show = Z_Digits(Show)
            If By_User AndAlso Z_Digits(Txt.Text) = "" Then Show = ""
            If Show <> Txt.Text Then
                Dim Right As Integer = Z_Digits(Txt.Text.Substring(Math.Min(Txt.SelectionStart, Txt.Text.Length))).Length
                Busy = True
                Txt.Text = Show
                Busy = False
                Dim p As Integer = Show.Length
                While Right > 0 AndAlso p > 0
                    p -= 1
                    If Char.IsDigit(Show(p)) Then Right -= 1
                End While
                Txt.SelectionStart = p
            End If
            If Price <> _Price Then
                _Price = Price
                RaiseEvent Z_Change(Me, EventArgs.Empty)
                If By_User Then RaiseEvent Z_KeyPress(Me, EventArgs.Empty)
            End If
        End Sub

        Private Sub Txt_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Txt.TextChanged
            If Busy Then Exit Sub
            Dim s As String = Latin_Digits(Txt.Text).Trim
            Dim Digits As String = Z_Digits(s)
            Dim Most As Integer = If(IS_Big_Price, 18, 15)
            If Digits.Length > Most Then Digits = Digits.Substring(0, Most)
            Dim Price As Double = If(Digits = "", 0, Double.Parse(Digits, CultureInfo.InvariantCulture))
            If s.StartsWith("-") AndAlso Not Txt.Focused Then Price = -Price
            Z_Set(Price, Txt.Focused)
            MyBase.OnTextChanged(e)
        End Sub

        Private Sub Txt_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles Txt.KeyPress
            If Z_Enter(Me, IS_NextFocus, e) Then
                RaiseEvent Z_KeyLost(Me, e)
            ElseIf Not Char.IsControl(e.KeyChar) Then
                e.KeyChar = Latin_Digit(e.KeyChar)
                e.Handled = Not Char.IsDigit(e.KeyChar)
            End If
        End Sub

        Private Sub Txt_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles Txt.Enter
            If Not IS_Focus_Format Then Busy = True : Txt.Text = Z_Digits(Txt.Text) : Busy = False
        End Sub

        Private Sub Txt_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles Txt.Leave
            Busy = True
            Txt.Text = Z_Format(_Price)
            Busy = False
        End Sub

    End Class

End Namespace

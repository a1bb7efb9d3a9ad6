' Stand-in for the maker's ESH.Tools.Find_Object: the columns of a Frm_MSH / Frm_Prv list, the SELECT list made of them,
' the column widths, and the condition of the list's find box on the chosen column.
Imports System.Globalization
Imports System.Text.RegularExpressions

Namespace ESH.Tools

    Public Class Find_Object

        ''' <summary>
        ''' The kind of a column: how it is shown and searched. The lists name the same kinds in many words; each name
        ''' below is the kind of the columns it is set on.
        ''' </summary>
        Public Enum Noe_Object
            ''' <summary>Text: searched with LIKE N'%text%'.</summary>
            Ob_String = 0
            ''' <summary>A whole number (code, count): searched with = number.</summary>
            Num = 1
            ''' <summary>The code of another record (donor, file, member): a number.</summary>
            Link = 2
            ''' <summary>An amount: = number, digit grouping ignored.</summary>
            Price = 3
            ''' <summary>A Persian date kept as text (yyyy/mm/dd): its beginning, LIKE N'text%'.</summary>
            Tarikh = 4
            ''' <summary>A base-list code (Code_SL_*): shown and searched by its name, dbo.Get_Child(code).</summary>
            SelectList = 5
            ''' <summary>A yes/no column: = 1 or = 0.</summary>
            Ob_CheckBox = 6
            ''' <summary>A date and time: searched as text.</summary>
            Date_time = 7

            Str = Ob_String : Txt = Ob_String : [String] = Ob_String : Text = Ob_String
            Ob_ID = Num : Numeric = Num : Adad = Num : [Decimal] = Num
            Ob_Number = Link : Rishte = Link : Code = Link : Kol_Num = Link
            Ob_Number_Cash = Price : Curr = Price : Money = Price : Sum_Number = Price : Pri = Price
            Ob_TarikhShamsi = Tarikh : christianDate = Tarikh : DT = Tarikh : Date_ = Tarikh : Dat = Tarikh
            Ob_Sub_Child = SelectList : SL = SelectList : List = SelectList : Sel_Add = SelectList
            Che_Box = Ob_CheckBox
        End Enum

        Private Class Item
            Public Field, Caption As String
            Public Noe As Noe_Object
            Public Width As Integer
            Public Visible As Boolean

            ''' <summary>What the SELECT shows and the search compares: the base-list name for a base-list code.</summary>
            Public Function Show() As String
                If Noe = Noe_Object.SelectList Then Return "dbo.Get_Child(" & Field & ")"
                Return Field
            End Function
        End Class

        Private ReadOnly Items As New List(Of Item)

        ''' <summary>The index of the column the find box searches (the find combo's choice).</summary>
        Public Property Activ_Item As Integer
        ''' <summary>While True the columns are already listed: New_List and New_List_Custome add nothing.</summary>
        Public Property IS_Not_First As Boolean

        Public Sub Clear()
            Items.Clear()
            Activ_Item = 0
        End Sub

        ''' <summary>
        ''' Adds a column: a SQL expression, its caption (the grid's column name) and kind. Width -1 takes the kind's width;
        ''' a column that is not IS_Visible is searched but not selected. A column already listed is not added again.
        ''' </summary>
        Public Sub New_List(ByVal Field As String, ByVal Caption As String, Optional ByVal Noe As Noe_Object = Noe_Object.Ob_String,
                            Optional ByVal Width As Integer = -1, Optional ByVal IS_Visible As Boolean = True)
            If IS_Not_First OrElse Items.Exists(Function(x) x.Field = Field AndAlso x.Caption = Caption) Then Exit Sub
            ' Some lists name base-list codes as links: a Code_SL_ column is a base-list code.
            If Noe = Noe_Object.Link AndAlso Field.Substring(Field.LastIndexOf("."c) + 1).StartsWith("Code_SL_", StringComparison.OrdinalIgnoreCase) Then Noe = Noe_Object.SelectList
            Items.Add(New Item With {.Field = Field, .Caption = Caption, .Noe = Noe, .Width = Width, .Visible = IS_Visible})
        End Sub

        ''' <summary>
        ''' Adds a table's own columns (S_Costume_MSH.SQL_Column): SELECT-list items separated by commas,
        ''' each "expression AS [caption]" (or a bare column, captioned by itself); all are text columns.
        ''' </summary>
        Public Sub New_List_Custome(ByVal SQL_Column As Object)
            Dim S As String = If(SQL_Column Is Nothing OrElse TypeOf SQL_Column Is DBNull, "", CStr(SQL_Column))
            Dim Depth As Integer, Quote, Bracket As Boolean, Start As Integer
            For i As Integer = 0 To S.Length
                Dim c As Char = If(i < S.Length, S(i), ","c)
                If Quote Then
                    Quote = c <> "'"c
                ElseIf Bracket Then
                    Bracket = c <> "]"c
                ElseIf c = "'"c Then
                    Quote = True
                ElseIf c = "["c Then
                    Bracket = True
                ElseIf c = "("c Then
                    Depth += 1
                ElseIf c = ")"c Then
                    Depth -= 1
                ElseIf c = ","c AndAlso Depth = 0 Then
                    Dim Part As String = S.Substring(Start, i - Start).Trim
                    Start = i + 1
                    If Part = "" Then Continue For
                    Dim M As Match = Regex.Match(Part, "^(.+)\s+AS\s+(\[[^\]]+\]|'[^']+'|\w+)$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
                    If M.Success Then
                        New_List(M.Groups(1).Value.Trim, M.Groups(2).Value.Trim("["c, "]"c, "'"c))
                    Else
                        New_List(Part, Part.Trim("["c, "]"c))
                    End If
                End If
            Next
        End Sub

        ''' <summary>The SELECT list of the shown columns: " expression AS [caption], ...".</summary>
        Public Function Select_SQL() As String
            Dim L As New List(Of String)
            For Each It As Item In Items
                If It.Visible Then L.Add(It.Show() & " AS [" & It.Caption.Replace("]", "]]") & "]")
            Next
            Return " " & String.Join(", ", L)
        End Function

        ''' <summary>
        ''' The condition of the find box on the chosen column, " AND ..." (empty with no text): text contains it, a date
        ''' begins with it, a number equals it (a number column searched with text finds nothing).
        ''' </summary>
        Public Function Find_SQL(ByVal Find_Text As String) As String
            Dim T As String = Latin_Digits(If(Find_Text, "")).Trim
            If T = "" OrElse Activ_Item < 0 OrElse Activ_Item >= Items.Count Then Return ""
            Dim It As Item = Items(Activ_Item)
            Dim Ex As String = "(" & It.Show() & ")"
            Select Case It.Noe
                Case Noe_Object.Num, Noe_Object.Link, Noe_Object.Price, Noe_Object.Ob_CheckBox
                    Dim n As Decimal
                    If Not Decimal.TryParse(T.Replace(",", "").Replace(ChrW(&H66C), ""), NumberStyles.Number, CultureInfo.InvariantCulture, n) Then Return " AND 1 = 0"
                    If It.Noe = Noe_Object.Ob_CheckBox Then n = If(n <> 0, 1, 0)
                    Return " AND " & Ex & " = " & n.ToString(CultureInfo.InvariantCulture)
                Case Noe_Object.Tarikh
                    Return " AND " & Ex & Z_Like(T, "", "%")
                Case Noe_Object.Date_time
                    Return " AND CAST(" & It.Field & " AS nvarchar(30))" & Z_Like(T, "%", "%")
                Case Else
                    Return " AND " & Ex & Z_Like(T, "%", "%")
            End Select
        End Function

        ''' <summary>" LIKE N'…'" with the text's quotes doubled and its wildcards taken as plain characters.</summary>
        Private Shared Function Z_Like(ByVal T As String, ByVal Before As String, ByVal After As String) As String
            Dim Esc As Boolean = T.IndexOfAny({"%"c, "_"c, "["c, "\"c}) >= 0
            If Esc Then T = Regex.Replace(T, "([%_\[\\])", "\$1")
            Return " LIKE N'" & Before & T.Replace("'", "''") & After & "'" & If(Esc, " ESCAPE '\'", "")
        End Function

        ''' <summary>Lists the captions in the find combo and chooses the searched column.</summary>
        Public Sub Fill_Find(ByVal CMB As System.Windows.Forms.ComboBox)
            Dim A As Integer = Activ_Item
            CMB.Items.Clear()
            For Each It As Item In Items
                CMB.Items.Add(It.Caption)
            Next
            If A < 0 OrElse A >= Items.Count Then A = 0
            Activ_Item = A
            If Items.Count > 0 Then CMB.SelectedIndex = A
        End Sub

        ''' <summary>The widths of the shown columns in order, e.g. "70,150,90": the given width or the kind's.</summary>
        Public ReadOnly Property Resize_Grid As String
            Get
                Dim L As New List(Of String)
                For Each It As Item In Items
                    If It.Visible Then L.Add(CStr(If(It.Width > 0, It.Width, {150, 70, 80, 110, 90, 120, 50, 140}(It.Noe))))
                Next
                Return String.Join(",", L)
            End Get
        End Property

    End Class

End Namespace

' Stand-in for Janus.Windows.GridEX (the GridEX grid and its enums): a Windows Forms grid on a
' DataGridView, with the column types, filter row, total row, groups and row styles the program sets.
Imports System.Collections.ObjectModel
Imports System.Data

Namespace Janus.Windows.GridEX

    ''' <summary>
    ''' Only these three operators exist in this stub, and GridEXRowStyle.Matches treats any value
    ''' other than Equal and GreaterThan as LessThan. The library's ConditionOperator has further
    ''' operators, such as NotEqual and Between.
    ''' </summary>
    Public Enum ConditionOperator
        Equal
        GreaterThan
        LessThan
    End Enum

    ' The numbers are the ones the forms cast: CType(2, AggregateFunction) is a sum, CType(3,
    ' ColumnType) a check box, CType(3, FilterEditType) a combo, CType(2, VisualStyle) Office2007.
    Public Enum AggregateFunction
        ''' <summary>
        ''' Only None, Count and Sum exist in this stub, and Refresh_Totals computes only a sum or a
        ''' count of the non-null values. The library's AggregateFunction also offers others, such
        ''' as Average, Min and Max.
        ''' </summary>
        None = 0
        Count = 1
        Sum = 2
    End Enum

    Public Enum ColumnType
        Text = 0
        CheckBox = 3
    End Enum

    Public Enum FilterEditType
        TextBox = 0
        DropDownList = 2
        Combo = 3
    End Enum

    Public Enum InheritableBoolean
        [Default] = 0
        [True] = 1
        [False] = 2
    End Enum

    Public Enum VisualStyle
        Standard = 0
        Office2003 = 1
        Office2007 = 2
    End Enum

    ''' <summary>
    ''' The grid: the rows in View, a filter row above it (a text box, or a list of the column's
    ''' values, per column) and a total row below it for the columns that have an aggregate.
    ''' </summary>
    Public Class GridEX
        Inherits UserControl

        Public ReadOnly Property View As New DataGridView
        Public ReadOnly Property RootTable As GridEXTable
        Public ReadOnly Property FilterRow As GridEXFilterRow
        Private ReadOnly FilterBar As New DataGridView, TotalBar As New DataGridView
        Private _Source As Object, Data As DataView

        Public Sub New()
            RootTable = New GridEXTable(Me)
            FilterRow = New GridEXFilterRow(Me)
            View.Name = "View" : View.Dock = DockStyle.Fill
            View.BindingContext = New BindingContext()
            View.AutoGenerateColumns = False
            View.AllowUserToAddRows = False : View.AllowUserToDeleteRows = False
            View.SelectionMode = DataGridViewSelectionMode.FullRowSelect : View.MultiSelect = False
            FilterBar.Name = "FilterRow" : FilterBar.Dock = DockStyle.Top
            TotalBar.Name = "TotalRow" : TotalBar.Dock = DockStyle.Bottom : TotalBar.ReadOnly = True : TotalBar.Visible = False
            For Each B In {FilterBar, TotalBar}
                B.ColumnHeadersVisible = False : B.ScrollBars = ScrollBars.None
                B.AllowUserToAddRows = False : B.AllowUserToDeleteRows = False : B.AllowUserToResizeRows = False
                B.Height = B.RowTemplate.Height + 3
            Next
            Controls.Add(View) : Controls.Add(FilterBar) : Controls.Add(TotalBar)
            AddHandler View.ColumnWidthChanged, Sub() Sync_Strips()
            AddHandler View.ColumnStateChanged, Sub() Sync_Strips()
            AddHandler View.RowHeadersWidthChanged, Sub() Sync_Strips()
            AddHandler View.Scroll, Sub() Sync_Strips()
            AddHandler View.DataBindingComplete, Sub() Style_Rows()
            AddHandler View.CellValueChanged, AddressOf View_CellValueChanged
            AddHandler View.CurrentCellDirtyStateChanged, Sub() If TypeOf View.CurrentCell Is DataGridViewCheckBoxCell Then View.CommitEdit(DataGridViewDataErrorContexts.Commit)
            AddHandler View.ColumnHeaderMouseClick, AddressOf View_ColumnHeaderMouseClick
            AddHandler FilterBar.CurrentCellDirtyStateChanged, Sub() If FilterBar.IsCurrentCellDirty Then FilterBar.CommitEdit(DataGridViewDataErrorContexts.Commit)
            AddHandler FilterBar.CellValueChanged, Sub() Apply_Filter()
        End Sub

        ''' <summary>A DataTable or DataView; the columns are made anew from its table.</summary>
        Public Property DataSource As Object
            Get
                Return _Source
            End Get
            Set(ByVal value As Object)
                _Source = value
                ' Only a DataTable or a DataView gives rows in this stub. Any other source, such
                ' as a list of objects, leaves Data as Nothing and the grid without columns,
                ' whereas the library's grid also binds other lists.
                Data = If(TypeOf value Is DataTable, CType(value, DataTable).DefaultView, TryCast(value, DataView))
                View.DataSource = Nothing
                View.Columns.Clear() : FilterBar.Columns.Clear() : TotalBar.Columns.Clear()
                RootTable.Columns.Clear() : RootTable.Groups.Clear() : RootTable.RowStyles.Clear()
                If Data Is Nothing Then Return
                Data.RowFilter = "" : Data.Sort = ""
                For Each C As DataColumn In Data.Table.Columns
                    View.Columns.Add(New_Column(C.ColumnName, C.DataType Is GetType(Boolean)))
                    FilterBar.Columns.Add(C.ColumnName, C.ColumnName)
                    TotalBar.Columns.Add(C.ColumnName, C.ColumnName)
                    RootTable.Columns.Add(New GridEXColumn(Me, C))
                Next
                If Data.Table.Columns.Count > 0 Then
                    FilterBar.Rows.Add() : TotalBar.Rows.Add()
                    TotalBar.Rows(0).HeaderCell.Value = "جمع"
                End If
                View.DataSource = Data
                Sync_Strips()
                Style_Rows()
            End Set
        End Property

        ''' <summary>The index of the current row, -1 when there is none.</summary>
        Public Property Row As Integer
            Get
                Return If(View.CurrentCell Is Nothing, -1, View.CurrentCell.RowIndex)
            End Get
            Set(ByVal value As Integer)
                If value < 0 OrElse value >= View.Rows.Count Then View.CurrentCell = Nothing : Return
                For Each C As DataGridViewCell In View.Rows(value).Cells
                    If Not C.Visible Then Continue For
                    Try
                        View.CurrentCell = C
                    Catch ex As ArgumentOutOfRangeException
                        ' Mono's grid fails to scroll to the row when it has no room to show rows;
                        ' the row is current all the same.
                    End Try
                    Return
                Next
            End Set
        End Property

        ''' <summary>Groups are always shown open here; this makes every row of every group visible.</summary>
        Public Sub ExpandGroups()
            For Each R As DataGridViewRow In View.Rows
                R.Visible = True
            Next
        End Sub

        Protected Overrides Sub OnGotFocus(ByVal e As EventArgs)
            MyBase.OnGotFocus(e)
            View.Focus()
        End Sub

        Private Function New_Column(ByVal Key As String, ByVal Check As Boolean) As DataGridViewColumn
            Dim C As DataGridViewColumn = If(Check, New DataGridViewCheckBoxColumn(), CType(New DataGridViewTextBoxColumn(), DataGridViewColumn))
            C.Name = Key : C.DataPropertyName = Key : C.HeaderText = Key
            C.ReadOnly = True : C.SortMode = DataGridViewColumnSortMode.Automatic
            Return C
        End Function

        ''' <summary>Puts NewCol in place of the column at Index, keeping its name, size and state.</summary>
        Private Shared Sub Replace_Column(ByVal G As DataGridView, ByVal Index As Integer, ByVal NewCol As DataGridViewColumn)
            Dim Old = G.Columns(Index)
            NewCol.Name = Old.Name : NewCol.DataPropertyName = Old.DataPropertyName : NewCol.HeaderText = Old.HeaderText
            NewCol.Width = Old.Width : NewCol.Visible = Old.Visible : NewCol.ReadOnly = Old.ReadOnly
            NewCol.SortMode = Old.SortMode : NewCol.DefaultCellStyle = Old.DefaultCellStyle
            G.Columns.RemoveAt(Index)
            G.Columns.Insert(Index, NewCol)
        End Sub

        Friend Sub Set_Column_Type(ByVal Col As GridEXColumn)
            Dim Check As Boolean = Col.ColumnType = ColumnType.CheckBox
            If Check = (TypeOf Col.Column Is DataGridViewCheckBoxColumn) Then Return
            Dim NewCol As DataGridViewColumn
            If Check Then
                Dim CB As New DataGridViewCheckBoxColumn()
                Dim T = Col.DataColumn.DataType
                If T IsNot GetType(Boolean) Then
                    CB.TrueValue = If(T Is GetType(String), "1", Convert.ChangeType(1, T))
                    CB.FalseValue = If(T Is GetType(String), "0", Convert.ChangeType(0, T))
                End If
                NewCol = CB
            Else
                NewCol = New DataGridViewTextBoxColumn()
            End If
            Replace_Column(View, Col.Column.Index, NewCol)
            Style_Rows()
        End Sub

        ''' <summary>A text box, or for DropDownList and Combo a list of the column's values.</summary>
        Friend Sub Set_Filter_Cell(ByVal Col As GridEXColumn)
            Dim Index = Col.Column.Index
            If Col.FilterEditType = FilterEditType.TextBox Then
                Replace_Column(FilterBar, Index, New DataGridViewTextBoxColumn())
            Else
                Dim Values As New SortedSet(Of String)
                For Each R As DataRow In Data.Table.Rows
                    If Not IsDBNull(R(Index)) Then Values.Add(R(Index).ToString())
                Next
                Dim CB As New DataGridViewComboBoxColumn()
                CB.Items.Add("")
                For Each V In Values
                    CB.Items.Add(V)
                Next
                Replace_Column(FilterBar, Index, CB)
            End If
            Apply_Filter()
        End Sub

        ''' <summary>Shows only the rows that match every filled cell of the filter row.</summary>
        Private Sub Apply_Filter()
            If Data Is Nothing OrElse FilterBar.Rows.Count = 0 Then Return
            Dim Parts As New List(Of String)
            For Each Col In RootTable.Columns
                Dim V = FilterBar.Rows(0).Cells(Col.DataColumn.Ordinal).Value
                Dim S As String = If(V Is Nothing OrElse IsDBNull(V), "", V.ToString())
                If S = "" Then Continue For
                Dim F = "Convert([" & Col.Key.Replace("\", "\\").Replace("]", "\]") & "], 'System.String')"
                If Col.FilterEditType = FilterEditType.TextBox Then
                    Dim L As New Text.StringBuilder
                    For Each Ch As Char In S
                        L.Append(If("*%[]".IndexOf(Ch) >= 0, "[" & Ch & "]", If(Ch = "'"c, "''", Ch.ToString())))
                    Next
                    Parts.Add(F & " LIKE '%" & L.ToString() & "%'")
                Else
                    Parts.Add(F & " = '" & S.Replace("'", "''") & "'")
                End If
            Next
            Data.RowFilter = String.Join(" AND ", Parts)
            Style_Rows()
        End Sub

        Friend Sub Apply_Groups()
            If Data Is Nothing Then Return
            Dim Keys As New List(Of String)
            For Each G In RootTable.Groups
                Keys.Add("[" & G.Key.Replace("\", "\\").Replace("]", "\]") & "]")
            Next
            Data.Sort = String.Join(",", Keys)
            Style_Rows()
        End Sub

        ''' <summary>Row styles, group captions (in the row header of each group's first row) and totals.</summary>
        Friend Sub Style_Rows()
            Dim Group = If(RootTable.Groups.Count > 0, RootTable.Groups(0).DataColumn.Ordinal, -1)
            Dim Prev As Object = Nothing
            For Each R As DataGridViewRow In View.Rows
                Style_Row(R)
                If Group < 0 Then Continue For
                Dim V = CType(R.DataBoundItem, DataRowView)(Group)
                Dim First = R.Index = 0 OrElse Not Object.Equals(V, Prev)
                R.HeaderCell.Value = If(First, V.ToString(), Nothing)
                If First AndAlso R.Index > 0 Then View.Rows(R.Index - 1).DividerHeight = 2
                Prev = V
            Next
            Refresh_Totals()
        End Sub

        Private Sub Style_Row(ByVal R As DataGridViewRow)
            Dim D = TryCast(R.DataBoundItem, DataRowView)
            If D Is Nothing Then Return
            Dim Back = Color.Empty, Fore = Color.Empty
            For Each S In RootTable.RowStyles
                If S.Column < D.Row.Table.Columns.Count AndAlso S.Matches(D(S.Column)) Then
                    If Not S.BackColor.IsEmpty Then Back = S.BackColor
                    If Not S.ForeColor.IsEmpty Then Fore = S.ForeColor
                End If
            Next
            R.DefaultCellStyle.BackColor = Back : R.DefaultCellStyle.ForeColor = Fore
        End Sub

        ''' <summary>Fills the total row: the sum or the count of the shown rows, per column.</summary>
        Friend Sub Refresh_Totals()
            If Data Is Nothing OrElse TotalBar.Rows.Count = 0 Then TotalBar.Visible = False : Return
            Dim Any = False
            For Each Col In RootTable.Columns
                Dim I = Col.DataColumn.Ordinal
                Dim Cell = TotalBar.Rows(0).Cells(I)
                TotalBar.Columns(I).DefaultCellStyle.Format = Col.FormatString
                If Col.AggregateFunction = AggregateFunction.None Then Cell.Value = Nothing : Continue For
                Any = True
                Dim Sum As Decimal = 0, N As Integer = 0
                For Each D As DataRowView In Data
                    Dim V = D(I)
                    If V Is Nothing OrElse IsDBNull(V) Then Continue For
                    N += 1
                    If Not TypeOf V Is Boolean AndAlso IsNumeric(V) Then Sum += CDec(V)
                Next
                Cell.Value = If(Col.AggregateFunction = AggregateFunction.Sum, CObj(Sum), CObj(N))
            Next
            TotalBar.Visible = Any
        End Sub

        ''' <summary>Keeps the filter and total rows lined up with the grid's columns.</summary>
        Friend Sub Sync_Strips()
            For Each B In {FilterBar, TotalBar}
                B.RowHeadersVisible = View.RowHeadersVisible
                B.RowHeadersWidth = View.RowHeadersWidth
                For I = 0 To Math.Min(B.Columns.Count, View.Columns.Count) - 1
                    B.Columns(I).Width = View.Columns(I).Width
                    B.Columns(I).Visible = View.Columns(I).Visible
                Next
                Try
                    B.HorizontalScrollingOffset = View.HorizontalScrollingOffset
                Catch ex As ArgumentException
                End Try
            Next
        End Sub

        Private Sub View_CellValueChanged(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs)
            If e.RowIndex < 0 Then Return
            Style_Row(View.Rows(e.RowIndex))
            Refresh_Totals()
        End Sub

        ''' <summary>A click on the header of a selector column checks every shown row, or clears them all.</summary>
        Private Sub View_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs)
            Dim Col = RootTable.Columns(View.Columns(e.ColumnIndex).Name)
            If Col Is Nothing OrElse Not Col.ActAsSelector OrElse Not TypeOf Col.Column Is DataGridViewCheckBoxColumn Then Return
            View.EndEdit()
            Dim CB = CType(Col.Column, DataGridViewCheckBoxColumn)
            Dim All = True
            For Each R As DataGridViewRow In View.Rows
                If Not Is_Checked(R.Cells(e.ColumnIndex).Value) Then All = False
            Next
            For Each R As DataGridViewRow In View.Rows
                Dim D = CType(R.DataBoundItem, DataRowView)
                D(Col.Key) = If(All, If(CB.FalseValue, CObj(False)), If(CB.TrueValue, CObj(True)))
                D.EndEdit()
            Next
        End Sub

        Public Shared Function Is_Checked(ByVal V As Object) As Boolean
            If V Is Nothing OrElse IsDBNull(V) Then Return False
            If TypeOf V Is Boolean Then Return CBool(V)
            Return Val(V.ToString()) <> 0
        End Function
    End Class

    Public Class GridEXTable
        Public ReadOnly Property Columns As New GridEXColumnCollection
        Public ReadOnly Property Groups As GridEXGroupCollection
        Public ReadOnly Property RowStyles As GridEXRowStyleCollection

        Friend Sub New(ByVal Owner As GridEX)
            Groups = New GridEXGroupCollection(Owner)
            RowStyles = New GridEXRowStyleCollection(Owner)
        End Sub
    End Class

    Public Class GridEXColumnCollection
        Inherits Collection(Of GridEXColumn)

        Default Public Overloads ReadOnly Property Item(ByVal Key As String) As GridEXColumn
            Get
                For Each C In Me
                    If C.Key = Key Then Return C
                Next
                Return Nothing
            End Get
        End Property
    End Class

    ''' <summary>The columns the rows are grouped by; adding one sorts the rows on it.</summary>
    Public Class GridEXGroupCollection
        Inherits Collection(Of GridEXColumn)
        Private ReadOnly Owner As GridEX

        Friend Sub New(ByVal Owner As GridEX)
            Me.Owner = Owner
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As GridEXColumn)
            MyBase.InsertItem(index, item)
            Owner.Apply_Groups()
        End Sub
    End Class

    ''' <summary>Conditional row colours; the rows are restyled when one is added.</summary>
    Public Class GridEXRowStyleCollection
        Inherits Collection(Of GridEXRowStyle)
        Private ReadOnly Owner As GridEX

        Friend Sub New(ByVal Owner As GridEX)
            Me.Owner = Owner
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As GridEXRowStyle)
            MyBase.InsertItem(index, item)
            Owner.Style_Rows()
        End Sub
    End Class

    ''' <summary>Rows whose value in Column compares to Value by Operator get these colours.</summary>
    Public Class GridEXRowStyle
        Public ReadOnly Column As Integer, [Operator] As ConditionOperator, Value As Object
        Public ReadOnly BackColor As Color, ForeColor As Color

        Public Sub New(ByVal Column As Integer, ByVal [Operator] As ConditionOperator, ByVal Value As Object, ByVal BackColor As Color, ByVal ForeColor As Color)
            Me.Column = Column : Me.Operator = [Operator] : Me.Value = Value
            Me.BackColor = BackColor : Me.ForeColor = ForeColor
        End Sub

        Public Function Matches(ByVal V As Object) As Boolean
            If V Is Nothing OrElse IsDBNull(V) OrElse Value Is Nothing Then Return False
            Dim C As Integer
            If IsNumeric(V) AndAlso IsNumeric(Value) AndAlso Not TypeOf V Is Boolean Then
                C = CDec(V).CompareTo(CDec(Value))
            Else
                C = String.CompareOrdinal(V.ToString(), Value.ToString())
            End If
            Select Case [Operator]
                Case ConditionOperator.Equal : Return C = 0
                Case ConditionOperator.GreaterThan : Return C > 0
                Case Else : Return C < 0
            End Select
        End Function
    End Class

    Public Class GridEXColumn
        Private ReadOnly Owner As GridEX
        Public ReadOnly Property DataColumn As DataColumn
        Private _Type As ColumnType, _Filter As FilterEditType, _Aggregate As AggregateFunction, _Selector As Boolean

        Friend Sub New(ByVal Owner As GridEX, ByVal DataColumn As DataColumn)
            Me.Owner = Owner : Me.DataColumn = DataColumn
            If DataColumn.DataType Is GetType(Boolean) Then _Type = ColumnType.CheckBox
        End Sub

        Public ReadOnly Property Key As String
            Get
                Return DataColumn.ColumnName
            End Get
        End Property

        ''' <summary>The grid column that shows this column.</summary>
        Public ReadOnly Property Column As DataGridViewColumn
            Get
                Return Owner.View.Columns(DataColumn.Ordinal)
            End Get
        End Property

        Public Property Visible As Boolean
            Get
                Return Column.Visible
            End Get
            Set(ByVal value As Boolean)
                Column.Visible = value
                Owner.Sync_Strips()
            End Set
        End Property

        Public Property FormatString As String
            Get
                Return Column.DefaultCellStyle.Format
            End Get
            Set(ByVal value As String)
                Column.DefaultCellStyle.Format = value
                Owner.Refresh_Totals()
            End Set
        End Property

        Public Property AggregateFunction As AggregateFunction
            Get
                Return _Aggregate
            End Get
            Set(ByVal value As AggregateFunction)
                _Aggregate = value
                Owner.Refresh_Totals()
            End Set
        End Property

        Public Property ColumnType As ColumnType
            Get
                Return _Type
            End Get
            Set(ByVal value As ColumnType)
                _Type = value
                Owner.Set_Column_Type(Me)
            End Set
        End Property

        Public Property FilterEditType As FilterEditType
            Get
                Return _Filter
            End Get
            Set(ByVal value As FilterEditType)
                _Filter = value
                Owner.Set_Filter_Cell(Me)
            End Set
        End Property

        ''' <summary>A check box column whose checked rows are the chosen ones; its header checks them all.</summary>
        Public Property ActAsSelector As Boolean
            Get
                Return _Selector
            End Get
            Set(ByVal value As Boolean)
                _Selector = value
                Column.SortMode = If(value, DataGridViewColumnSortMode.NotSortable, DataGridViewColumnSortMode.Automatic)
            End Set
        End Property
    End Class

    Public Class GridEXFilterRow
        Private ReadOnly Owner As GridEX

        Friend Sub New(ByVal Owner As GridEX)
            Me.Owner = Owner
        End Sub

        Public ReadOnly Property Cells(ByVal Index As Integer) As GridEXFilterCell
            Get
                Return New GridEXFilterCell(Owner.RootTable.Columns(Index))
            End Get
        End Property
    End Class

    Public Class GridEXFilterCell
        Public ReadOnly Property Column As GridEXColumn

        Friend Sub New(ByVal Column As GridEXColumn)
            Me.Column = Column
        End Sub
    End Class

End Namespace

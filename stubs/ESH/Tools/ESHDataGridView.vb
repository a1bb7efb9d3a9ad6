' Stand-in for ESH.Tools.ESHDataGridView (the MSH list grid, also behind RALVELIN's
' RALVELINDataGridView): runs a query on xCon and shows it in a Janus GridEX stand-in, with a top
' strip for the search text and column, the archive (BGN) choice, the row count and the order.
Imports System.Data
Imports System.Data.SqlClient
Imports Janus.Windows.GridEX

Namespace ESH.Tools

    Public Class ESHDataGridView
        Inherits UserControl

        Public Event SMA()
        Public Event Active_Find_Changhe(ByVal SelectedIndex As Integer)
        Public Event BGN_SelectedIndexChanged(ByVal sender As Object, ByVal BGN As Integer)
        Public Event ORDER_SelectedIndexChanged(ByVal sender As Object, ByVal ORDER As Integer)

        Public ReadOnly Grid As New GridEX
        Public ReadOnly TXT_Find As New TextBox, CMB_Find As New ComboBox, BGN As New ComboBox, TOPCOUNT_List As New ComboBox
        Public ReadOnly Sort_ASC As New RadioButton, Sort_Desc As New RadioButton
        Private ReadOnly Tools As New FlowLayoutPanel, Lbl_Find As New Label, Cmd_Find As New Button

        ''' <summary>The connection Initialize runs its query on.</summary>
        Public Property xCon As SqlConnection
        ''' <summary>" ORDER BY col" appended to the next query; Sort_Desc adds DESC.</summary>
        Public Property Order_SQL As String = ""
        ''' <summary>Kept as the designers set it; the strip's tools show through their own Visible.</summary>
        Public Property Toolbar_Expand As Boolean
        Private _Style As Janus.Windows.GridEX.VisualStyle, _RowHeaders As InheritableBoolean = InheritableBoolean.True

        Public Sub New()
            Grid.Dock = DockStyle.Fill
            Tools.Dock = DockStyle.Top : Tools.AutoSize = True
            Lbl_Find.Text = "جستجو" : Lbl_Find.AutoSize = True : Lbl_Find.Margin = New Padding(3, 7, 3, 3)
            TXT_Find.Width = 160
            Cmd_Find.Text = "جستجو" : Cmd_Find.AutoSize = True
            For Each C In {CMB_Find, BGN, TOPCOUNT_List}
                C.DropDownStyle = ComboBoxStyle.DropDownList : C.Width = 120
            Next
            TOPCOUNT_List.Width = 70
            BGN.Items.AddRange(New Object() {"نمایش همه", "فعال", "بایگانی"})
            TOPCOUNT_List.Items.AddRange(New Object() {"همه", "100", "500", "1000"})
            TOPCOUNT_List.SelectedIndex = 0
            Sort_ASC.Text = "صعودی" : Sort_Desc.Text = "نزولی" : Sort_ASC.Checked = True
            For Each C As Control In {TOPCOUNT_List, Sort_ASC, Sort_Desc}
                C.Visible = False
            Next
            Sort_ASC.AutoSize = True : Sort_Desc.AutoSize = True
            Tools.Controls.AddRange(New Control() {Lbl_Find, TXT_Find, CMB_Find, Cmd_Find, BGN, TOPCOUNT_List, Sort_ASC, Sort_Desc})
            Controls.Add(Grid) : Controls.Add(Tools)

            AddHandler TXT_Find.KeyDown, AddressOf TXT_Find_KeyDown
            AddHandler Cmd_Find.Click, Sub() RaiseEvent SMA()
            AddHandler CMB_Find.SelectedIndexChanged, Sub() RaiseEvent Active_Find_Changhe(CMB_Find.SelectedIndex)
            AddHandler BGN.SelectionChangeCommitted, Sub() RaiseEvent BGN_SelectedIndexChanged(Me, BGN.SelectedIndex)
            AddHandler TOPCOUNT_List.SelectionChangeCommitted, AddressOf Order_Changed
            AddHandler Sort_ASC.Click, AddressOf Order_Changed
            AddHandler Sort_Desc.Click, AddressOf Order_Changed
            AddHandler Grid.View.KeyDown, AddressOf View_KeyDown
            AddHandler Grid.View.CellDoubleClick, Sub(s As Object, e As DataGridViewCellEventArgs) If e.RowIndex >= 0 Then OnDoubleClick(EventArgs.Empty)
            AddHandler Grid.View.Click, Sub() OnClick(EventArgs.Empty)
        End Sub

#Region "Strip"
        Private Sub TXT_Find_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
            If e.KeyCode <> Keys.Enter Then Return
            e.SuppressKeyPress = True
            RaiseEvent SMA()
        End Sub

        Private Sub Order_Changed(ByVal sender As Object, ByVal e As EventArgs)
            RaiseEvent ORDER_SelectedIndexChanged(Me, If(Sort_Desc.Checked, 1, 0))
        End Sub

        Public Property Find_text As String
            Get
                Return TXT_Find.Text
            End Get
            Set(ByVal value As String)
                TXT_Find.Text = value
            End Set
        End Property

        Public Property Find_Visible As Boolean
            Get
                Return TXT_Find.Visible
            End Get
            Set(ByVal value As Boolean)
                For Each C As Control In {Lbl_Find, TXT_Find, CMB_Find, Cmd_Find}
                    C.Visible = value
                Next
            End Set
        End Property

        Public Property Visible_Top_Tools As Boolean
            Get
                Return Tools.Visible
            End Get
            Set(ByVal value As Boolean)
                Tools.Visible = value
            End Set
        End Property

        ''' <summary>The chosen search column of CMB_Find.</summary>
        Public Property SelectedIndex As Integer
            Get
                Return CMB_Find.SelectedIndex
            End Get
            Set(ByVal value As Integer)
                If value < CMB_Find.Items.Count Then CMB_Find.SelectedIndex = value
            End Set
        End Property

        ''' <summary>The archive condition of the BGN choice: none for "show all" (0), else "= index".</summary>
        Public Function BGN_STR(ByVal BGN_Filter As String) As String
            If BGN.SelectedIndex <= 0 Then Return ""
            Return BGN_Filter & " = " & BGN.SelectedIndex & " "
        End Function
#End Region

#Region "Grid"
        ''' <summary>
        ''' Runs SQL on xCon (or shows xTable when one is given) and sets the money columns: the
        ''' indexes in Money_Columns, Money_Columns2 and Money_Columns3 get digit grouping and a sum
        ''' in the total row. Frozen keeps that many leading columns in place; -1 none. Col_Extra
        ''' is kept for the callers, who always leave it empty.
        ''' </summary>
        Public Sub Initialize(ByVal SQL As String, Optional ByVal IS_Money As Boolean = False, Optional ByVal Money_Columns As String = "",
                              Optional ByVal Money_Columns2 As String = "", Optional ByVal Col_Extra As String = "", Optional ByVal Frozen As Integer = -1,
                              Optional ByVal xTable As DataTable = Nothing, Optional ByVal Money_Columns3 As String = "")
            If xTable Is Nothing Then
                Dim Top As String = If(TOPCOUNT_List.SelectedIndex > 0, "TOP " & TOPCOUNT_List.Text & " ", "")
                SQL = SQL.Replace("XXTTOOPP", Top) & Order_SQL & If(Sort_Desc.Checked AndAlso Order_SQL <> "", " DESC", "")
                If xCon Is Nothing Then Throw New InvalidOperationException("ESHDataGridView: xCon is not set")
                xTable = New DataTable()
                Using Ad As New SqlDataAdapter(SQL, xCon)
                    Ad.Fill(xTable)
                End Using
            End If
            Grid.DataSource = xTable
            Grid.View.RowHeadersVisible = _RowHeaders <> InheritableBoolean.False
            If IS_Money Then
                For Each S In (Money_Columns & "," & Money_Columns2 & "," & Money_Columns3).Split(","c)
                    If S.Trim() <> "" AndAlso Val(S) < xTable.Columns.Count Then Format_Number(CInt(Val(S)), "Titr", AggregateFunction.Sum, Nothing)
                Next
            End If
            For I = 0 To Math.Min(Frozen, Grid.View.Columns.Count) - 1
                Grid.View.Columns(I).Frozen = True
            Next
        End Sub

        ''' <summary>Digit grouping (or Format) on column Col and the aggregate of its total cell. Titr is not used.</summary>
        Public Sub Format_Number(ByVal Col As Integer, ByVal Titr As String, ByVal Aggregate As AggregateFunction, Optional ByVal Format As String = Nothing)
            Columns(Col).FormatString = If(String.IsNullOrEmpty(Format), "#,##0", Format)
            Columns(Col).AggregateFunction = Aggregate
        End Sub

        ''' <summary>
        ''' Rows whose value in Col compares to Value1 by Op get BackColor and ForeColor (Nothing
        ''' leaves a colour as it is). The colours go on the whole row; Value2 and Col_Target are
        ''' kept for the callers, who pass 0 and the column itself.
        ''' </summary>
        Public Sub Row_Style(ByVal Col As Integer, ByVal Op As ConditionOperator, ByVal Value1 As Object, ByVal Value2 As Object, ByVal Col_Target As Integer,
                             ByVal BackColor As Color, Optional ByVal ForeColor As Color = Nothing)
            Grid.RootTable.RowStyles.Add(New GridEXRowStyle(Col, Op, Value1, BackColor, ForeColor))
        End Sub

        ''' <summary>Each column fitted to its contents, at most 300 pixels.</summary>
        Public Sub Format_Auto()
            For Each C As DataGridViewColumn In Grid.View.Columns
                Grid.View.AutoResizeColumn(C.Index, DataGridViewAutoSizeColumnMode.AllCells)
                If C.Width > 300 Then C.Width = 300
            Next
        End Sub

        ''' <summary>Widths in column order, e.g. "50,70,150"; empty or 0 leaves a column as it is.</summary>
        Public Sub Resize_Grid(ByVal Widths As String, ByVal xExtra As String)
            If Widths Is Nothing Then Return
            Dim W = Widths.Split(","c)
            For I = 0 To Math.Min(W.Length, Grid.View.Columns.Count) - 1
                If Val(W(I)) > 0 Then Grid.View.Columns(I).Width = CInt(Val(W(I)))
            Next
        End Sub

        Public Function Columns(ByVal Index As Object) As GridEXColumn
            If TypeOf Index Is String Then Return Grid.RootTable.Columns(CStr(Index))
            Return Grid.RootTable.Columns(CInt(Index))
        End Function

        Public Property [ReadOnly](ByVal Col As Integer) As Boolean
            Get
                Return Grid.View.Columns(Col).ReadOnly
            End Get
            Set(ByVal value As Boolean)
                Grid.View.Columns(Col).ReadOnly = value
            End Set
        End Property

        Public Property DataSource As Object
            Get
                Return Grid.DataSource
            End Get
            Set(ByVal value As Object)
                Grid.DataSource = value
            End Set
        End Property

        Public ReadOnly Property RowCount As Integer
            Get
                Return Grid.View.Rows.Count
            End Get
        End Property

        ''' <summary>The shown rows, in the order shown.</summary>
        Public ReadOnly Property Rows As DataRow()
            Get
                Dim L As New List(Of DataRow)
                For Each R As DataGridViewRow In Grid.View.Rows
                    L.Add(CType(R.DataBoundItem, DataRowView).Row)
                Next
                Return L.ToArray()
            End Get
        End Property

        Public Property CurrentRowIndex As Integer
            Get
                Return Grid.Row
            End Get
            Set(ByVal value As Integer)
                Grid.Row = value
            End Set
        End Property

        Public ReadOnly Property CurrentDataRow As DataRow
            Get
                Dim R = Grid.View.CurrentRow
                Dim D = If(R Is Nothing, Nothing, TryCast(R.DataBoundItem, DataRowView))
                Return If(D Is Nothing, Nothing, D.Row)
            End Get
        End Property

        Public Function CurrentValue(ByVal Index As Object) As Object
            Dim R = CurrentDataRow
            If R Is Nothing Then Return Nothing
            If TypeOf Index Is String Then Return R(CStr(Index))
            Return R(CInt(Index))
        End Function

        ''' <summary>The rows checked in the selector column (the ActAsSelector one, else the first check box column).</summary>
        Private Function Checked_Rows() As List(Of DataRowView)
            Dim L As New List(Of DataRowView)
            Dim Sel As GridEXColumn = Nothing
            For Each C In Grid.RootTable.Columns
                If C.ColumnType = ColumnType.CheckBox AndAlso (Sel Is Nothing OrElse (C.ActAsSelector And Not Sel.ActAsSelector)) Then Sel = C
            Next
            If Sel Is Nothing Then Return L
            Grid.View.EndEdit()
            For Each R As DataGridViewRow In Grid.View.Rows
                Dim D = CType(R.DataBoundItem, DataRowView)
                If GridEX.Is_Checked(D(Sel.Key)) Then L.Add(D)
            Next
            Return L
        End Function

        ''' <summary>The values of column Col_Name in the checked rows, as "1,2,3" for an IN list; Nothing when none.</summary>
        Public Function GetCheckedInGrid(ByVal Col_Name As String, ByRef Count As Long) As String
            Dim L As New List(Of String)
            For Each D In Checked_Rows()
                Dim V = D(Col_Name)
                L.Add(If(TypeOf V Is String, "'" & CStr(V).Replace("'", "''") & "'", Convert.ToString(V, Globalization.CultureInfo.InvariantCulture)))
            Next
            Count = L.Count
            Return If(L.Count = 0, Nothing, String.Join(",", L))
        End Function

        Public Function GetCheckedInGrid_SUM(ByVal Col_Name As String, ByRef Count As Long) As Double
            Dim Sum As Double = 0
            Dim L = Checked_Rows()
            For Each D In L
                If Not IsDBNull(D(Col_Name)) Then Sum += Val(Convert.ToString(D(Col_Name), Globalization.CultureInfo.InvariantCulture))
            Next
            Count = L.Count
            Return Sum
        End Function

        Public Property RowHeaders As InheritableBoolean
            Get
                Return _RowHeaders
            End Get
            Set(ByVal value As InheritableBoolean)
                _RowHeaders = value
                Grid.View.RowHeadersVisible = value <> InheritableBoolean.False
            End Set
        End Property

        ''' <summary>Office2003 and Office2007 give the column headers their own colours.</summary>
        Public Property VisualStyle As Janus.Windows.GridEX.VisualStyle
            Get
                Return _Style
            End Get
            Set(ByVal value As Janus.Windows.GridEX.VisualStyle)
                _Style = value
                Grid.View.EnableHeadersVisualStyles = value = Janus.Windows.GridEX.VisualStyle.Standard
                Grid.View.ColumnHeadersDefaultCellStyle.BackColor = If(value = Janus.Windows.GridEX.VisualStyle.Office2003, Color.FromArgb(&HC3, &HDA, &HF9), Color.FromArgb(&HDD, &HE4, &HEE))
            End Set
        End Property

        Private Sub View_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
            OnKeyDown(e)
            ' Enter acts on the current row, so it must not move to the next one.
            If e.KeyCode = Keys.Enter Then e.Handled = True
        End Sub

        Protected Overrides Sub OnContextMenuStripChanged(ByVal e As EventArgs)
            MyBase.OnContextMenuStripChanged(e)
            Grid.View.ContextMenuStrip = ContextMenuStrip
        End Sub
#End Region

    End Class

End Namespace

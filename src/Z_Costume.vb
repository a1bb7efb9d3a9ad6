Imports System.Windows.Forms

''' <summary>
''' The boxes of the user's own columns of a table (Name_Table, columns as Cls_Custome lists them). On
''' an entry form they are loaded (L_Data), checked and saved with the record through S_Update,
''' S_Insert and Save_Data; on a report form (Z_Costume_Load(True)) they are the report's filters.
''' </summary>
Public Class Z_Costume

    Private Class Field
        Public Column As String
        Public Type As Type
        Public Box As Control
    End Class

    Private ReadOnly Fields As New List(Of Field)

    Public Property Name_Table As String
    ''' <summary>The columns' source; the program's xCls_Custome when not set.</summary>
    Public Property xCls_Custome As Cls_Custome

    ''' <summary>Makes a box for each own column of Name_Table; with IS_Report they are filters (a tick box can stay undecided).</summary>
    Public Sub Z_Costume_Load(ByVal IS_Report As Boolean)
        Controls.Clear()
        Fields.Clear()
        If String.IsNullOrEmpty(Name_Table) Then Exit Sub
        Dim Cols As List(Of String()) = If(xCls_Custome, MDL_Custome.xCls_Custome).Columns(FindForm(), Name_Table)
        If Cols.Count = 0 Then Exit Sub
        Dim Names As New List(Of String)
        For Each Col As String() In Cols
            Names.Add(Col(0))
        Next
        ' The columns' types come from the table itself.
        Dim DT As New DataTable
        If Not E_Data.Open_Data(FindForm(), DT, "SELECT TOP 0 " & String.Join(",", Names) & " FROM " & Name_Table, True) Then Exit Sub
        For i As Integer = 0 To Cols.Count - 1
            Dim F As New Field With {.Column = Cols(i)(0), .Type = DT.Columns(i).DataType}
            If F.Type Is GetType(Boolean) Then
                F.Box = New CheckBox With {.ThreeState = IS_Report, .CheckState = If(IS_Report, CheckState.Indeterminate, CheckState.Unchecked)}
            Else
                F.Box = New TextBox
            End If
            F.Box.Name = "Z_" & F.Column
            F.Box.SetBounds(10, 5 + i * 36, Math.Max(Width - 190, 100), 30)
            F.Box.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
            Dim Lbl As New Label With {.Text = Cols(i)(1) & ":", .TextAlign = ContentAlignment.MiddleRight, .Anchor = AnchorStyles.Top Or AnchorStyles.Right}
            Lbl.SetBounds(Width - 175, 5 + i * 36, 160, 30)
            Controls.Add(Lbl)
            Controls.Add(F.Box)
            Fields.Add(F)
        Next
    End Sub

    ''' <summary>The first row of a DataRow, DataTable or DataSet; Nothing when there is none.</summary>
    Friend Shared Function First_Row(ByVal Data As Object) As DataRow
        If TypeOf Data Is DataSet AndAlso CType(Data, DataSet).Tables.Count > 0 Then Data = CType(Data, DataSet).Tables(0)
        If TypeOf Data Is DataTable AndAlso CType(Data, DataTable).Rows.Count > 0 Then Return CType(Data, DataTable).Rows(0)
        Return TryCast(Data, DataRow)
    End Function

    ''' <summary>Shows the own columns of the record in Data (a DataRow, DataTable or DataSet).</summary>
    Public Sub L_Data(ByVal Data As Object)
        Dim Row As DataRow = First_Row(Data)
        If Row Is Nothing Then Exit Sub
        For Each F As Field In Fields
            If Not Row.Table.Columns.Contains(F.Column) Then Continue For
            Dim V As Object = Row(F.Column)
            If TypeOf F.Box Is CheckBox Then
                CType(F.Box, CheckBox).Checked = Not IsDBNull(V) AndAlso CBool(V)
            Else
                F.Box.Text = Convert.ToString(E_Public.Null_Load(V))
            End If
        Next
    End Sub

    Private Shared Function IS_Number(ByVal T As Type) As Boolean
        Return T Is GetType(Byte) OrElse T Is GetType(Short) OrElse T Is GetType(Integer) OrElse T Is GetType(Long) OrElse
               T Is GetType(Decimal) OrElse T Is GetType(Double) OrElse T Is GetType(Single)
    End Function

    ''' <summary>False (and the user is told) when a number column holds no number.</summary>
    Public Function Check_Validate() As Boolean
        For Each F As Field In Fields
            If IS_Number(F.Type) AndAlso F.Box.Text.Trim <> "" AndAlso Not IsNumeric(F.Box.Text) Then
                E_Error.MDL_MsgBox("مقدار " & F.Column & " باید عدد باشد", ESH.Error.ESH_Error.Noe_Msgbox.Warning, "")
                F.Box.Focus()
                Return False
            End If
        Next
        Return True
    End Function

    ''' <summary>", Col1 = @Col1, ..." for an UPDATE of the record.</summary>
    Public Function S_Update() As String
        Dim S As String = ""
        For Each F As Field In Fields
            S &= ", " & F.Column & " = @" & F.Column
        Next
        Return S & " "
    End Function

    ''' <summary>", Col1, ..." (IS_Column) or ", @Col1, ..." for an INSERT of the record.</summary>
    Public Function S_Insert(Optional ByVal IS_Column As Boolean = True) As String
        Dim S As String = ""
        For Each F As Field In Fields
            S &= ", " & If(IS_Column, "", "@") & F.Column
        Next
        Return S & " "
    End Function

    ''' <summary>Adds the values of the own columns to the save's parameters (an empty box as NULL).</summary>
    Public Sub Save_Data(ByVal Params As Object)
        For Each F As Field In Fields
            If TypeOf F.Box Is CheckBox Then
                Params.Add("@" & F.Column, SqlDbType.Bit, CType(F.Box, CheckBox).Checked, False, 0)
            ElseIf IS_Number(F.Type) Then
                Params.Add("@" & F.Column, SqlDbType.Decimal, If(F.Box.Text.Trim = "", Nothing, CObj(F.Box.Text)), True, 0)
            Else
                Params.Add("@" & F.Column, SqlDbType.NVarChar, If(F.Box.Text = "", Nothing, F.Box.Text), True, 0)
            End If
        Next
    End Sub

    ''' <summary>The report's conditions on the filled boxes: text contained, a number equal, a tick decided.</summary>
    Public Function SQL_Report() As String
        Dim S As String = ""
        For Each F As Field In Fields
            Dim Col As String = " AND " & Name_Table & "." & F.Column
            If TypeOf F.Box Is CheckBox Then
                Dim CHB As CheckBox = CType(F.Box, CheckBox)
                If CHB.CheckState <> CheckState.Indeterminate Then S &= Col & " = " & If(CHB.Checked, 1, 0)
            ElseIf F.Box.Text.Trim <> "" Then
                If IS_Number(F.Type) Then
                    S &= Col & " = " & Val(F.Box.Text).ToString(Globalization.CultureInfo.InvariantCulture)
                Else
                    S &= Col & " LIKE N'%" & F.Box.Text.Trim.Replace("'", "''") & "%'"
                End If
            End If
        Next
        Return S & " "
    End Function

End Class

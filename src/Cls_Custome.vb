Imports System.Text.RegularExpressions

''' <summary>
''' The user's own columns of the program's tables. S_Costume_MSH keeps, for a table (Name_Table),
''' those columns as a select list, ",Col1 AS [عنوان 1],Col2 AS [عنوان 2]": the lists of Frm_MSH,
''' the reports (Z_Custume_Report) and the entry boxes of Z_Costume all read it.
''' </summary>
Public Class Cls_Custome

    ''' <summary>The select list of the table's own columns, starting with a comma; "" when it has none.</summary>
    Public Function Z_Custume_Report(ByVal Meform As Object, ByVal Name_Table As String) As String
        Dim DT As New DataTable
        Dim P As New ESH.Data.Databank.ESH_ParametrCollection
        P.Add("@Name_Table", SqlDbType.VarChar, Name_Table)
        If Not E_Data.Open_Data(Meform, DT, "SELECT SQL_Column FROM S_Costume_MSH WHERE Name_Table = @Name_Table", P.Params, False) OrElse DT.Rows.Count = 0 Then Return ""
        Dim S As String = Convert.ToString(E_Public.Null_Load(DT.Rows(0)(0))).Trim
        If S = "" Then Return ""
        If Not S.StartsWith(",") Then S = "," & S
        Return " " & S & " "
    End Function

    ''' <summary>The table's own columns that are plain columns: {column, caption} pairs.</summary>
    Public Function Columns(ByVal Meform As Object, ByVal Name_Table As String) As List(Of String())
        Dim L As New List(Of String())
        For Each Item As String In Z_Custume_Report(Meform, Name_Table).Split(","c)
            Dim M As Match = Regex.Match(Item.Trim, "^\[?(\w+)\]?\s+(?:AS\s+)?\[([^\]]+)\]$", RegexOptions.IgnoreCase)
            If M.Success Then L.Add(New String() {M.Groups(1).Value, M.Groups(2).Value})
        Next
        Return L
    End Function

End Class

Public Module MDL_Custome
    ''' <summary>The program's Cls_Custome, which the report routines ask for the tables' own columns.</summary>
    Public xCls_Custome As New Cls_Custome
End Module

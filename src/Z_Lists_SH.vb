Imports System.Windows.Forms

''' <summary>
''' The people of one kind (donors, needy, contacts) listed for a record such as a meeting or a class.
''' They are added and removed in a temporary copy of the record's detail rows (the form makes it), and
''' Merg_SQL writes the copy back into the detail table when the record is saved.
''' </summary>
Public Class Z_Lists_SH

    Private Name_Master As String
    Private Table_DTL As String
    Private Table_TMP As String
    ''' <summary>The detail column that also keeps the name (Name_MA for Code_MA), when the table has one.</summary>
    Private Name_Col As String

    ''' <summary>
    ''' The kind listed, the master's code column (its value is the @ parameter of the save), the
    ''' detail table, its temporary copy, and whether the picker keeps to the user's branch.
    ''' </summary>
    Public Sub Set_New(ByVal Noe As Z_SH.Noe_SMA, ByVal Name_Master As String, ByVal Table_DTL As String, ByVal Table_TMP As String, ByVal IS_Shobe_Filter As Boolean)
        Me.Name_Master = Name_Master
        Me.Table_DTL = Table_DTL
        Me.Table_TMP = Table_TMP
        Z_Item.Noe_Form = Noe
        Z_Item.IS_Shobe_Filter = IS_Shobe_Filter
        Select Case Noe
            Case Z_SH.Noe_SMA.K_Khayer : Z_Item.Caption = "خیر:"
            Case Z_SH.Noe_SMA.M_Afrad : Z_Item.Caption = "مددجو:"
            Case Z_SH.Noe_SMA.AN_Contact : Z_Item.Caption = "مخاطب:"
        End Select
        Dim DT As New DataTable
        Name_Col = Nothing
        If E_Data.Open_Data(FindForm(), DT, "SELECT TOP 0 * FROM " & Table_TMP, False) AndAlso DT.Columns.Contains("Name_" & Mid(Z_Item.Name_Code, 6)) Then Name_Col = "Name_" & Mid(Z_Item.Name_Code, 6)
    End Sub

    ''' <summary>Lists the people of the kind in the temporary copy.</summary>
    Public Sub SMA()
        If String.IsNullOrEmpty(Table_TMP) Then Exit Sub
        Dim Col As String = Z_Item.Name_Code
        E_Data.SMA(FindForm(), DGW, "SELECT T." & Col & " AS [کد], (SELECT TOP 1 " & Z_Item.Name_Name & " FROM " & Z_Item.Name_Table & " N WHERE N." & Col & " = T." & Col & ") AS [نام] FROM " & Table_TMP & " T WHERE T." & Col & " > 0 ORDER BY T." & Col)
    End Sub

    ''' <summary>
    ''' The SQL that makes the detail rows of the kind for the saved record (@ and the master column, and
    ''' @STID, the record's code before the save) those of the copy; the other columns of the rows kept stay.
    ''' </summary>
    Public Function Merg_SQL() As String
        Dim Col As String = Z_Item.Name_Code
        Dim M As String = "@" & Name_Master
        Dim Cols As String = Col & If(Name_Col Is Nothing, "", ", " & Name_Col)
        Return "DELETE FROM " & Table_DTL & " WHERE " & Name_Master & " IN (@STID, " & M & ") AND " & Col & " > 0 AND " & Col & " NOT IN (SELECT " & Col & " FROM " & Table_TMP & " WHERE " & Col & " > 0); " &
               "UPDATE " & Table_DTL & " SET " & Name_Master & " = " & M & " WHERE " & Name_Master & " = @STID AND " & Col & " > 0; " &
               "INSERT INTO " & Table_DTL & " (" & Name_Master & ", " & Cols & ") SELECT " & M & ", " & Cols & " FROM " & Table_TMP & " WHERE " & Col & " > 0 AND " & Col & " NOT IN (SELECT " & Col & " FROM " & Table_DTL & " WHERE " & Name_Master & " = " & M & " AND " & Col & " > 0)"
    End Function

    Private Sub cmdAdd_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdAdd.Click
        If String.IsNullOrEmpty(Table_TMP) OrElse Not Z_Item.Check_Validate() Then Exit Sub
        Dim Col As String = Z_Item.Name_Code
        Dim P As New ESH.Data.Databank.ESH_ParametrCollection
        P.Add("@Code", SqlDbType.BigInt, Z_Item.Val_ID())
        P.Add("@Name", SqlDbType.NVarChar, Z_Item.Text)
        If Not E_Data.ExecuteNonquery(FindForm(), "INSERT INTO " & Table_TMP & " (" & Col & If(Name_Col Is Nothing, "", ", " & Name_Col) & ") SELECT @Code" & If(Name_Col Is Nothing, "", ", @Name") &
                                      " WHERE NOT EXISTS (SELECT " & Col & " FROM " & Table_TMP & " WHERE " & Col & " = @Code)", CommandType.Text, P.Params, True) Then Exit Sub
        Z_Item.Clear()
        SMA()
        Z_Item.Focus()
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdDelete.Click
        If DGW.CurrentRow Is Nothing OrElse String.IsNullOrEmpty(Table_TMP) Then Exit Sub
        Dim P As New ESH.Data.Databank.ESH_ParametrCollection
        P.Add("@Code", SqlDbType.BigInt, DGW.CurrentRow.Cells(0).Value)
        If E_Data.ExecuteNonquery(FindForm(), "DELETE FROM " & Table_TMP & " WHERE " & Z_Item.Name_Code & " = @Code", CommandType.Text, P.Params, True) Then SMA()
    End Sub

    Private Sub Z_Item_Z_KeyLost(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles Z_Item.Z_KeyLost
        cmdAdd_Click(cmdAdd, e)
    End Sub

End Class

' Stand-in for the maker's ESH.Tools.frm_Import_Excell: takes the rows of an Excel sheet (.xlsx, first sheet, or a .csv)
' whose first row names columns of a table of the program's database, and inserts them into that table in one
' transaction; the import is recorded in User_Opr under the user's code and date.
Imports System.IO
Imports System.Xml.Linq
Imports Ionic.Zip

Namespace ESH.Tools

    Public Class frm_Import_Excell
        Inherits System.Windows.Forms.Form

        Private ReadOnly Code_User As Long
        Private ReadOnly MeDate As String
        Private ReadOnly CMB_Table As New System.Windows.Forms.ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Width = 220}
        Private ReadOnly Grid As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .RightToLeft = RightToLeft.No}
        Private ReadOnly lblState As New Label With {.Dock = DockStyle.Bottom, .Height = 24}
        Private Sheet As DataTable

        Public Sub New(ByVal Code_User As Long, ByVal MeDate As String)
            Me.Code_User = Code_User
            Me.MeDate = MeDate
            Name = "Frm_Import_Excell"
            Text = "دریافت از روی اکسل"
            RightToLeft = RightToLeft.Yes
            RightToLeftLayout = True
            StartPosition = FormStartPosition.CenterParent
            Size = New Size(900, 600)
            Dim Bar As New FlowLayoutPanel With {.Dock = DockStyle.Top, .Height = 36}
            Dim Cmd_File As New Button With {.Text = "انتخاب فایل", .AutoSize = True}
            Dim Cmd_Import As New Button With {.Text = "دریافت", .AutoSize = True}
            Bar.Controls.AddRange(New Control() {Cmd_File, New Label With {.Text = "جدول:", .AutoSize = True, .Padding = New Padding(0, 6, 0, 0)}, CMB_Table, Cmd_Import})
            AddHandler Cmd_File.Click, AddressOf Cmd_File_Click
            AddHandler Cmd_Import.Click, AddressOf Cmd_Import_Click
            Controls.Add(Grid)
            Controls.Add(lblState)
            Controls.Add(Bar)
            AddHandler Load, Sub()
                                 For Each R As DataRow In Z_Table(Me, "SELECT name FROM sys.tables ORDER BY name").Rows
                                     CMB_Table.Items.Add(R(0).ToString)
                                 Next
                             End Sub
        End Sub

        Private Sub Cmd_File_Click(ByVal sender As Object, ByVal e As EventArgs)
            Using Dlg As New OpenFileDialog With {.Filter = "Excel|*.xlsx;*.csv"}
                If Dlg.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
                Try
                    Sheet = Read_Sheet(Dlg.FileName)
                    Grid.DataSource = Sheet
                    lblState.Text = Sheet.Rows.Count & " سطر و " & Sheet.Columns.Count & " ستون خوانده شد"
                Catch ex As Exception
                    Z_Msg("فایل خوانده نشد (فقط xlsx و csv)" & vbCrLf & ex.Message, ESH.Error.ESH_Error.Noe_Msgbox.Warning)
                End Try
            End Using
        End Sub

        ''' <summary>The sheet as a table: its first row gives the column names.</summary>
        Friend Shared Function Read_Sheet(ByVal File_Name As String) As DataTable
            Dim Rows As List(Of List(Of String))
            If Path.GetExtension(File_Name).ToLowerInvariant = ".csv" Then
                Rows = File.ReadAllLines(File_Name).Where(Function(L) L.Trim <> "").Select(Function(L) Z_Csv(L)).ToList
            Else
                Rows = Z_Xlsx(File_Name)
            End If
            Dim T As New DataTable
            If Rows.Count = 0 Then Return T
            For Each H As String In Rows(0)
                Dim Col As String = If(H.Trim = "", "F" & (T.Columns.Count + 1), H.Trim)
                While T.Columns.Contains(Col) : Col &= "_" : End While
                T.Columns.Add(Col)
            Next
            For Each R As List(Of String) In Rows.Skip(1)
                T.Rows.Add(R.Take(T.Columns.Count).Cast(Of Object).ToArray)
            Next
            Return T
        End Function

        ''' <summary>The cells of a CSV line (comma, semicolon or tab; quotes with "" inside).</summary>
        Private Shared Function Z_Csv(ByVal Line As String) As List(Of String)
            Dim Sep As Char = If(Line.Contains(vbTab), ControlChars.Tab, If(Line.Contains(";") AndAlso Not Line.Contains(","), ";"c, ","c))
            Dim Cells As New List(Of String), Cell As New System.Text.StringBuilder, Quoted As Boolean
            For i As Integer = 0 To Line.Length - 1
                Dim C As Char = Line(i)
                If C = """"c Then
                    If Quoted AndAlso i + 1 < Line.Length AndAlso Line(i + 1) = """"c Then Cell.Append(C) : i += 1 Else Quoted = Not Quoted
                ElseIf C = Sep AndAlso Not Quoted Then
                    Cells.Add(Cell.ToString) : Cell.Clear()
                Else
                    Cell.Append(C)
                End If
            Next
            Cells.Add(Cell.ToString)
            Return Cells
        End Function

        ''' <summary>The rows of the first sheet of an .xlsx (a zip of XML parts), each cell's text in its column.</summary>
        Private Shared Function Z_Xlsx(ByVal File_Name As String) As List(Of List(Of String))
            Dim X As XNamespace = "http://schemas.openxmlformats.org/spreadsheetml/2006/main"
            Dim R_NS As XNamespace = "http://schemas.openxmlformats.org/officeDocument/2006/relationships"
            Dim Rows As New List(Of List(Of String))
            Using Z As ZipFile = ZipFile.Read(File_Name)
                Dim Part = Function(Name As String) As XDocument
                               If Not Z.ContainsEntry(Name) Then Return Nothing
                               Using Ms As New MemoryStream
                                   Z(Name).Extract(Ms)
                                   Ms.Position = 0
                                   Return XDocument.Load(Ms)
                               End Using
                           End Function
                Dim Shared_Str As New List(Of String)
                Dim SS As XDocument = Part("xl/sharedStrings.xml")
                If SS IsNot Nothing Then Shared_Str = SS.Root.Elements(X + "si").Select(Function(si) String.Concat(si.Descendants(X + "t").Select(Function(t) t.Value))).ToList
                Dim First_Id As String = Part("xl/workbook.xml").Root.Element(X + "sheets").Elements(X + "sheet").First.Attribute(R_NS + "id").Value
                Dim Target As String = Part("xl/_rels/workbook.xml.rels").Root.Elements.First(Function(r) r.Attribute("Id").Value = First_Id).Attribute("Target").Value
                Dim Sheet_Doc As XDocument = Part(If(Target.StartsWith("/"), Target.Substring(1), "xl/" & Target))
                For Each Row As XElement In Sheet_Doc.Descendants(X + "row")
                    Dim Cells As New List(Of String)
                    For Each C As XElement In Row.Elements(X + "c")
                        Dim Ref As String = If(C.Attribute("r")?.Value, "")
                        Dim Col As Integer = 0
                        For Each Ch As Char In Ref.TakeWhile(Function(k) Char.IsLetter(k))
                            Col = Col * 26 + (AscW(Char.ToUpperInvariant(Ch)) - 64)
                        Next
                        If Col = 0 Then Col = Cells.Count + 1
                        While Cells.Count < Col : Cells.Add("") : End While
                        Dim V As String = If(C.Element(X + "v")?.Value, String.Concat(C.Descendants(X + "t").Select(Function(t) t.Value)))
                        If C.Attribute("t")?.Value = "s" Then V = Shared_Str(CInt(V))
                        Cells(Col - 1) = V
                    Next
                    Rows.Add(Cells)
                Next
            End Using
            Return Rows
        End Function

        ''' <summary>Inserts the sheet's rows into the chosen table: the sheet's columns that the table has, and the user's
        ''' code in Code_User when the table has it and the sheet doesn't.</summary>
        Private Sub Cmd_Import_Click(ByVal sender As Object, ByVal e As EventArgs)
            If Sheet Is Nothing OrElse Sheet.Rows.Count = 0 Then Z_Msg("ابتدا فایل را انتخاب کنید", ESH.Error.ESH_Error.Noe_Msgbox.Warning) : Exit Sub
            If CMB_Table.SelectedIndex < 0 Then Z_Msg("جدول را انتخاب کنید", ESH.Error.ESH_Error.Noe_Msgbox.Warning) : Exit Sub
            Dim Table As String = CMB_Table.Text
            Dim Target As DataTable = Z_Table(Me, "SELECT TOP 0 * FROM [" & Table.Replace("]", "]]") & "]")
            Dim Cols As New List(Of String)
            For Each C As DataColumn In Sheet.Columns
                If Target.Columns.Contains(C.ColumnName) Then Cols.Add(C.ColumnName)
            Next
            If Cols.Count = 0 Then Z_Msg("هیچ ستونی از فایل با ستونهای جدول " & Table & " هم نام نیست", ESH.Error.ESH_Error.Noe_Msgbox.Warning) : Exit Sub
            Dim Add_User As Boolean = Target.Columns.Contains("Code_User") AndAlso Not Cols.Contains("Code_User", StringComparer.OrdinalIgnoreCase)
            Dim Names As New List(Of String)(Cols.Select(Function(c) "[" & Target.Columns(c).ColumnName & "]"))
            Dim Vals As New List(Of String)(Cols.Select(Function(c, i) "@P" & i))
            If Add_User Then Names.Add("Code_User") : Vals.Add("@Code_User")
            Dim Sql As String = "INSERT INTO [" & Table.Replace("]", "]]") & "] (" & String.Join(", ", Names) & ") VALUES (" & String.Join(", ", Vals) & ")"
            If Not E_Data.Begin_Transaction("Import_Excell") Then Exit Sub
            Dim Done As Integer = 0
            For Each R As DataRow In Sheet.Rows
                Dim P As New List(Of Object)
                For i As Integer = 0 To Cols.Count - 1
                    P.Add("@P" & i)
                    P.Add(If(Convert.ToString(R(Cols(i))) = "", DBNull.Value, R(Cols(i))))
                Next
                If Add_User Then P.Add("@Code_User") : P.Add(Code_User)
                If Not Z_Run(Me, Sql, P.ToArray) Then
                    E_Data.RollBack_Transaction(Me, "Import_Excell")
                    lblState.Text = "دریافت در سطر " & (Done + 2) & " متوقف شد؛ هیچ سطری ثبت نشد"
                    Exit Sub
                End If
                Done += 1
            Next
            If Not E_Data.Commit_Transaction("Import_Excell") Then Exit Sub
            Z_Log(Code_User, MeDate, "-100", "دریافت " & Done & " سطر از اکسل در جدول " & Table, ESH.Public.User.ZS_User_Log.Save)
            lblState.Text = Done & " سطر در جدول " & Table & " ثبت شد (ستونها: " & String.Join("، ", Cols) & ")"
            Z_Msg(lblState.Text)
        End Sub

    End Class

End Namespace

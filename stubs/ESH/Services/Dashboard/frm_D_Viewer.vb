' Stand-in for the maker's ESH.Dashboard.frm_D_Viewer: a plain viewer of dashboard data, a tab a table with its rows
' and the totals of its number columns. The dashboard server is a plain stand-in: a dashboard folder holds one .sql
' file a dashboard item (its name the item's title, its text the query), run on the given server connection.
Imports System.Data.SqlClient
Imports System.IO

Namespace ESH.Dashboard

    Public Class frm_D_Viewer
        Inherits Form

        Private ReadOnly Tabs As New TabControl With {.Dock = DockStyle.Fill, .RightToLeftLayout = True}

        Private Sub Z_Setup()
            Name = "frm_D_Viewer" : Text = "داشبورد" : RightToLeft = RightToLeft.Yes : RightToLeftLayout = True
            Size = New Size(900, 600) : StartPosition = FormStartPosition.CenterScreen
            Controls.Add(Tabs)
        End Sub

        ''' <summary>Shows every table of a data set.</summary>
        Public Sub New(ByVal Data As DataSet)
            Z_Setup()
            For Each T As DataTable In Data.Tables
                Z_Add(T.TableName, T)
            Next
            If Data.Tables.Count = 0 Then Z_Note("داده ای برای نمایش نیست")
        End Sub

        ''' <summary>Runs each .sql file of the folder on the server of Con and shows what it returns.</summary>
        Public Sub New(ByVal Folder As String, ByVal Con As ESH.Public.Poblic.SQL_Conn)
            Z_Setup()
            Folder = If(Folder, "").Replace("\"c, Path.DirectorySeparatorChar)
            Dim Files As String() = If(Directory.Exists(Folder), Directory.GetFiles(Folder, "*.sql").OrderBy(Function(F) F).ToArray, New String() {})
            If Files.Length = 0 Then Z_Note("داشبوردی در پوشه " & Folder & " تعریف نشده است") : Exit Sub
            Dim B As New SqlConnectionStringBuilder With {.DataSource = Con.db_Server, .InitialCatalog = Con.db_Database, .UserID = If(Con.db_Username, ""),
                                                          .Password = If(Con.db_Pass, ""), .Pooling = False}
            Try
                Using C As New SqlConnection(B.ConnectionString)
                    C.Open()
                    For Each F In Files
                        Dim T As New DataTable(Path.GetFileNameWithoutExtension(F))
                        Try
                            Using Ad As New SqlDataAdapter(File.ReadAllText(F), C)
                                Ad.Fill(T)
                            End Using
                            Z_Add(T.TableName, T)
                        Catch ex As SqlException
                            Z_Note(T.TableName & ": " & ex.Message)
                        End Try
                    Next
                End Using
            Catch ex As SqlException
                Z_Note("اتصال به سرور داشبورد برقرار نشد: " & ex.Message)
            End Try
        End Sub

        Private Sub Z_Note(ByVal Matn As String)
            Dim P As New TabPage("پیام")
            P.Controls.Add(New Label With {.Text = Matn, .Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter})
            Tabs.TabPages.Add(P)
        End Sub

        Private Sub Z_Add(ByVal Title As String, ByVal T As DataTable)
            Dim P As New TabPage(If(String.IsNullOrEmpty(Title), "جدول " & (Tabs.TabPages.Count + 1), Title))
            Dim G As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .DataSource = T,
                                            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells, .BackgroundColor = SystemColors.Window}
            Dim Sums As New List(Of String)
            For Each C As DataColumn In T.Columns
                If {GetType(Integer), GetType(Long), GetType(Short), GetType(Decimal), GetType(Double), GetType(Single), GetType(Byte)}.Contains(C.DataType) Then
                    Sums.Add(C.ColumnName & ": " & T.Rows.Cast(Of DataRow).Sum(Function(R) If(IsDBNull(R(C)), 0D, Convert.ToDecimal(R(C)))).ToString("#,##0.##"))
                End If
            Next
            P.Controls.Add(G)
            P.Controls.Add(New Label With {.Dock = DockStyle.Bottom, .Height = 22, .TextAlign = ContentAlignment.MiddleRight,
                                           .Text = T.Rows.Count & " ردیف" & If(Sums.Count > 0, "  -  جمع: " & String.Join("   ", Sums), "")})
            Tabs.TabPages.Add(P)
        End Sub
    End Class

End Namespace

' Stand-in for the maker's ESH.Tools.frm_ST_SQL: the SQL console: runs the commands the user writes on the program's
' database, shows each result set and the rows touched, and records every run in User_Opr under the user's code.
Imports System.Data.SqlClient
Imports System.IO

Namespace ESH.Tools

    Public Class frm_ST_SQL
        Inherits System.Windows.Forms.Form

        Private ReadOnly Code_User As Long
        Private ReadOnly Txt As New System.Windows.Forms.TextBox With {.Multiline = True, .Dock = DockStyle.Fill, .ScrollBars = ScrollBars.Both,
                                                                     .WordWrap = False, .RightToLeft = RightToLeft.No, .AcceptsTab = True, .Font = New Font(FontFamily.GenericMonospace, 10)}
        Private ReadOnly Tabs As New TabControl With {.Dock = DockStyle.Fill}
        Private ReadOnly lblState As New Label With {.Dock = DockStyle.Bottom, .Height = 24}

        Public Sub New(ByVal Code_User As Long)
            Me.Code_User = Code_User
            Name = "Frm_ST_SQL"
            Text = "پردازشگر فرامين SQL"
            RightToLeft = RightToLeft.Yes
            RightToLeftLayout = True
            StartPosition = FormStartPosition.CenterParent
            Size = New Size(900, 640)
            KeyPreview = True
            Dim Bar As New ToolStrip With {.GripStyle = ToolStripGripStyle.Hidden}
            Bar.Items.Add("اجرا (F5)", Nothing, Sub() Z_Run_Sql())
            Bar.Items.Add("باز کردن فایل", Nothing, AddressOf Cmd_Open)
            Bar.Items.Add("ذخیره در فایل", Nothing, AddressOf Cmd_Save)
            Dim Split As New SplitContainer With {.Dock = DockStyle.Fill, .Orientation = Orientation.Horizontal}
            Split.Panel1.Controls.Add(Txt)
            Split.Panel2.Controls.Add(Tabs)
            Controls.Add(Split)
            Controls.Add(lblState)
            Controls.Add(Bar)
            AddHandler Load, Sub() Split.SplitterDistance = Split.Height \ 3
            AddHandler KeyDown, Sub(s, e) If e.KeyCode = Keys.F5 Then Z_Run_Sql()
        End Sub

        ''' <summary>Runs the selected text (all of it when nothing is selected).</summary>
        Private Sub Z_Run_Sql()
            Dim Sql As String = If(Txt.SelectionLength > 0, Txt.SelectedText, Txt.Text)
            If Sql.Trim = "" OrElse E_Data Is Nothing Then Exit Sub
            Tabs.TabPages.Clear()
            Cursor = Cursors.WaitCursor
            Try
                Dim Affected As Integer
                Dim Tables As List(Of DataTable) = Z_Execute(E_Data.Con, Sql, Affected)
                For i As Integer = 0 To Tables.Count - 1
                    Dim Page As New TabPage("نتیجه " & (i + 1) & " (" & Tables(i).Rows.Count & " سطر)")
                    Page.Controls.Add(New DataGridView With {.Dock = DockStyle.Fill, .DataSource = Tables(i), .ReadOnly = True, .RightToLeft = RightToLeft.No})
                    Tabs.TabPages.Add(Page)
                Next
                lblState.Text = "اجرا شد" & If(Affected >= 0, "؛ " & Affected & " سطر تغییر کرد", "")
                Z_Log(Code_User, "", "-100", Sql, ESH.Public.User.ZS_User_Log.Edit)
            Catch ex As Exception
                lblState.Text = "خطا: " & ex.Message
            Finally
                Cursor = Cursors.Default
            End Try
        End Sub

        ''' <summary>Runs the batch; gives each result set as a table and, in Affected, the rows its commands changed (-1: none).</summary>
        Friend Shared Function Z_Execute(ByVal Con As SqlConnection, ByVal Sql As String, ByRef Affected As Integer) As List(Of DataTable)
            Dim Tables As New List(Of DataTable)
            Using Cmd As New SqlCommand(Sql, Con) With {.CommandTimeout = 0}, R As SqlDataReader = Cmd.ExecuteReader()
                Do
                    If R.FieldCount > 0 Then
                        Dim T As New DataTable
                        For c As Integer = 0 To R.FieldCount - 1
                            Dim Col As String = If(R.GetName(c) = "", "ستون " & (c + 1), R.GetName(c))
                            While T.Columns.Contains(Col) : Col &= "_" : End While
                            T.Columns.Add(Col, R.GetFieldType(c))
                        Next
                        Dim V(R.FieldCount - 1) As Object
                        While R.Read()
                            R.GetValues(V)
                            T.Rows.Add(V)
                        End While
                        Tables.Add(T)
                    End If
                Loop While R.NextResult()
                Affected = R.RecordsAffected
            End Using
            Return Tables
        End Function

        Private Sub Cmd_Open(ByVal sender As Object, ByVal e As EventArgs)
            Using Dlg As New OpenFileDialog With {.Filter = "SQL|*.sql|*.*|*.*"}
                If Dlg.ShowDialog(Me) = DialogResult.OK Then Txt.Text = File.ReadAllText(Dlg.FileName)
            End Using
        End Sub

        Private Sub Cmd_Save(ByVal sender As Object, ByVal e As EventArgs)
            Using Dlg As New SaveFileDialog With {.Filter = "SQL|*.sql"}
                If Dlg.ShowDialog(Me) = DialogResult.OK Then File.WriteAllText(Dlg.FileName, Txt.Text)
            End Using
        End Sub

    End Class

End Namespace

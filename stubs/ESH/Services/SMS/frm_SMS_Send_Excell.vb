' Stand-in for the maker's ESH.SMS.frm_SMS_Send_Excell: sends a template to the rows of an Excel sheet (.xlsx, read
' from its XML) or a .csv/.txt file; the first row names the columns, each column is a magic field [name] of the text.
Imports System.IO
Imports System.IO.Compression
Imports System.Xml.Linq
Imports ESH.Services

Namespace ESH.SMS

    Public Class frm_SMS_Send_Excell
        Inherits Form

        Private ReadOnly Z As Z_SMS
        Private DT As New DataTable
        Private Magic As ESH.Public.Magic_SMS() = {}
        Private ReadOnly Grid As DataGridView
        Private ReadOnly Lbl_File As New Label With {.AutoSize = True}
        Private ReadOnly Cmb_Mobile As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
        Private ReadOnly txt_Matn As New TextBox With {.Multiline = True, .ScrollBars = ScrollBars.Vertical}
        Private ReadOnly Mag As New Z_Magic_SMS With {.Dock = DockStyle.Right}

        Public Sub New(ByVal Z As Z_SMS)
            Me.Z = If(Z, Host.Z_SMS)
            Dim T As TableLayoutPanel = Host.Z_Form(Me, "frm_SMS_Send_Excell", "ارسال گروهی پیامک از فایل اکسل", 860, 560)
            Host.Z_Field(T, "فایل:", Lbl_File)
            Host.Z_Field(T, "ستون شماره همراه:", Cmb_Mobile)
            Host.Z_Field(T, "متن پیامک:", txt_Matn, 90)
            Grid = Host.Z_Grid(Me)
            Controls.Add(Mag)
            Host.Z_Buttons(Me, "انتخاب فایل", New EventHandler(AddressOf Cmd_File_Click), "ارسال", New EventHandler(AddressOf Cmd_Send_Click),
                           "بستن", New EventHandler(Sub(s, e) Close()))
        End Sub

        Private Sub Cmd_File_Click(ByVal sender As Object, ByVal e As EventArgs)
            Using D As New OpenFileDialog With {.Filter = "Excel / CSV|*.xlsx;*.csv;*.txt|*.*|*.*"}
                If D.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
                Try
                    DT = If(D.FileName.EndsWith(".xlsx", StringComparison.OrdinalIgnoreCase), Read_Xlsx(D.FileName), Read_Csv(D.FileName))
                Catch ex As Exception
                    Host.Z_Err(ex, Me, "خواندن فایل")
                    Exit Sub
                End Try
                Lbl_File.Text = D.FileName & "  (" & DT.Rows.Count & " ردیف)"
            End Using
            Grid.DataSource = DT
            Cmb_Mobile.Items.Clear()
            Magic = DT.Columns.Cast(Of DataColumn).Select(Function(C) New ESH.Public.Magic_SMS("[" & C.ColumnName & "]", C.ColumnName)).ToArray
            For Each C As DataColumn In DT.Columns
                Cmb_Mobile.Items.Add(C.ColumnName)
                If Cmb_Mobile.SelectedIndex < 0 AndAlso DT.Rows.Count > 0 AndAlso Sms_Gateway.Z_Number(DT.Rows(0)(C).ToString) IsNot Nothing Then Cmb_Mobile.SelectedIndex = C.Ordinal
            Next
            Mag.Z_Magic_SMS_Load(txt_Matn, Magic)
        End Sub

        Private Sub Cmd_Send_Click(ByVal sender As Object, ByVal e As EventArgs)
            If Cmb_Mobile.SelectedIndex < 0 Then Host.Z_Msg("ستون شماره همراه را انتخاب کنید", True) : Exit Sub
            If txt_Matn.Text.Trim = "" Then Host.Z_Msg("متن پیامک را وارد کنید", True) : Exit Sub
            If Not Host.Z_Ask("پیامک برای " & DT.Rows.Count & " ردیف ارسال شود؟") Then Exit Sub
            Dim Sent As Integer = Z.Send_Table(Me, DT, Magic, txt_Matn.Text, Cmb_Mobile.Text)
            Host.Z_Msg(Sent & " پیامک از " & DT.Rows.Count & " ارسال شد", Sent < DT.Rows.Count)
        End Sub

        ''' <summary>A CSV or tab-separated text file (UTF-8); the first line holds the column names.</summary>
        Private Shared Function Read_Csv(ByVal File_Name As String) As DataTable
            Dim T As New DataTable
            Using P As New FileIO.TextFieldParser(File_Name, System.Text.Encoding.UTF8)
                P.SetDelimiters(",", vbTab, ";")
                P.HasFieldsEnclosedInQuotes = True
                While Not P.EndOfData
                    Dim F As String() = P.ReadFields()
                    If T.Columns.Count = 0 Then
                        For Each N In F
                            T.Columns.Add(Z_Column(T, N))
                        Next
                    Else
                        T.Rows.Add(F.Take(T.Columns.Count).Cast(Of Object).ToArray)
                    End If
                End While
            End Using
            Return T
        End Function

        Private Shared Function Z_Column(ByVal T As DataTable, ByVal Name As String) As String
            Name = If(Name, "").Trim
            If Name = "" OrElse T.Columns.Contains(Name) Then Name = "ستون" & (T.Columns.Count + 1)
            Return Name
        End Function

        ''' <summary>The first sheet of an .xlsx file as text: shared and inline strings and numbers.</summary>
        Private Shared Function Read_Xlsx(ByVal File_Name As String) As DataTable
            Dim T As New DataTable
            Dim S As XNamespace = "http://schemas.openxmlformats.org/spreadsheetml/2006/main"
            Using Zip As ZipArchive = ZipFile.OpenRead(File_Name)
                Dim Shared_S As New List(Of String)
                Dim E As ZipArchiveEntry = Zip.GetEntry("xl/sharedStrings.xml")
                If E IsNot Nothing Then
                    Using St As Stream = E.Open()
                        Shared_S.AddRange(XDocument.Load(St).Root.Elements(S + "si").Select(Function(si) String.Concat(si.Descendants(S + "t").Select(Function(x) x.Value))))
                    End Using
                End If
                Dim Sheet As ZipArchiveEntry = If(Zip.GetEntry("xl/worksheets/sheet1.xml"), Zip.Entries.First(Function(x) x.FullName.StartsWith("xl/worksheets/sheet")))
                Using St As Stream = Sheet.Open()
                    For Each Row In XDocument.Load(St).Descendants(S + "row")
                        Dim Vals As New Dictionary(Of Integer, String)
                        For Each C In Row.Elements(S + "c")
                            Dim Col As Integer = 0
                            For Each Ch As Char In CStr(C.Attribute("r")).TakeWhile(Function(x) Char.IsLetter(x))
                                Col = Col * 26 + (AscW(Char.ToUpperInvariant(Ch)) - 64)
                            Next
                            Dim V As String = If(C.Element(S + "v")?.Value, String.Concat(C.Descendants(S + "t").Select(Function(x) x.Value)))
                            If CStr(C.Attribute("t")) = "s" Then V = Shared_S(CInt(V))
                            Vals(Col - 1) = V
                        Next
                        If Vals.Count = 0 Then Continue For
                        If T.Columns.Count = 0 Then
                            For i As Integer = 0 To Vals.Keys.Max
                                T.Columns.Add(Z_Column(T, If(Vals.ContainsKey(i), Vals(i), "")))
                            Next
                        Else
                            Dim R As DataRow = T.NewRow
                            For Each P In Vals.Where(Function(x) x.Key < T.Columns.Count)
                                R(P.Key) = P.Value
                            Next
                            T.Rows.Add(R)
                        End If
                    Next
                End Using
            End Using
            Return T
        End Function
    End Class

End Namespace

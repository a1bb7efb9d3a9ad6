Imports System.Drawing.Printing
Imports System.Windows.Forms

''' <summary>
''' The program's reports: the tables a report routine fills, with the rows of the donors, boxes,
''' collectors, families and members they concern, shown one tab each under the company's title and
''' printed from there; and the charts of the report forms' views.
''' </summary>
Public Module Mdls_Report

    ''' <summary>
    ''' Shows the report Name_Report titled Titr (Matn under it). DS holds the report's own tables. Each
    ''' Filter slot adds the rows of a table: "-1" none, "0" or "" all of it, else a " Where ..." on it.
    ''' The slots are, in order, the donors (Table_KH), the boxes (Table_S), the collectors (S_Tahsildar),
    ''' the families (Table_M) and their members (Table_MA). Without IS_Show the first table is printed.
    ''' </summary>
    Public Sub Mdl_Reprot_Load(ByVal Meform As Form, ByVal DS As DataSet, ByVal Name_Report As String, ByVal Titr As String, Optional ByVal Matn As String = "", Optional ByVal IS_Show As Boolean = True,
                               Optional ByVal Filter_KH As String = "-1", Optional ByVal Filter_S As String = "-1", Optional ByVal Filter_KT As String = "-1",
                               Optional ByVal Filter_M As String = "-1", Optional ByVal Filter_MA As String = "-1",
                               Optional ByVal Table_KH As String = "K_Khayer", Optional ByVal Table_M As String = "M_Madad", Optional ByVal Table_MA As String = "M_Afrad", Optional ByVal Table_S As String = "K_Sandogh")
        If DS Is Nothing Then DS = New DataSet
        Dim Subs(,) As String = {{Filter_KH, Table_KH, "خیرین"}, {Filter_S, Table_S, "صندوقها"}, {Filter_KT, "S_Tahsildar", "تحصیلداران"},
                                 {Filter_M, Table_M, "پرونده ها"}, {Filter_MA, Table_MA, "مددجویان"}}
        For i As Integer = 0 To Subs.GetLength(0) - 1
            Dim Filter As String = Trim(Subs(i, 0))
            If Filter = "-1" Then Continue For
            If Filter = "0" Then Filter = ""
            If Not E_Data.Open_Data(Meform, DS, "SELECT * FROM " & Subs(i, 1) & " " & Filter, True, Subs(i, 2)) Then Exit Sub
        Next
        If DS.Tables.Count = 0 Then
            E_Error.MDL_MsgBox("گزارش اطلاعاتی ندارد", ESH.Error.ESH_Error.Noe_Msgbox.Information, Titr)
            Exit Sub
        End If
        If Not IS_Show Then
            Print_Table(Titr, DS.Tables(0), False)
            Exit Sub
        End If

        Dim Frm As New Form With {.Name = "Rpt_" & Name_Report, .Text = Titr, .RightToLeft = RightToLeft.Yes, .RightToLeftLayout = True,
                                  .Size = New Size(1000, 650), .StartPosition = FormStartPosition.CenterParent, .ShowInTaskbar = False}
        Dim Tab As New TabControl With {.Dock = DockStyle.Fill}
        For Each T As DataTable In DS.Tables
            Dim Page As New TabPage(T.TableName & " (" & T.Rows.Count & ")")
            Page.Controls.Add(New DataGridView With {.Dock = DockStyle.Fill, .DataSource = T, .ReadOnly = True, .AllowUserToAddRows = False,
                                                     .RowHeadersVisible = False, .BackgroundColor = Color.White})
            Tab.TabPages.Add(Page)
        Next
        Dim Lbl As New Label With {.Dock = DockStyle.Top, .Height = 50, .TextAlign = ContentAlignment.MiddleCenter,
                                   .Text = E_Public.Company_Name & vbCrLf & Titr & If(String.IsNullOrEmpty(Matn), "", " - " & Matn)}
        Dim Pnl As New Panel With {.Dock = DockStyle.Bottom, .Height = 45}
        Dim cmdPrint As New Button With {.Text = "چاپ", .Size = New Size(90, 35), .Location = New Point(5, 5)}
        Dim cmdExit As New Button With {.Text = "خروج", .Size = New Size(90, 35), .Location = New Point(100, 5), .DialogResult = DialogResult.Cancel}
        AddHandler cmdPrint.Click, Sub() Print_Table(Titr, DS.Tables(Tab.SelectedIndex), True)
        Pnl.Controls.AddRange(New Control() {cmdPrint, cmdExit})
        Frm.Controls.AddRange(New Control() {Tab, Lbl, Pnl})
        Frm.CancelButton = cmdExit
        Frm.ShowDialog(Meform)
        Frm.Dispose()
    End Sub

    ''' <summary>Prints a table under the company's name and the title, its first column at the right, in as many pages as it takes.</summary>
    Private Sub Print_Table(ByVal Titr As String, ByVal T As DataTable, ByVal IS_Preview As Boolean)
        Dim Row As Integer
        Dim Doc As New PrintDocument With {.DocumentName = Titr}
        Doc.DefaultPageSettings.Landscape = T.Columns.Count > 6
        AddHandler Doc.BeginPrint, Sub(s As Object, e As PrintEventArgs) Row = 0
        AddHandler Doc.PrintPage,
            Sub(s As Object, e As PrintPageEventArgs)
                Using F As New Font("Tahoma", 8), FB As New Font("Tahoma", 11, FontStyle.Bold),
                      SF As New StringFormat(StringFormatFlags.DirectionRightToLeft Or StringFormatFlags.NoWrap) With {.Alignment = StringAlignment.Center, .Trimming = StringTrimming.EllipsisCharacter}
                    Dim R As Rectangle = e.MarginBounds
                    Dim Y As Single = R.Top
                    e.Graphics.DrawString(E_Public.Company_Name & "  " & Titr, FB, Brushes.Black, New RectangleF(R.Left, Y, R.Width, FB.Height * 1.5F), SF)
                    Y += FB.Height * 2
                    Dim H As Single = F.Height + 4
                    Dim W As Single = CSng(R.Width / Math.Max(T.Columns.Count, 1))
                    For c As Integer = 0 To T.Columns.Count - 1
                        Dim Cell As New RectangleF(R.Right - (c + 1) * W, Y, W, H)
                        e.Graphics.FillRectangle(Brushes.Gainsboro, Cell)
                        e.Graphics.DrawRectangle(Pens.Gray, Cell.X, Cell.Y, Cell.Width, Cell.Height)
                        e.Graphics.DrawString(T.Columns(c).ColumnName, F, Brushes.Black, Cell, SF)
                    Next
                    Y += H
                    While Row < T.Rows.Count AndAlso Y + H <= R.Bottom
                        For c As Integer = 0 To T.Columns.Count - 1
                            Dim Cell As New RectangleF(R.Right - (c + 1) * W, Y, W, H)
                            Dim V As Object = T.Rows(Row)(c)
                            e.Graphics.DrawRectangle(Pens.Gray, Cell.X, Cell.Y, Cell.Width, Cell.Height)
                            e.Graphics.DrawString(If(TypeOf V Is Byte(), "", Convert.ToString(V)), F, Brushes.Black, Cell, SF)
                        Next
                        Y += H
                        Row += 1
                    End While
                    e.HasMorePages = Row < T.Rows.Count
                End Using
            End Sub
        If IS_Preview Then
            Using P As New PrintPreviewDialog With {.Document = Doc, .WindowState = FormWindowState.Maximized}
                P.ShowDialog()
            End Using
        Else
            Doc.Print()
        End If
    End Sub

    ''' <summary>
    ''' Charts a report's view (Name_View: Price, Date_Chart and the columns to group by): for each month,
    ''' year or value of the column the user picks, the sum of Price (IS_Price) or the number of rows, in Vahed.
    ''' </summary>
    Public Sub MDL_Chart_Load(ByVal Meform As Form, ByVal Name_View As String, Optional ByVal IS_Price As Boolean = False, Optional ByVal Vahed As String = "ریال")
        Dim DT As New DataTable
        If Not E_Data.Open_Data(Meform, DT, "SELECT * FROM " & Name_View, True) Then Exit Sub
        Dim Frm As New Form With {.Text = "نمودار", .RightToLeft = RightToLeft.Yes, .Size = New Size(900, 550), .StartPosition = FormStartPosition.CenterParent, .ShowInTaskbar = False}
        Dim Chart As New Z_Chart With {.Dock = DockStyle.Fill}
        Dim CMB As New ComboBox With {.Dock = DockStyle.Top, .DropDownStyle = ComboBoxStyle.DropDownList}
        CMB.Items.AddRange(New Object() {"ماه", "سال"})
        For Each C As DataColumn In DT.Columns
            If C.ColumnName <> "Price" AndAlso C.ColumnName <> "Date_Chart" Then CMB.Items.Add(C.ColumnName)
        Next
        AddHandler CMB.SelectedIndexChanged, Sub() Chart_Group(Chart, DT, CMB.SelectedIndex, CMB.Text, IS_Price, Vahed)
        Frm.Controls.Add(Chart)
        Frm.Controls.Add(CMB)
        CMB.SelectedIndex = If(CMB.Items.Count > 2, 2, 0)
        Frm.ShowDialog(Meform)
        Frm.Dispose()
    End Sub

    ''' <summary>The chart of the view's rows grouped by month (Index 0), year (1) or Column (at most the 30 largest groups).</summary>
    Private Sub Chart_Group(ByVal Chart As Z_Chart, ByVal DT As DataTable, ByVal Index As Integer, ByVal Column As String, ByVal IS_Price As Boolean, ByVal Vahed As String)
        Dim Sum As New Dictionary(Of String, Double)
        For Each R As DataRow In DT.Rows
            Dim Key As String
            Select Case Index
                Case 0 : Key = Left(Convert.ToString(R("Date_Chart")), 7)
                Case 1 : Key = Left(Convert.ToString(R("Date_Chart")), 4)
                Case Else : Key = Convert.ToString(R(Column))
            End Select
            If Key = "" Then Key = "نامشخص"
            Dim V As Double = If(IS_Price, Val(Convert.ToString(R("Price"))), 1)
            Sum(Key) = If(Sum.ContainsKey(Key), Sum(Key), 0) + V
        Next
        Dim Keys As New List(Of String)(Sum.Keys)
        If Keys.Count > 30 Then
            Keys.Sort(Function(a, b) Sum(b).CompareTo(Sum(a)))
            Keys.RemoveRange(30, Keys.Count - 30)
        End If
        Keys.Sort()
        Dim Values As New List(Of Double())
        For Each Key As String In Keys
            Values.Add(New Double() {Sum(Key)})
        Next
        Chart.Set_Data(Column, New String() {If(IS_Price, "مبلغ", "تعداد") & " (" & Vahed & ")"}, Keys, Values)
    End Sub

    ''' <summary>
    ''' The report of the calls (R_Tamas, or the view Table_R_Tamas) that Filter_R_Tamas keeps, with their
    ''' donors and members (Code_MA " >0 " for the calls' own); its select is returned.
    ''' </summary>
    Public Function MDL_Report_S_Tamas(ByVal Meform As Form, ByVal IS_Report As Boolean, ByVal Filter_R_Tamas As String, Optional ByVal Table_R_Tamas As String = "R_Tamas", Optional ByVal Code_MA As String = " >0 ", Optional ByVal R_Tamas_R As String = "R_Tamas") As String
        Dim Strsql As String = "SELECT Code_R_Tamas as [کد تماس], Date_R_Tamas as [تاریخ], Time_R_Tamas as [زمان], Name_R_Tamas as [نام], Tel_R_Tamas as [تلفن]" &
            ", dbo.Get_Child(Code_SL_Noe) as [نوع تماس], dbo.Get_Child(Code_SL_Elat) as [علت تماس], dbo.Get_Child(Code_SL_Natije) as [نتیجه تماس]" &
            ", Code_KH as [کد خیر], Code_MA as [کد مددجو], Code_TC as [کد مخاطب], Matn_R_Tamas as [توضیحات]" &
            ", BGN as [وضعیت], Code_Shobe as [کد شعبه], Code_User as [کد کاربر], Date_Update as [تاریخ آخرین تغییرات] " &
            xCls_Custome.Z_Custume_Report(Meform, "R_Tamas") &
            " FROM " & Table_R_Tamas & " Where Code_R_Tamas > 0 " & Filter_R_Tamas
        If IS_Report Then
            Dim DS As New DataSet
            If Not E_Data.Open_Data(Meform, DS, Strsql, True, "تماسها") Then Return Nothing
            Dim Calls As String = "(Select {0} From " & Table_R_Tamas & " Where Code_R_Tamas > 0 " & Filter_R_Tamas & ")"
            Dim Filter_KH As String = " Where Code_KH in " & String.Format(Calls, "Code_KH")
            Dim Filter_MA As String = If(Code_MA = " >0 ", " Where Code_MA in " & String.Format(Calls, "Code_MA"), " Where Code_MA " & Code_MA)
            Mdl_Reprot_Load(Meform, DS, R_Tamas_R, "گزارش تماسها", "", True, Filter_KH, "-1", "-1", "-1", Filter_MA, "K_Khayer", "M_Madad", "M_Afrad", "K_Sandogh")
        End If
        Return Strsql
    End Function

    ''' <summary>
    ''' The columns of the banks' payment IDs of a kind's records (Code_Name is their code column), for
    ''' the banks the settings choose: dbo.FN_Bank_X(code, kind).
    ''' </summary>
    Public Function Bank_Shenase(ByVal Noe As Z_SH.Noe_SMA, ByVal Code_Name As String) As String
        Dim S As String = ""
        Dim Args As String = "(" & Code_Name & ", " & CInt(Noe) & ")"
        If Bank_Melat_SH Then S &= ", dbo.FN_Bank_Melat" & Args & " as [شناسه بانک ملت]"
        If Bank_Meli_SH Then S &= ", dbo.FN_Bank_Meli" & Args & " as [شناسه بانک ملی]"
        If Bank_Saderat_SH Then S &= ", dbo.FN_Bank_Saderat" & Args & " as [شناسه بانک صادرات]"
        Return S & " "
    End Function

End Module

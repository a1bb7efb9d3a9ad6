' Shows one Persian calendar month as a grid of day cells and, unless opened without a date,
' returns the double-clicked day. The constructor stores the starting date and mode, and Load
' falls back to MeDate when no date was given. L_Data works out where each day number falls in the
' grid, and L_Rooz then loads three per-day data sets into the matching cells. The previous and
' next buttons shift MahDate by one month and call L_Data again. MahDate is the state those
' buttons share.
Partial Public Class Frm_ST_G_Taghvim
    ''' <summary>
    ''' A value of 1 means browse-only: double-clicking a day does not close the form.
    ''' </summary>
    Private TableCode As Long
    Private TableName As String
    ''' <summary>
    ''' Set by each L_Data call to the displayed date, so month navigation always starts from the
    ''' last loaded month.
    ''' </summary>
    Private MahDate As Date
    Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub
    Sub New(Optional ByVal TableCode As Long = 0, Optional ByVal TableName As String = Nothing)
        Me.TableCode = TableCode
        Me.TableName = TableName
        ' A year/month value such as "1402/05" (length 7) gets "/01", so L_Data always receives
        ' three parts.
        If Len(Me.TableName) = 7 Then

            Me.TableName += "/01"
        End If
        InitializeComponent()
    End Sub

    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' With no date passed, the form opens on MeDate and switches to browse-only mode.
        If TableName = "" Then
            TableName = MeDate
            TableCode = 1
        End If
        Call L_Data(TableName)
    End Sub

    Public Sub L_Data(ByVal nDate)
        ' A failing step is skipped, so Mdl_Wait_Remove at the end still runs.
        On Error Resume Next
        MdlsPoblic.E_Public.Mdl_Wait(Me, "لطفا چند لحظه صبر كنيد...")
        Dim [cDate]() As String, Month_Day As Integer
        Dim ArrMahDay As New Date
        Dim Rooz1 As Integer
        [cDate] = Split(nDate, "/")
        MahDate = MdlsPoblic.E_Date.Pdate.ToDateTime([cDate](0), [cDate](1), [cDate](2), 1, 1, 1, 1)
        Month_Day = MdlsPoblic.E_Date.Pdate.GetDaysInMonth([cDate](0), [cDate](1))
        ArrMahDay = MdlsPoblic.E_Date.Pdate.ToDateTime([cDate](0), [cDate](1), 1, 1, 1, 1, 1)
        ' Saturday counts as 1, so Rooz1 is 1 to 7; a month starting on Tuesday gives 4.
        Rooz1 = DatePart(DateInterval.Weekday, ArrMahDay, FirstDayOfWeek.Saturday, FirstWeekOfYear.Jan1)

        ' Indexes 1 to 37 match controls Z1 to Z37; the largest index needed is 7+31-1 = 37.
        Dim xxDate(37) As String
        Dim z = 0
        Me.Text = "تقويم - " & MdlsPoblic.E_Date.Mdl_Date_Mah([cDate](1), False) & " " & [cDate](0)
        ' For a 30-day month with Rooz1 = 4, slots 4 to 33 get "01" to "30", and all other slots
        ' stay Nothing.
        For K = Rooz1 To Month_Day + Rooz1 - 1
            z = z + 1
            xxDate(K) = z
            If Len(xxDate(K)) = 1 Then xxDate(K) = "0" & xxDate(K)
        Next
        L_Rooz([cDate](0) & "/" & [cDate](1) & "/", xxDate)
        MdlsPoblic.E_Public.Mdl_Wait_Remove(Me)

    End Sub


    Private Sub L_Rooz(ByVal xDate As String, ByVal xxDate() As String)
        ' Single quotes are doubled before the prefix is embedded in the procedure call text.
        Dim sDate As String = Replace(xDate, "'", "''")
        Dim Dt3 As New DataTable
        ' Every query asks for day 01 through 31 whatever the month's length; days that do not
        ' exist simply find no row in the filter below.
        Call MdlsPoblic.E_Data.Open_Data(Me, Dt3, "PR_Calender 1,'" & sDate & "01' , '" & sDate & "31'", True)
        Dim Dt4 As New DataTable
        Call MdlsPoblic.E_Data.Open_Data(Me, Dt4, "PR_Calender 2,'" & sDate & "01' , '" & sDate & "31'", True)
        Dim Dt5 As New DataTable
        Call MdlsPoblic.E_Data.Open_Data(Me, Dt5, "PR_Calender 3,'" & sDate & "01' , '" & sDate & "31'", True)
        Dim Yek As New Integer
        For Each Ctl As Object In Me.Controls
            ' Cells are recognised by their type name, so other controls on the form are ignored.
            If (Ctl.ToString = "Renbeno.Z_Taghvim") Then
                ' "Z12" yields 12, the grid slot this cell shows.
                Yek = Val(Mid(Ctl.Name, 2))
                Ctl.z_IS_Select = False


                ' An empty slot converts to 0, so the cell is hidden.
                If xxDate(Yek) > 0 Then
                    Dim xRow() As DataRow
                    xRow = Dt3.Select("C2 ='" & xDate & xxDate(Yek) & "'")
                    ' Column 0 of the first row whose C2 equals the full date is shown; no row
                    ' clears the field.
                    If xRow.Length > 0 Then Ctl.Z_Data1 = xRow(0)(0) Else Ctl.Z_Data1 = Nothing
                    xRow = Dt4.Select("C2 ='" & xDate & xxDate(Yek) & "'")
                    If xRow.Length > 0 Then Ctl.Z_Data2 = xRow(0)(0) Else Ctl.Z_Data2 = Nothing
                    xRow = Dt5.Select("C2 ='" & xDate & xxDate(Yek) & "'")
                    If xRow.Length > 0 Then Ctl.Z_Data3 = xRow(0)(0) Else Ctl.Z_Data3 = Nothing

                    Ctl.z_Date = xDate & xxDate(Yek)

                    Ctl.Visible = True
                Else
                    Ctl.Visible = False
                End If
                ' Highlights the cell whose date equals the starting date, so it is marked only
                ' while its month is displayed.
                If (Ctl.z_Date = TableName) Then
                    Ctl.z_IS_Select = True
                End If
            End If
        Next
    End Sub
    Private Sub Panel1_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        sender.BackColor = Color.Red
    End Sub

    Private Sub cmdPer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPer.Click
        MahDate = MdlsPoblic.E_Date.Pdate.AddMonths(MahDate, -1)
        Dim iDate As String = MdlsPoblic.E_Date.Mdl_Date_Load(MahDate)
        Call L_Data(iDate)
    End Sub

    Private Sub cmdNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNext.Click
        MahDate = MdlsPoblic.E_Date.Pdate.AddMonths(MahDate, 1)
        Dim iDate As String = MdlsPoblic.E_Date.Mdl_Date_Load(MahDate)
        Call L_Data(iDate)
    End Sub

    Private Sub Z_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Z37.Z_DoubleClick, Z36.Z_DoubleClick, Z35.Z_DoubleClick, Z34.Z_DoubleClick, Z33.Z_DoubleClick, Z32.Z_DoubleClick, Z31.Z_DoubleClick, Z30.Z_DoubleClick, Z29.Z_DoubleClick, Z28.Z_DoubleClick, Z27.Z_DoubleClick, Z26.Z_DoubleClick, Z25.Z_DoubleClick, Z24.Z_DoubleClick, Z23.Z_DoubleClick, Z22.Z_DoubleClick, Z21.Z_DoubleClick, Z20.Z_DoubleClick, Z19.Z_DoubleClick, Z18.Z_DoubleClick, Z17.Z_DoubleClick, Z16.Z_DoubleClick, Z15.Z_DoubleClick, Z14.Z_DoubleClick, Z13.Z_DoubleClick, Z12.Z_DoubleClick, Z11.Z_DoubleClick, Z10.Z_DoubleClick, Z9.Z_DoubleClick, Z8.Z_DoubleClick, Z7.Z_DoubleClick, Z6.Z_DoubleClick, Z5.Z_DoubleClick, Z4.Z_DoubleClick, Z3.Z_DoubleClick, Z2.Z_DoubleClick, Z1.Z_DoubleClick
        ' In browse-only mode, double-clicking a day is ignored.
        If TableCode = 1 Then Exit Sub
        ' The chosen date is handed back through K_Date_TG before the dialog closes with Yes.
        K_Date_TG = sender.z_Date
        DialogResult = System.Windows.Forms.DialogResult.Yes
    End Sub

    Private Sub cmdMonasebat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMonasebat.Click
        MDL_Form_SMA(Me, Z_SH.Noe_SMA.ST_Taghvim, True, True, Nothing, 0, 0)
    End Sub
End Class

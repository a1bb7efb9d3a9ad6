' Shows one month as a grid of day controls and marks a chosen date. The constructor stores the
' starting date, and Load passes it to L_Data. L_Data works out where the month's days fall in a
' slot array, and L_Rooz maps that array onto the form's day controls. MahDate keeps the shown
' month so the previous and next buttons can shift it and rebuild the grid.
Imports ESH.Tools.Commands
Imports ESH.Data.Access
Public Class Frm_M_A_Taghvim
  Dim Date_Def As String
  Private MahDate As Date

    Public Sub cmdExit_Click(sender As System.Object, e As System.EventArgs)
        DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub

    Public Sub New(Date_Def As String)

        Me.Date_Def = Date_Def
        ' A seven-character year/month value gets "/01" appended, so the split in L_Data always
        ' yields a day part.
        If Len(Me.Date_Def) = 7 Then
            Me.Date_Def += "/01"
        End If
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub Frm_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        L_Data(Date_Def)
    End Sub

    Public Sub L_Data(nDate)
        ' Any failing step, such as a date string without three parts, is skipped silently instead
        ' of raising an error.
        On Error Resume Next
        Dim D() As String = Split(nDate, "/")
        Me.MahDate = MdlsPoblic.E_Date.Pdate.ToDateTime(D(0), D(1), D(2), 1, 1, 1, 1)
        Dim MahDay As Integer = MdlsPoblic.E_Date.Pdate.GetDaysInMonth(D(0), D(1))
        Dim xDate As DateTime = MdlsPoblic.E_Date.Pdate.ToDateTime(D(0), D(1), 1, 1, 1, 1, 1)
        ' With Saturday as day 1, a month starting on Tuesday gives 4, so day 1 lands in slot 4
        ' and a 30-day month fills slots 4 to 33. A 31-day month starting on the seventh weekday
        ' reaches slot 37, the array's last.
        Dim RoozOLD As Integer = DatePart(DateInterval.Weekday, xDate, FirstDayOfWeek.Saturday)

        Dim xxDate(37) As String, I As Integer
        I = 0

        Me.Text = "تقويم توزیع کالا به مددجویان - " & MdlsPoblic.E_Date.Mdl_Date_Mah(D(1), False) & " " & D(0)

        For K = RoozOLD To MahDay + RoozOLD - 1
            I += 1
            xxDate(K) = I
            If xxDate(K).Length = 1 Then
                xxDate(K) = "0" + xxDate(K)
            End If
        Next

        L_Rooz(D(0) + "/" + D(1) + "/", xxDate)
    End Sub

    Private Sub L_Rooz(xDate As String, xxDate() As String)
        Dim Index As Integer
        For Each F35 As Object In MyBase.Controls
            If F35.ToString = "Renbeno.Z_Taghvim" Then
                ' The slot index is the number after the first character of the control's name.
                Index = Val(Mid(F35.Name, 2))
                F35.z_IS_Select = False
                ' Slots the loop in L_Data never filled hide their control.
                If xxDate(Index) > 0 Then
                    F35.z_Date = xDate + xxDate(Index)
                    F35.Visible = True
                Else
                    F35.Visible = False
                End If
                If F35.z_Date = Date_Def Then F35.z_IS_Select = True
            End If
        Next

    End Sub

    Private Sub cmdPer_Click(sender As System.Object, e As System.EventArgs) Handles cmdPer.Click
        ' Stepping MahDate by one month and reloading rebuilds the grid, while the selection mark
        ' stays tied to the constructor's date.
        MahDate = MdlsPoblic.E_Date.Pdate.AddMonths(MahDate, -1)
        Dim gchDate = MdlsPoblic.E_Date.Mdl_Date_Load(MahDate)
        L_Data(gchDate)
    End Sub

    Private Sub cmdNext_Click(sender As System.Object, e As System.EventArgs) Handles cmdNext.Click
        MahDate = MdlsPoblic.E_Date.Pdate.AddMonths(MahDate, 1)
        Dim gchDate = MdlsPoblic.E_Date.Mdl_Date_Load(MahDate)
        L_Data(gchDate)
    End Sub
End Class

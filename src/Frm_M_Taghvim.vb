''' <summary>
''' Shows one month as a grid of day controls and lets the user step to the previous or next month
''' and save every day. The constructor takes a starting date string and a code. On load, a
''' temporary table whose name includes ID_SYS_TMP is filled from M_Madad, and it is dropped when
''' the form closes. L_Data works out where the month starts in the week and builds an array of day
''' numbers, and L_Rooz spreads that array over the Z_Taghvim_Tozi controls. MahDate holds the shown
''' month for cmdPer, cmdNext and CmdSave.
''' </summary>
Public Class Frm_M_Taghvim
    Public Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
    Dim TableCode As Int64, TableName As String
    Dim MahDate As Date
    Public Sub New(Optional ByVal TableCode As Int64 = 0, Optional ByVal TableName As String = Nothing)
        MyBase.New()
        Me.TableCode = TableCode
        Me.TableName = TableName
        ' A seven-character "yyyy/mm" value gets "/01" appended so it can match a control's full
        ' date.
        If Len(Me.TableName) = 7 Then Me.TableName &= "/01"
        InitializeComponent()
    End Sub
    Private Sub Frm_M_Taghvim_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        E_Data.Sql_Command(Me, "Drop Table  #TMP_Taghvim_" & ID_SYS_TMP, False, "", Nothing)
    End Sub
    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        If TableName = "" Then
            TableName = MeDate
            TableCode = 1
        End If
        ' Afrad values above 5 are stored as 99, and only rows with BGN = 1 and a positive value
        ' are kept.
        E_Data.Sql_Command(Me, "Select case when dbo.Get_Afrad(Code_M) > 5 then 99 else dbo.Get_Afrad(Code_M) " & _
                         "end as Afrad Into #TMP_Taghvim_" & ID_SYS_TMP & " From M_Madad M " & _
                    "Where M.BGN = 1 AND dbo.Get_Afrad(Code_M) > 0 Order by dbo.Get_Afrad(Code_M)", True, "", Nothing)
        Call L_Data(TableName)
    End Sub
    Public Sub L_Data(ByVal nDate)
        On Error Resume Next
        E_Public.Mdl_Wait(Me, "لطفا چند لحظه صبر كنيد...")
        Dim Sp() As String = Split(nDate, "/")
        ' Putting MahDate on day 15 keeps it away from the month's edges, so a one-month step in
        ' cmdPer or cmdNext lands in the adjacent month.
        MahDate = E_Date.Pdate.ToDateTime(Sp(0), Sp(1), 15, 1, 1, 1, 1)
        Dim maxD As Integer = E_Date.Pdate.GetDaysInMonth(Sp(0), Sp(1))
        Dim dDate As Date = E_Date.Pdate.ToDateTime(Sp(0), Sp(1), 1, 1, 1, 1, 1)
        ' Day runs from 1 for Saturday to 7. If the month starts on a Monday, Day is 3 and a
        ' 31-day month fills ShD(3) to ShD(33). The worst case, Day 7 with 31 days, ends at
        ' ShD(37).
        Dim Day As Integer = DatePart(DateInterval.Weekday, dDate, FirstDayOfWeek.Saturday, FirstWeekOfYear.Jan1)
        Dim ShD(37) As String
        Dim MahD As Integer = 0
        Me.Text = "تقويم - " & E_Date.Mdl_Date_Mah(Sp(1), False) & " " & Sp(0)
        For i As Integer = Day To maxD + Day - 1
            MahD += 1
            ShD(i) = MahD
            ' Padding to two digits makes the built date comparable with TableName.
            If ShD(i).Length = 1 Then ShD(i) = "0" & ShD(i)
            Application.DoEvents()
        Next
        L_Rooz(Sp(0) & "/" & Sp(1) & "/", ShD)
        E_Public.Mdl_Wait_Remove(Me)
    End Sub
    Private Sub L_Rooz(ByVal xDate As String, ByVal xxDate() As String)
        For Each CC In Me.Controls
            If CC.ToString = "Renbeno.Z_Taghvim_Tozi" Then
                ' The slot index is the control's name without its first character, and slots with
                ' no day hide the control.
                Dim ID As Integer = Val(Mid(CC.Name, 2))
                CC.z_IS_Select = False
                If xxDate(ID) > 0 Then
                    CC.z_Date = xDate & xxDate(ID)
                    CC.Visible = True
                Else
                    CC.Visible = False
                End If
                If CC.z_Date = TableName Then CC.z_IS_Select = True
            End If
        Next
    End Sub

    Private Sub Panel1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        sender.BackColor = Color.Red
    End Sub
    Private Sub cmdPer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPer.Click
        MahDate = DateAdd(DateInterval.Month, -1, MahDate)
        Dim Ndate As String = E_Date.Mdl_Date_Load(MahDate)
        Call L_Data(Ndate)
    End Sub
    Private Sub cmdNext_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdNext.Click
        MahDate = DateAdd(DateInterval.Month, 1, MahDate)
        Dim Ndate As String = E_Date.Mdl_Date_Load(MahDate)
        Call L_Data(Ndate)
    End Sub
    Private Sub cmdMonasebat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MDL_Form_SMA(Me, Z_SH.Noe_SMA.ST_Taghvim, True, True, Nothing, 0, 0)
    End Sub
    Public Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        Dim ID As Integer
        For Each CC In Me.Controls
            If CC.ToString = "Renbeno.Z_Taghvim_Tozi" Then
                ID = Val(Mid(CC.Name, 2))
                CC.z_IS_Select = False
                If CC.Visible = True Then
                    ' Saving stops at the first control whose Save_Data returns False, so later
                    ' controls are not saved and the grid is not reloaded.
                    If CC.Save_Data = False Then Exit Sub
                End If
                If CC.z_Date = TableName Then CC.z_IS_Select = True
            End If
        Next
        Call L_Data(E_Date.Mdl_Date_Load(MahDate))
    End Sub
End Class

''' <summary>
''' Shows R_Paraf rows (text, date, hour:minute and user code) in a grid. The constructor keeps a
''' caller's position and SQL filter, and loading moves the form and fills the grid. The filter is
''' appended after "Code_R_Paraf &gt; 0", so a non-empty filter must begin with a connector such as
''' AND.
''' </summary>
Public Class Frm_E_Paraf

  Dim xTop As Integer
  Dim xLeft As Integer
  Dim SQL_String As String

  Public Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
    Me.Dispose()
  End Sub

  Public Sub New(ByVal xTop As Integer, ByVal xLeft As Integer, ByVal SQL_String As String)

    ' This call is required by the designer.
    Me.xLeft = xLeft
    Me.xTop = xTop
    Me.SQL_String = SQL_String
    InitializeComponent()

    ' Add any initialization after the InitializeComponent() call.

  End Sub

  Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    ' A left value of zero or less keeps the designer's start position, even when a top value is
    ' given.
    If xLeft > 0 Then
      Me.Top = xTop
      Me.Left = xLeft
    End If
    SMA()
  End Sub

  Sub SMA()
    ' Hour and minute are joined without padding, so 09:05 shows as "9:5".
    E_Data.SMA(Me, DGW_Note, "Select Matn_R_Paraf,Date_R_Paraf, LTRIM(DATEPART(hh, Time_R_Paraf)) + ':' + LTRIM(DATEPART(mi, Time_R_Paraf)),Code_User From R_Paraf Where Code_R_Paraf > 0 " & SQL_String, -1, -1)
    Me.DGW_Note.Columns(0).Width = 350
    Me.DGW_Note.Columns(1).Width = 100
    Me.DGW_Note.Columns(2).Width = 70
    Me.DGW_Note.Columns(3).Width = 50

    Me.DGW_Note.Columns(0).HeaderText = "متن"
    Me.DGW_Note.Columns(1).HeaderText = "تاریخ"
    Me.DGW_Note.Columns(2).HeaderText = "ساعت"
    Me.DGW_Note.Columns(3).HeaderText = "کاربر"

  End Sub
End Class

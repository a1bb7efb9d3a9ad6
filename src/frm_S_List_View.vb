' Shows a stored query's results inside the main MDI window. The constructor embeds the form as a
' child control, centres it and shows it. Load then calls SMA, which reads the S_Costume_View row
' for Code_CV, uses its Name_CV as the title and its SQL_CV text as the query, and initializes the
' MSH grid with it.
Imports ESH.error
Imports ESH
Imports ESH.Data
Public Class frm_S_List_View
    Inherits ESH.Tools.Form
    Private Code_CV As Long
    Sub CmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Close()
    End Sub

    Public Sub New(ByVal Code_CV As Long)
        Me.Code_CV = Code_CV

        InitializeComponent()
        Me.MSH.xCon = E_Data.Con
        Me.MSH.Find_Visible = False
        ' Windows Forms only lets a form be added to another control's Controls collection when
        ' TopLevel is False.
        Me.TopLevel = False
        MdiMainForm.Controls.Add(Me)
        Me.BringToFront()
        ' With a main height of 800 and a form height of 400, Top becomes 200, leaving equal
        ' margins.
        Me.Top = (MdiMainForm.Height - Me.Height) / 2
        Me.Left = (MdiMainForm.Width - Me.Width) / 2
        Me.Show()
    End Sub

    Private Sub Frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Call SMA()
    End Sub

    Public Sub SMA()
        Me.Width = 1100
        Dim Dt As New DataTable
        If E_Data.Open_Data(Me, Dt, "Select * from S_Costume_View Where Code_CV = " & Code_CV, True) = False Then Exit Sub
        Dim X As String
        Try
            With Dt
                If .Rows.Count = 0 Then Exit Sub
                Me.Text = .Rows(0).Item("Name_CV")
                X = .Rows(0).Item("SQL_CV")
                ' Placeholders are replaced as plain text, so the user code and date become part
                ' of the SQL string itself.
                X = X.Replace("@Code_User", E_User.z_User.Code_User)
                X = X.Replace("@MeDate", MeDate)
                ' The money-column flag is True only when Money_Columns is non-empty.
                MSH.Initialize(X, IIf((Len(.Rows(0).Item("Money_Columns")) > 0), True, False), .Rows(0).Item("Money_Columns") _
                               , "", "", -1, Nothing, "")
            End With
        Catch ex As Exception
            E_Error.Error_Box(ex, Me, True, "L_Data_" & Me.Text, Nothing)
        End Try
    End Sub


End Class

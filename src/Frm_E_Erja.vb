''' <summary>
''' Shows one R_Erja record read-only. The constructor stores a screen position and the record code
''' before the form builds its controls. On Load, the position is applied when xLeft is positive,
''' and the record is fetched when the code is positive. L_Data fills the labels and puts the linked
''' Code_R_Tamas in cmdTamas.Tag, which cmdTamas_Click later reads. cmdParaf passes the record code
''' to MDL_Paraf and calls MdiMainForm.SMA_Erja(False) only when that returns True.
''' </summary>
Public Class Frm_E_Erja
    Dim TableCode As Long
    Dim xTop, xLeft As Integer
    Private Sub frmClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    End Sub
    Sub CmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        MyBase.Dispose()
    End Sub
    ''' <summary>
    ''' With the default TableCode of 0, Load skips the query and the labels keep their designer
    ''' values.
    ''' </summary>
    Public Sub New(ByVal xTop As Integer, ByVal xLeft As Integer, Optional ByVal TableCode As Long = 0)
        Me.xLeft = xLeft
        Me.xTop = xTop
        Me.TableCode = TableCode
        InitializeComponent()
    End Sub
    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only xLeft is tested, so a call such as New(50, 0) ignores xTop as well and keeps the
        ' designer position.
        If xLeft > 0 Then
            Me.Top = xTop
            Me.Left = xLeft
        End If
        If Val(TableCode) > 0 Then
            L_Data()
        End If
    End Sub
    Sub L_Data()
        On Error GoTo L0
        Dim DS As New DataSet
        ' A False result exits with the labels untouched; an empty result makes Rows(0) raise an
        ' error, which jumps to L0.
        If E_Data.Open_Data(Me, DS, "Select *,dbo.Get_Name_User(Code_User_Erja) as Name_User,dbo.Get_Child(Code_SL_Mozo) as Mozo from R_Erja Where Code_R_Erja = " & Val(TableCode), Nothing, "DB") = False Then Exit Sub
        With DS.Tables("DB")
            lblUser.Text = .Rows(0).Item("Name_User")
            lblMozo.Text = .Rows(0).Item("Mozo")
            lblDate.Text = .Rows(0).Item("Date_R_Erja")
            lblTime.Text = Format(.Rows(0).Item("Date_Update"), "HH:mm")

            ' Stored values are shown plus one, so a stored 0 displays as 1.
            lblFori.Text = .Rows(0).Item("Fori_R_Erja") + 1
            lblSecur.Text = .Rows(0).Item("Security_R_Erja") + 1

            lblMatn.Text = .Rows(0).Item("Matn_R_Erja").ToString

            cmdTamas.Tag = Val(E_Public.Null_Load(.Rows(0).Item("Code_R_Tamas")))
            ' The button appears only when the linked code is above 0.
            cmdTamas.Visible = IIf(Val(cmdTamas.Tag) > 0, True, False)
        End With
        Exit Sub
L0:
        E_Error.Error_Box(Err, Me, "L_Data_" & Me.Text, True, "")
    End Sub
    Private Sub cmdTamas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTamas.Click
        ' Opens the linked Tamas event 100 pixels below and to the right of this form.
        MDL_Event_Click(Me, Zen_Noe_Event.Tamas, CLng(Val(cmdTamas.Tag)), Me.Top + 100, Me.Left + 100, True, Nothing)
    End Sub
    Private Sub cmdParaf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdParaf.Click
        If MDL_Paraf(Me, Zen_Noe_Event.Erja, TableCode) Then MdiMainForm.SMA_Erja(False)
    End Sub
End Class

' Shows one stored record in read-only labels, at a screen position the caller picks. The
' constructor saves the position and key, then the Load handler moves the form and, for a positive
' key, calls L_Data. L_Data runs one joined query and copies the first row into the labels,
' sending any error to E_Error.Error_Box.
Option Strict Off
Option Explicit On

Imports System.Windows.Forms
Imports ESH.Data
Imports ESH.Error
Imports ESH.Public
Imports System.Data.SqlClient

Public Class Frm_E_Tamas
    Dim TableCode As Long
    Dim xTop As Integer
    Dim xLeft As Integer
    Private Sub frmClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub
    Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' The key defaults to 0, and Frm_Load loads data only for a positive key, so a form built
    ''' without one shows empty labels.
    ''' </summary>
    Sub New(ByVal xTop As Integer, ByVal xLeft As Integer, Optional ByVal TableCode As Long = 0)
        Me.xLeft = xLeft
        Me.xTop = xTop
        Me.TableCode = TableCode
        InitializeComponent()
    End Sub
    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Position applies only when xLeft is positive, so (100, 0) keeps the default placement
        ' and ignores xTop.
        If xLeft > 0 Then
            Me.Top = xTop
            Me.Left = xLeft
        End If
        If Val(TableCode) > 0 Then
            L_Data()
        End If
    End Sub
    Sub L_Data()
        On Error GoTo Err_L
        Dim DB As New DataSet
        If E_Data.Open_Data(Me, DB, "Select *,dbo.Get_Name_User(R.Code_User) as Name_User, Fame_CU + ' ' + Name_CU as FName_CU,dbo.Get_Noe_T(Noe_IT) as Noe_T from R_Tamas As R Inner Join C_Elat On R.Code_C_Elat = C_Elat.Code_C_Elat Inner Join C_Natije On R.Code_C_Natije = C_Natije.Code_C_Natije Inner Join C_Proje On R.Code_C_Proje = C_Proje.Code_C_Proje Left Join C_Contact On R.Code_CU = C_Contact.Code_CU Where Code_IT = " & Val(TableCode), , "DB") = False Then
            Exit Sub
        End If
        With DB.Tables("DB")
            ' Only row 0 is read, and an empty result raises an error that jumps to Err_L.
            lblUser.Text = .Rows(0)("Name_User")
            lblDate.Text = .Rows(0)("Date_IT")
            lblTime.Text = Format(.Rows(0)("Time_IT"), "HH:mm")
            ' Fori and Security are shown plus one, so a stored 0 displays as 1.
            lblFori.Text = (.Rows(0)("Fori") + 1)
            lblSecur.Text = (.Rows(0)("Security") + 1)
            lblMatn.Text = .Rows(0)("Matn").ToString
            lblElat.Text = .Rows(0)("Name_C_Elat")
            lblTel.Text = .Rows(0)("Tel_IT")
            lblProje.Text = .Rows(0)("Name_C_Proje")
            lblNatije.Text = .Rows(0)("Name_C_Natije")
            lblNoe.Text = .Rows(0)("Noe_T")
            ' FName_CU comes through the left join and may be null, so it alone passes through
            ' Null_Load.
            lblName.Text = E_Public.Null_Load(.Rows(0)("FName_CU"))
        End With
        Exit Sub
Err_L:
        E_Error.Error_Box(Err, Me, "L_Data_" & Me.Text, True)
    End Sub
End Class

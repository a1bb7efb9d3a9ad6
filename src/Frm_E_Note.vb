''' <summary>
''' Shows one R_Note record in read-only labels, at a screen position the caller passes to the
''' constructor. On load, the row is fetched by TableCode and its fields are copied into the labels.
''' Two buttons appear only for some rows. The record code and position stored at construction are
''' reused later, when the two button handlers call the shared event routines.
''' </summary>
Public Class Frm_E_Note
    Private Sub frmClosing(ByVal sender As System.Object, _
                           ByVal e As System.Windows.Forms.FormClosingEventArgs) _
                           Handles Me.FormClosing

    End Sub

    Public Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Dispose()
    End Sub
#Region "Identifier"
    Dim TableCode As Long

    Dim xTop As Integer
    Dim xLeft As Integer

    ''' <summary>
    ''' The fields are set before InitializeComponent so that Frm_Load can read them. When TableCode
    ''' is left at its default of 0, no record is loaded.
    ''' </summary>
    Sub New(ByVal xTop As Integer, ByVal xLeft As Integer, Optional ByVal TableCode As Long = 0)
        Me.xLeft = xLeft
        Me.xTop = xTop

        Me.TableCode = TableCode
        InitializeComponent()

    End Sub
#End Region

    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The stored position is applied only when xLeft is positive, so New(100, 0) keeps the
        ' default placement and ignores xTop.
        If xLeft > 0 Then
            Me.Top = xTop
            Me.Left = xLeft
        End If

        If Val(TableCode) > 0 Then
            Call L_Data()
        End If

    End Sub
    Sub L_Data()
        ' Any error below, including a query that returns no rows (Rows(0) fails), jumps to L0 and
        ' is reported through Error_Box.
        On Error GoTo L0
        Dim DB As New DataSet
        If MdlsPoblic.E_Data.Open_Data(Me, DB, "Select *,dbo.Get_Name_User(Code_User_Note) as Name_User from R_Note Where Code_R_Note = " & Val(TableCode), , "DB") = False Then
            Exit Sub
        End If

        With DB.Tables("DB")
            lblUser.Text = .Rows(0).Item("Name_User")
            lblDate.Text = .Rows(0).Item("Date_R_Note")
            ' The record time comes from Date_Update.
            lblTime.Text = Format(.Rows(0).Item("Date_Update"), "HH:mm")

            lblDate2.Text = .Rows(0).Item("Date_R_Note")
            lblTime2.Text = Format(.Rows(0).Item("Time_R_Note"), "HH:mm")

            ' The stored numbers are shown one higher, so a stored 0 appears as 1.
            lblFori.Text = .Rows(0).Item("Fori_R_Note") + 1
            lblSecur.Text = .Rows(0).Item("Security_R_Note") + 1

            lblMatn.Text = .Rows(0).Item("Matn_R_Note").ToString
            lblOnvan.Text = .Rows(0).Item("Onvan_R_Note").ToString

            Dim IDP As Long
            If .Rows(0).Item("BGS") > 1 Then
                cmdParaf.Visible = True

                IDP = MdlsPoblic.E_Data.Find_Data(Me, "Select Code_R_Paraf from R_Paraf Where Code_R_Note =" & Val(TableCode))
                ' The found code is kept in the button's Tag for cmdListParaf_Click.
                If IDP > 0 Then
                    cmdListParaf.Tag = IDP
                    cmdListParaf.Visible = True
                End If
            End If

        End With
        Exit Sub
L0:
        MdlsPoblic.E_Error.Error_Box(Err, Me, "L_Data_" & Me.Text, True)
    End Sub
    Private Sub cmdParaf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdParaf.Click
        If Mdls_Event.MDL_Paraf(Me, Mdls_Event.Zen_Noe_Event.Note, TableCode) = True Then
            MdiMainForm.SMA_Note(False)
        End If
    End Sub
    Private Sub cmdListParaf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdListParaf.Click
        ' The list opens 50 pixels up and 50 right of this form's given position, filtered to this
        ' record's code.
        Mdls_Event.MDL_Event_Click(Me, Mdls_Event.Zen_Noe_Event.Paraf, Val(cmdListParaf.Tag), xTop - 50, xLeft + 50, True, " AND Code_R_Note =" & Val(TableCode))

    End Sub
End Class

' Records a note against an existing note or referral, and moves that source row's BGS and BGN
' flags to the values picked in two combo boxes. The constructor stores the event kind and its
' code. Save_Data then builds an optional R_Paraf insert followed by an update of the source row.
' It sends both as one batch and logs an event on success.
Imports ESH.Data

Public Class Frm_R_Paraf

#Region "Declar"
    Private TableCode As Long

    Private xNoe_P As Mdls_Event.Zen_Noe_Event
    Private Noe_P As Int32
    Private Code_Event As Long

#End Region

    Public Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Close()
    End Sub


    Sub New(ByVal Noe_P As Integer, ByVal Code_Event As Long, Optional ByVal TableCode As Long = 0)
        ' The integer kind is converted to the enum that Save_Data branches on, and it is stored
        ' before InitializeComponent runs.
        xNoe_P = Noe_P
        Me.Code_Event = Code_Event
        Me.TableCode = TableCode
        InitializeComponent()

    End Sub


    Private Sub Frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The defaults give BGS = 2 and BGN = 3 when saved, because Save_Data adds 1 and 2 to the
        ' indexes.
        COM_BGN.SelectedIndex = 1
        COM_BGS.SelectedIndex = 1
    End Sub

#Region "Save Data"

    Public Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        Save_Data()
    End Sub

    Private Sub TextBox_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtMatn.KeyPress

        Select Case sender.Name
            Case txtMatn.Name
            Case Else
        End Select

        If e.KeyChar = ChrW(Keys.Enter) Then
            Select Case sender.Name
                Case txtMatn.Name
            End Select
        End If
    End Sub


    Private Function Save_Data() As Boolean
        ' Any runtime error jumps to label 1 and shows an error box. The success path returns
        ' before reaching that label.
        On Error GoTo 1

        Dim SQLText As String = ""
        Dim SQLText_Paraf As String = ""
        Dim FieldName As String = ""
        Dim FarSQLText As String = ""


        Select Case xNoe_P
            Case Mdls_Event.Zen_Noe_Event.Note
                FieldName = "Code_R_Note"
                ' The flag values are built from the combo indexes. For example, index 0 in both
                ' combos writes BGS = 1 and BGN = 2 to the source row.
                FarSQLText = " Update R_Note Set BGS= " & COM_BGS.SelectedIndex + 1 & " , BGN = " & COM_BGN.SelectedIndex + 2 & " Where " & FieldName & " = " & Code_Event


            Case Mdls_Event.Zen_Noe_Event.Erja
                FieldName = "Code_Erja"
                FarSQLText = " Update R_Erja Set BGS= " & COM_BGS.SelectedIndex + 1 & " , BGN = " & COM_BGN.SelectedIndex + 2 & " Where Code_R_Erja = " & Code_Event

        End Select

        ' This value is read before the insert and is later passed to Event_Save.
        Dim Max As Double = MdlsPoblic.E_Data.Max_Data(Me, "R_Paraf", "Code_R_Paraf", 1)

        Dim MCMD As New Databank.ESH_ParametrCollection

        ' With blank text, no paraf row is built and the batch carries only the flag update.
        If txtMatn.Text.Trim <> Nothing Then
            ' FieldName links the new row to either a note or a referral through Code_Event.
            SQLText_Paraf = "Insert into R_Paraf  (Matn_R_Paraf,Code_User,Date_R_Paraf, Time_R_Paraf, BGN,Is_Read," & FieldName & ") values("
            SQLText_Paraf += "@Matn_R_Paraf"
            MCMD.Add("@Matn_R_Paraf", SqlDbType.VarChar, txtMatn.Text.Trim)
            SQLText_Paraf += "," & E_User.z_User.Code_User
            SQLText_Paraf += ",'" & MeDate & "'"
            SQLText_Paraf += ",getdate()"
            ' A new paraf starts with BGN 1 and Is_Read 0.
            SQLText_Paraf += ",1,0"
            SQLText_Paraf += "," & Code_Event
            SQLText_Paraf += ");"
        End If

        ' The insert and the update run together in one call. On failure the function returns its
        ' default False and skips both the event log and the dialog result.
        If MdlsPoblic.E_Data.ExecuteNonquery(Me, SQLText_Paraf & FarSQLText, CommandType.Text, MCMD.Params) = False Then
            Exit Function
        End If

        Mdls_Event.Event_Save(Me, Event_Class.Event_Type.Paraf, CLng(Max))

        ' Yes tells the opening form that the save went through.
        Me.DialogResult = DialogResult.Yes
        Return True
1:      MdlsPoblic.E_Error.Error_Box(Err, Me, "Save_Data_" & Me.Text)
    End Function
#End Region

End Class

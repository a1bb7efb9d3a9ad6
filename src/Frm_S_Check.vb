' A form that creates or edits one row of S_Pardakht_Check. TableCode, set by the constructor,
' picks the path: above zero, Load reads that row into the controls and Save updates it; zero,
' Load fills txtCode from E_Data.Max_Data and Save inserts a new row. Saving runs the control
' validations, then, for new rows only, the MDLS_Maly check, then Save_Data. A successful save
' sets DialogResult to Yes.
Imports ESH.Tools
Imports ESH.Error
Imports ESH.Data.Databank
Imports System.Data.SqlClient
Public Class Frm_S_Check
    Dim TableCode As Long
    ''' <summary>
    ''' Set True only after L_Data has copied an existing row into the controls.
    ''' </summary>
    Private EditMode As Boolean = False
    Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Code_Check preselects Z_Check and does not fill txtCode. Z_Check is disabled, so the
    ''' caller's choice cannot be changed in the form.
    ''' </summary>
    Public Sub New(Optional ByVal TableCode As Long = 0, Optional ByVal Code_Check As Long = 0)

        ' This call is required by the designer.
        Me.TableCode = TableCode
        InitializeComponent()
        ' Index 0 is stored as Noe_Check 1, because Save_Data writes SelectedIndex + 1.
        CMB_Noe.SelectedIndex = 0
        Z_Check.Enabled = False
        Z_Check.ID = Code_Check
        ' Add any initialization after the InitializeComponent() call.
        Z_User_Combo1.z_Load()
        Z_Date1.Reset()
    End Sub

    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If TableCode > 0 Then
            L_Data()

        Else
            txtCode.Text = E_Data.Max_Data(Me, "S_Pardakht_Check", "Code_Check", 1)
        End If
    End Sub

    Public Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        ' Each validation exits on the first failure, so nothing is written.
        If txtCode.Check_Validate(Nothing) = False Then Exit Sub
        If CMB_Noe.Check_Validate(Nothing) = False Then Exit Sub
        If Z_Check.Check_Validate() = False Then Exit Sub
        If TableCode = 0 Then
            ' Only new rows pass through this check, and a result of 0 cancels the save. Edits
            ' skip it.
            If MDLS_Maly.Maly_IS_Check_BP(Me, Z_Check.Val_ID) = 0 Then
                Exit Sub
            End If
        End If
        ' DialogResult is set only on success, so a failed write leaves the form open for another
        ' try.
        If Save_Data() = True Then
            Me.DialogResult = Windows.Forms.DialogResult.Yes
        End If
    End Sub

    Public Sub L_Data()
        Dim Q_Data As New DataTable
        ' If the query fails, the method returns and the controls keep their constructor defaults.
        If E_Data.Open_Data(Me, Q_Data, "Select * from S_Pardakht_Check Where Code_Check = " & Val(TableCode), True) = False Then Exit Sub
        Try
            With Q_Data
                ' When no row matches, EditMode stays False and the fields are left empty.
                If .Rows.Count = 0 Then Exit Sub
                ' An ACC_BGN above 1 (for example 2) still loads the fields for viewing but
                ' disables saving. Values of 0 or 1 leave the row editable.
                If Val(.Rows(0).Item("ACC_BGN")) > 1 Then
                    E_Error.MDL_MsgBox("این سند به حسابداری ارسال شده و قابل اصلاح نمی باشد", Noe_Msgbox:=ESH_Error.Noe_Msgbox.Information)
                    CmdSave.Enabled = False
                End If
                EditMode = True
                txtCode.Text = .Rows(0).Item("Code_Check")
                Z_Date1.Text = .Rows(0).Item("Date_Check")
                Z_Check.ID = .Rows(0).Item("Code_S_Pardakht")
                ' The stored value is 1-based, so a value of 3 selects index 2. This undoes the +1
                ' in Save_Data.
                CMB_Noe.SelectedIndex = .Rows(0).Item("Noe_Check") - 1
                txtMatn.Text = .Rows(0).Item("Matn_Check").ToString
                ' The user combo reads its own columns from the same loaded table.
                Z_User_Combo1.L_Data(Q_Data)
            End With

        Catch ex As Exception
            E_Error.Error_Box(ex, Me, True, "L_Data_" & Me.Text)
        End Try
    End Sub

    Private Function Save_Data() As Boolean
        Dim SQL As String = Nothing
        ' TableCode above 0 builds an UPDATE keyed by @STID. TableCode of 0 builds an INSERT.
        Select Case TableCode
            Case Is > 0
                SQL = "UPDATE S_Pardakht_Check SET " & _
                                        "Code_Check=@Code_Check " & _
                                        ",Noe_Check =@Noe_Check " & _
                                        ",Code_S_Pardakht=@Code_S_Pardakht" & _
                                        ",Date_Check=@Date_Check" & _
                                        ",Matn_Check=@Matn_Check " & _
                                        ",Level_U=@Level_U" & _
                                          ", BGN=@BGN" & _
                                          ", Code_Shobe=@Code_Shobe" & _
                                          ", Code_User=@Code_User" & _
                                          ", Date_Update=Getdate()" & _
                                          ", Save_Setting=@Save_Setting" & _
                                       " WHERE Code_Check = @STID "

            Case Is = 0
                SQL = "INSERT INTO S_Pardakht_Check("
                SQL &= "Code_Check " & _
                     ",Noe_Check " & _
                     ",Code_S_Pardakht" & _
                     ",Date_Check" & _
                     ",Matn_Check " & _
                     ",Level_U" & _
                     ", BGN" & _
                     ", Code_Shobe" & _
                     ", Code_User" & _
                     ", Date_Update" & _
                     ", Save_Setting "
                SQL &= ") Values ("
                SQL &= "@Code_Check " & _
                    ",@Noe_Check " & _
                    ",@Code_S_Pardakht" & _
                    ",@Date_Check" & _
                    ",@Matn_Check" & _
                    ", @Level_U" & _
                    ", @BGN" & _
                    ", @Code_Shobe" & _
                    ", @Code_User" & _
                    ", getdate()" & _
                    ", @Save_Setting "
                SQL &= ")"
        End Select

        Dim Params As New ESH_ParametrCollection
        With Params
            ' @STID is added in both cases, although only the UPDATE text uses it.
            .Add("@STID", SqlDbType.SmallInt, TableCode)
            .Add("@Code_Check", SqlDbType.SmallInt, txtCode.Z_Val)
            .Add("@Noe_Check", SqlDbType.TinyInt, CMB_Noe.SelectedIndex + 1)
            .Add("@Matn_Check", SqlDbType.VarChar, txtMatn.Text)
            .Add("@Date_Check", SqlDbType.VarChar, Z_Date1.Text)
            .Add("@Code_S_Pardakht", SqlDbType.Int, Z_Check.ID)
            ' BGN is always written as 1. The ACC_BGN column that L_Data checks is a separate
            ' field.
            .Add("@BGN", SqlDbType.TinyInt, 1)
            ' The combo adds its own parameters, including @Code_User, to the same collection
            ' before the statement runs.
            Z_User_Combo1.Save_Data(Params, "@Code_User")
            If E_Data.ExecuteNonquery(Me, SQL, CommandType.Text, .Params, True, 0) Then
                Return True
            Else
                Return False
            End If
        End With
    End Function

End Class

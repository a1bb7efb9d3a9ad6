' Hosts the MSH grid for one record type and routes its events to the xFind search helper and to
' SMA, which most handlers call again after a state change. The constructor fills the BGN combo
' according to Noe_form. It then either runs the form modally as a picker, handing the chosen code
' back through the ByRef MSH_Code, or places it as a child control inside MdiMainForm. Filter_SQL
' builds the condition tail from SQL_Filter, the find text, the optional branch and unit filters
' and a BGN clause, and Order_SQL sets the ORDER BY. CmdBGN moves the current record between BGN
' values 1 and 2.
Partial Public Class Frm_MSH
    Inherits ESH.Tools.Form

    Dim xFind As New ESH.Tools.Find_Object

    Private Sub MSH_Active_Find_Changhe(ByVal SelectedIndex As Integer) Handles MSH.Active_Find_Changhe
        ' The index is assigned only when it differs, so a repeated event with the same index
        ' leaves xFind unchanged.
        If xFind.Activ_Item <> SelectedIndex Then xFind.Activ_Item = SelectedIndex
    End Sub
    Private Sub MSH_SMA() Handles MSH.SMA
        SMA()
    End Sub
    ''' <summary>
    ''' The parts are joined in a fixed order: SQL_Filter, find clause, branch filter, unit filter,
    ''' then the BGN part. "-1" drops the BGN part. Omitting the argument builds the prefix and lets
    ''' MSH.BGN_STR finish it, so MainTableName "A" passes " AND A.BGN ". Any other string is
    ''' appended unchanged.
    ''' </summary>
    Private Function Filter_SQL(Optional ByVal BGN_Filter As String = Nothing) As String

        Dim Shobe_Filter As String = Nothing, Vahed_Filter As String = Nothing
        Dim xFind_SQL As String = xFind.Find_SQL(MSH.Find_text)
        ' When a flag is off its filter stays Nothing, which joins as an empty string, so that
        ' part simply drops out of the result.
        If XSH.IS_Shobe_Filter Then
            Shobe_Filter = Filter_Shobe(MainTableName)
        End If


        If XSH.IS_Sub_Data Then
            Vahed_Filter = Filter_User_Vahed(MainTableName)
        End If

        Select Case BGN_Filter
            Case "-1"
                Return SQL_Filter & xFind_SQL & Shobe_Filter & Vahed_Filter

            Case Nothing
                BGN_Filter = " AND " & MainTableName & ".BGN "

                Return SQL_Filter & xFind_SQL & Shobe_Filter & Vahed_Filter & MSH.BGN_STR(BGN_Filter)

            Case Else
                Return SQL_Filter & xFind_SQL & Shobe_Filter & Vahed_Filter & BGN_Filter
        End Select


    End Function
    Private Sub List_Shobe_ADD()
        ' Both flags must be set. The code column is added as a decimal field, and the name column
        ' as a text field looked up by subquery against S_Shobe.
        If XSH.IS_Shobe_Filter And IS_Shobe Then
            xFind.New_List(MainTableName & ".Code_Shobe", "کد شعبه", ESH.Tools.Find_Object.Noe_Object.Decimal, -1, True)
            xFind.New_List("(Select Name_Shobe From S_Shobe Where S_Shobe.Code_Shobe = " & MainTableName & ".Code_Shobe)", "شعبه", ESH.Tools.Find_Object.Noe_Object.Text, -1, True)
        End If
    End Sub
    Private Sub Order_SQL(Optional ByVal Order_Column As String = Nothing)
        ' An omitted column falls back to MainCodeName, so the default sort is by the main code.
        If Order_Column = Nothing Then Order_Column = MainCodeName
        MSH.Order_SQL = " ORDER BY " & Order_Column
    End Sub
    Function Count_STR() As String
        Return "XXTTOOPP"
    End Function

    Private Sub TMI_Voip_Click(sender As Object, e As EventArgs) Handles TMI_Voip.Click
        cmdVOIP_Click(cmdVOIP, Nothing)
    End Sub

    Private Sub Frm_MSH_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        MSH.Grid.Focus()
    End Sub

    Private Sub MSH_Click(sender As Object, e As EventArgs) Handles Me.Click, MSH.Click
        Me.BringToFront()

    End Sub

#Region "Form"
    Public Sub CmdExit_Click(sender As Object, e As EventArgs) Handles CmdExit.Click

        ' The form is hidden first and then disposed, so the embedded child leaves MdiMainForm at
        ' once.
        Visible = False
        Dispose()

    End Sub
    Private Sub Frm_MSH_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' Sets a minimum width of 650 while the select button shows and 550 otherwise.
        If cmdSelect.Visible And Width < 650 Then
            Width = 650
        ElseIf Not cmdSelect.Visible And Width < 550 Then
            Width = 550
        End If
    End Sub
    Dim XSH As New Z_SH

    Public Sub New(ByVal Main_Noe As Z_SH.Noe_SMA, ByVal Main_IS_Select As Boolean, ByVal SQL_Filter As String, Optional ByVal Noe_Code As Long = Nothing, Optional ByRef MSH_Code As Long = Nothing, Optional ByVal xCode_Data As Long = Nothing)

        ' This call is required by the designer.
        Me.xCode_Data = xCode_Data
        InitializeComponent()
        Noe_form = Main_Noe
        MSH.xCon = E_Data.Con
        MSH.TOPCOUNT_List.Visible = True
        MSH.Sort_ASC.Visible = True
        MSH.Sort_Desc.Visible = True
        ' A nonzero xCode_Data is placed in the find box before SMA runs at the end of the
        ' constructor, so the first load already searches for it.
        If xCode_Data <> 0 Then MSH.TXT_Find.Text = xCode_Data
        ' Add any initialization after the InitializeComponent() call.
        cmdSelect.Visible = Main_IS_Select
        cmdPrint.Visible = False
        Me.SQL_Filter = SQL_Filter

        Select Case Noe_form
            Case Z_SH.Noe_SMA.M_Afrad
                MSH.BGN.Items.Clear()
                MSH.BGN.Items.Add("نمایش همه")
                MSH.BGN.Items.Add("فقط سرپرست")
                MSH.BGN.Items.Add("افراد تحت پوشش")
                ' Noe_Code is used only here. When it is omitted it is 0, which selects the first
                ' item.
                MSH.BGN.SelectedIndex = Noe_Code

            Case Z_SH.Noe_SMA.KD_Ghabz
                ' In select mode the receipt combo is hidden, so the picker stays on the index set
                ' below and the user cannot change it.
                If Main_IS_Select Then MSH.BGN.Visible = False
                MSH.BGN.Items.Clear()
                MSH.BGN.Items.Add("قبوض خام")
                MSH.BGN.Items.Add("قبوض تحویلی")
                MSH.BGN.Items.Add("قبوض تسویه شده")
                MSH.BGN.Items.Add("نمایش همه")
                MSH.BGN.SelectedIndex = 1


            Case Z_SH.Noe_SMA.K_Taj

                MSH.BGN.Items.Clear()
                MSH.BGN.Items.Add("نمایش همه")
                MSH.BGN.Items.Add("تسویه نشده ها")
                MSH.BGN.Items.Add("تسویه شده ها")
                MSH.BGN.SelectedIndex = 1

            Case Else
                ' Other form types keep the designer's items, so that list needs at least two
                ' entries.
                MSH.BGN.SelectedIndex = 1
        End Select


        ShowInTaskbar = True

        XSH.Noe_Form = Noe_form
        XSH.Set_SMA(Noe_form)
        SMA()
        If Main_IS_Select Then
            ' ShowDialog blocks inside the constructor. MSH_Code is written back only when
            ' cmdSelect_Click ends the dialog with OK.
            If ShowDialog() = DialogResult.OK Then
                Select Case Noe_form
                    Case Z_SH.Noe_SMA.KD_Ghabz

                        ' Receipts return column 1 of the current row. Other types return the
                        ' column 0 value that cmdSelect_Click stored in the field.
                        MSH_Code = Val(MSH.CurrentValue(1))
                    Case Else
                        MSH_Code = Me.MSH_Code


                End Select
            End If
        Else
            ' TopLevel must be False before the form is added to another control's collection.
            ' Centering example: parent height 800 and form height 500 give Top 150.
            TopLevel = False
            MdiMainForm.Controls.Add(Me)
            BringToFront()
            Top = (MdiMainForm.Height - Height) / 2
            Left = (MdiMainForm.Width - Width) / 2
            Show()

        End If

    End Sub
    Private Sub Frm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The first row is selected only when rows exist, which avoids setting Row on an empty
        ' grid.
        If MSH.RowCount > 0 Then
            MSH.Grid.Row = 0
            MSH.Focus()
            MSH.Grid.Select()
        End If

    End Sub
    Private Sub MSH_BGN_SelectedIndexChanged(ByVal sender As System.Object, ByVal BGN As Integer) Handles MSH.BGN_SelectedIndexChanged
        SMA()
        BGN_State = BGN
        ' CmdBGN_Click decides its direction by comparing against these captions, so the two
        ' strings must stay identical.
        If BGN = 2 Then
            CmdBGN.Text = "فعال سازی"

        Else
            CmdBGN.Text = "بایگانی"
        End If
    End Sub
    Private Sub MSH_ORDER_SelectedIndexChanged(ByVal sender As System.Object, ByVal ORDER As Integer) Handles MSH.ORDER_SelectedIndexChanged
        Me.SMA()
    End Sub
    Private Sub CmdBGN_Click(sender As Object, e As EventArgs) Handles CmdBGN.Click
        ' Does nothing without rows or a current key. Value 2 archives and 1 activates. With no
        ' Tag a dialog form handles the change; with a Tag the user confirms and the BGN column is
        ' updated directly.
        If MSH.RowCount < 1 Then Return
        If MSH.CurrentValue(0) Is Nothing Then Exit Sub

        Dim Noe_Msg As String = "بایگانی"
        Dim Value As Integer = 2
        If CmdBGN.Text = "فعال سازی" Then
            Noe_Msg = "فعال سازی"
            Value = 1
        End If
        If Value = 2 Then
            If CmdBGN.Tag Is Nothing Then
                Dim xFrm As New Frm_BGN(MainTableName, MainCodeName, Val(MSH.CurrentDataRow(0)), MSH.CurrentDataRow(1))
                If xFrm.ShowDialog() = DialogResult.OK Then
                    ' SMA runs again only when the dialog returns OK, so a cancelled change leaves
                    ' the grid as it was.
                    Me.SMA()
                End If


            Else
                If E_Error.MDL_MsgBox("آیا مایل به بایگانی " & Val(MSH.CurrentDataRow(0)) & " - " & MSH.CurrentDataRow(1) & " هستید؟", ESH.Error.ESH_Error.Noe_Msgbox.MsOkOnly, Me.Text, ESH.Error.ESH_Error.Noe_Button.OkCancel) = MsgBoxResult.Yes Then
                    ' The grid is reloaded only if the update reports success.
                    If E_Data.ExecuteNonquery(Me, "Update " & MainTableName & " Set BGN = 2 Where " & MainCodeName & " = " & Val(MSH.CurrentDataRow(0))) Then
                        Me.SMA()
                    End If
                End If
            End If

        Else

            If CmdBGN.Tag Is Nothing Then
                Dim xFrm As New Frm_Active(MainTableName, MainCodeName, Val(MSH.CurrentDataRow(0)), MSH.CurrentDataRow(1))
                If xFrm.ShowDialog() = DialogResult.OK Then
                    Me.SMA()
                End If


            Else
                If E_Error.MDL_MsgBox("آیا مایل به فعال سازی " & Val(MSH.CurrentDataRow(0)) & " - " & MSH.CurrentDataRow(1) & " هستید؟", ESH.Error.ESH_Error.Noe_Msgbox.MsOkOnly, Me.Text, ESH.Error.ESH_Error.Noe_Button.OkCancel) = MsgBoxResult.Yes Then
                    If E_Data.ExecuteNonquery(Me, "Update " & MainTableName & " Set BGN = 1 Where " & MainCodeName & " = " & Val(MSH.CurrentDataRow(0))) Then
                        Me.SMA()
                    End If
                End If
            End If

        End If


    End Sub
    Private Sub MSH_DoubleClick(sender As Object, e As EventArgs) Handles MSH.DoubleClick
        If cmdSelect.Visible Then
            cmdSelect_Click(cmdSelect, Nothing)
        Else
            ' Double-click picks the row in select mode and opens it for editing otherwise.
            cmdEdit_Click(CmdEdit, Nothing)
        End If
    End Sub
    Private Sub DGW_KeyDown(sender As Object, e As KeyEventArgs) Handles MSH.KeyDown
        If e.KeyCode = Keys.Enter Then
            If e.Control Then
                ' Ctrl+Enter always goes to cmdSelect_Click, which exits at once when the select
                ' button is hidden, so it does nothing in browse mode.
                cmdSelect_Click(cmdSelect, Nothing)
            Else
                If cmdSelect.Visible Then
                    cmdSelect_Click(cmdSelect, Nothing)
                Else
                    cmdEdit_Click(CmdEdit, Nothing)
                End If
            End If

        End If
    End Sub
    Public Sub cmdSelect_Click(sender As Object, e As EventArgs) Handles cmdSelect.Click
        If Not cmdSelect.Visible Then Exit Sub
        If MSH.RowCount < 1 Then Return
        If MSH.CurrentValue(0) Is Nothing Then Exit Sub
        ' The key is stored in the field first, because the constructor reads it after ShowDialog
        ' returns.
        MSH_Code = MSH.CurrentValue(0)

        ' Setting DialogResult closes the modal form.
        DialogResult = DialogResult.OK
    End Sub
    Private Sub TMI_New_Click(sender As Object, e As EventArgs) Handles TMI_Print.Click, TMI_Delet.Click, TMI_New.Click, TMI_Kartex.Click, TMI_Edit.Click
        ' Dispatches on the late-bound Name of the clicked menu item, so each item's Name must
        ' match the button it forwards to.
        Select Case sender.name
            Case TMI_New.Name
                CmdNew_Click(CmdEdit, e)
            Case TMI_Delet.Name
                cmdDelete_Click(cmdDelete, e)
            Case TMI_Edit.Name
                CmdEdit_Click(CmdEdit, e)
            Case TMI_Print.Name
                cmdPrint_Click(CmdEdit, e)
            Case TMI_Kartex.Name
                cmdKartex_Click(cmdKartex, e)
        End Select
    End Sub


#End Region
End Class

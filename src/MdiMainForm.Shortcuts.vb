Imports ESH.Error.ESH_Error
Imports ESH.Data
Imports System.Data.SqlClient
Partial Public Class MdiMainForm
    Inherits ESH.Tools.Form

    ''' <summary>
    ''' Writes one row for the given button into User_Desktop: its tag, position and size as
    ''' SmallInt, visibility as a 1 or 0 bit, and the parent code as a TinyInt. The ExecuteNonquery
    ''' result is ignored, so a failed insert does not stop the caller.
    ''' </summary>
    Private Sub User_Desktop_Save(ByVal xBTN As Object, ByVal Parent As Integer)

        Dim _Param As New Databank.ESH_ParametrCollection
        Dim _SQL As String =
            " Insert Into User_Desktop " _
            & "(Code_User,xTag,xTop,xLeft,xWidth,xHeight,xVisible,xParent) " _
            & "Values " _
            & "(@Code_User,@xTag,@xTop,@xLeft,@xWidth,@xHeight,@xVisible,@xParent) "
        _Param.Add("@Code_User", SqlDbType.Int, E_User.z_User.Code_User, False, 0)
        _Param.Add("@xTag", SqlDbType.VarChar, xBTN.Tag, False, 0)
        _Param.Add("@xTop", SqlDbType.SmallInt, xBTN.Top, False, 0)
        _Param.Add("@xLeft", SqlDbType.SmallInt, xBTN.Left, False, 0)
        _Param.Add("@xWidth", SqlDbType.SmallInt, xBTN.Width, False, 0)
        _Param.Add("@xHeight", SqlDbType.SmallInt, xBTN.Height, False, 0)
        _Param.Add("@xVisible", SqlDbType.Bit, IIf(xBTN.Visible = True, 1, 0), False, 0)
        _Param.Add("@xParent", SqlDbType.TinyInt, Parent, False, 0)

        E_Data.ExecuteNonquery(Me, _SQL, CommandType.Text, _Param.Params, True, 0)


    End Sub

    Public Sub Desktop_Reset()
        ' The three groups take a quarter, a quarter and a half of the panel. Example: a panel 400
        ' high gives heights of 100, 100 and 200 and tops of 0, 100 and 200. A fractional quotient
        ' is rounded when assigned.
        GR_Erja.Height = Panel1.Height / 4
        GR_Note.Height = Panel1.Height / 4
        GR_Other.Height = Panel1.Height / 2

        GR_Erja.Left = 3
        GR_Note.Left = 3
        GR_Other.Left = 3

        GR_Erja.Top = 0

        GR_Note.Top = GR_Erja.Bottom

        GR_Other.Top = GR_Note.Bottom

        ' Each grid is kept shorter than its group, by 30 in the first two and 60 in the last, to
        ' leave room for the group's caption and other controls.
        DGW_Erja.Height = GR_Erja.Height - 30
        DGW_Note.Height = GR_Note.Height - 30
        DGW_Other.Height = GR_Other.Height - 60

    End Sub

#Region "Short Cut"

    ''' <summary>
    ''' Rebuilds the desktop shortcut buttons from User_ShortCut for the current user. If the read
    ''' fails, the existing buttons are left as they are. Otherwise every control whose name starts
    ''' with BTN_ is removed first, so repeated calls do not stack duplicates.
    ''' </summary>
    Public Sub SH_Create()
        Dim _dt As New DataTable
        Dim _Param As New Databank.ESH_ParametrCollection
        _Param.Add("@Code_User", SqlDbType.Int, E_User.z_User.Code_User, False, 0)

        If E_Data.Open_Data(Me, _dt, "Select * from User_ShortCut Where Code_User = @Code_User", _Param.Params, True) = False Then
            Exit Sub
        End If

        ' ToList takes a snapshot, so removing from Controls inside the loop does not break the
        ' enumeration.
        For Each X As Object In Me.Controls.OfType(Of Control)().ToList()
            If Mid(X.Name, 1, 4) = "BTN_" Then
                Controls.Remove(X)
                X.Dispose()
            End If
        Next

        With _dt
            ' An empty table exits after the old buttons are removed, which leaves the desktop
            ' with no shortcuts.
            If .Rows.Count = 0 Then Exit Sub
            Dim i As Integer
            For i = 0 To .Rows.Count - 1
                Dim xBTN As New Button
                ' All four mouse handlers are attached to each button; together they give the
                ' click-to-run and drag-to-move behaviour.
                AddHandler xBTN.Click, AddressOf xBTn_Click
                AddHandler xBTN.MouseDown, AddressOf xBTn_MouseDown
                AddHandler xBTN.MouseMove, AddressOf xBTn_MouseMove
                AddHandler xBTN.MouseUp, AddressOf xBTn_MouseUp
                xBTN.BackColor = G_Cmd_BackColor
                xBTN.FlatStyle = System.Windows.Forms.FlatStyle.Flat
                xBTN.UseVisualStyleBackColor = False
                xBTN.Visible = True


                ' The stored name gets the BTN_ prefix that the removal loop above looks for.
                xBTN.Name = "BTN_" & .Rows(i).Item("USH_Name").ToString
                ' Size and position are read as text and converted by assignment, so a null cell
                ' becomes an empty string that cannot be converted.
                xBTN.Width = .Rows(i).Item("cWidth").ToString
                xBTN.Height = .Rows(i).Item("cHeight").ToString
                xBTN.Top = .Rows(i).Item("cTop").ToString
                xBTN.Left = .Rows(i).Item("cLeft").ToString
                ' The colour is stored as a Win32 integer; the Save branch of TL_Short_New_Click
                ' writes it back with ColorTranslator.ToWin32.
                xBTN.BackColor = ColorTranslator.FromWin32(CType(.Rows(i).Item("cColor"), Integer))
                xBTN.ShortKey = .Rows(i).Item("HotKey").ToString
                xBTN.Text = .Rows(i).Item("Caption").ToString
                ' Tag holds the operation that xBTn_Click passes to MDL_Short_Run; the Save branch
                ' also uses a non-empty Tag to decide which controls to store.
                xBTN.Tag = .Rows(i).Item("Operation").ToString
                xBTN.Z_Load_Byte(.Rows(i).Item("Pic"))
                Controls.Add(xBTN)
            Next
        End With
    End Sub
    Public Sub xBTn_Click(ByVal sender As Object _
                          , ByVale As System.EventArgs)
        ' Click is raised before MouseUp, so a left press in edit mode, where cMouse_Drog is still
        ' True, moves the button without running its operation.
        If cMouse_Drog = True Then Exit Sub
        MDL_Short_Run(sender.tag)
    End Sub
    Public Sub xBTn_MouseDown(ByVal sender As Object _
                              , ByVal e As System.Windows.Forms.MouseEventArgs)
        ' The context menu is cleared on every press and attached again only in edit mode, so
        ' right-clicking outside edit mode shows no delete or edit menu.
        sender.ContextMenuStrip = Nothing
        If cIS_Edit = False Then
            Exit Sub
        Else
            sender.ContextMenuStrip = CMS_Shortcut
            If e.Button = MouseButtons.Left And cIS_Edit = True Then
                cMouse_Drog = True
                ' The press point is kept relative to the button; MouseMove uses it to keep that
                ' same point under the cursor while dragging.
                cMouse_y = e.Y
                cMouse_x = e.X
                sender.Cursor = Cursors.SizeAll
            End If
        End If
    End Sub
    Public Sub xBTn_MouseMove(ByVal sender As Object _
                              , ByVal e As System.Windows.Forms.MouseEventArgs)
        If cMouse_Drog = True Then
            ' e.X is relative to the button, so the offset from the press point is the distance to
            ' move. Example: pressed at x 10, then the mouse reaches x 25, so Left grows by 15 and
            ' the cursor is back at x 10 inside the button.
            sender.Left = sender.Left + e.X - cMouse_x
            sender.Top = sender.Top + e.Y - cMouse_y
        End If
    End Sub
    Public Sub xBTn_MouseUp(ByVal sender As Object _
                            , ByVal e As System.Windows.Forms.MouseEventArgs)
        ' Ends any drag and restores the cursor, whether or not a drag was in progress.
        cMouse_Drog = False
        sender.Cursor = Cursors.Default
    End Sub
    Private Sub CMS_Shortcut_Click(ByVal sender As Object _
                                   , ByVal e As System.EventArgs) Handles CmM_Delete.Click _
                                                                        , CmM_Edit.Click
        ' The clicked menu item is told apart by its name, because both items share this handler.
        Select Case sender.name
            Case CmM_Delete.Name
                If E_Error.MDL_MsgBox("آيا مايل به حذف ميانبر هستيد؟", ESH.Error.ESH_Error.Noe_Msgbox.Warning_Yes_No, "حذف ميانبر", ESH.Error.ESH_Error.Noe_Button.Default) = MsgBoxResult.Yes Then
                    ' Only the control is removed from the form; User_ShortCut changes only when
                    ' the Save branch rewrites the user's rows.
                    Me.Controls.Remove(CMS_Shortcut.SourceControl)
                End If
            Case CmM_Edit.Name
                Dim xBTN As New Button
                xBTN = CMS_Shortcut.SourceControl
                ' The button's properties are copied onto the shortcut settings form's button, and
                ' that form is opened in update mode. Only a Yes result copies the edited values
                ' back onto the desktop button.
                With Frm_ST_Shotcut.xBTN
                    .Width = xBTN.Width
                    .Height = xBTN.Height
                    .Tag = xBTN.Tag
                    .ShortKey = xBTN.ShortKey
                    .Name = xBTN.Name
                    .Text = xBTN.Text
                    .BackColor = xBTN.BackColor
                    .BackgroundImage = xBTN.BackgroundImage

                    .UseVisualStyleBackColor = xBTN.UseVisualStyleBackColor
                    .FlatStyle = xBTN.FlatStyle
                    Frm_ST_Shotcut.TableCode = 1 '-->1 = Update
                    If Frm_ST_Shotcut.ShowDialog(Me) = Windows.Forms.DialogResult.Yes Then
                        Me.CMS_Shortcut.SourceControl.Width = .Width
                        Me.CMS_Shortcut.SourceControl.Height = .Height
                        Me.CMS_Shortcut.SourceControl.Tag = .Tag
                        CType(Me.CMS_Shortcut.SourceControl, Button).ShortKey = .ShortKey
                        ' The name is copied back without the BTN_ prefix being added here, so
                        ' SH_Create's removal only finds it if the settings form kept the prefix.
                        Me.CMS_Shortcut.SourceControl.Name = .Name
                        Me.CMS_Shortcut.SourceControl.Text = .Text
                        Me.CMS_Shortcut.SourceControl.BackColor = .BackColor
                        Me.CMS_Shortcut.SourceControl.BackgroundImage = .BackgroundImage
                    End If
                End With
        End Select
    End Sub

    Private Sub TL_Short_New_Click(ByVal sender As Object _
                                       , ByVal e As System.EventArgs) Handles TL_Short_New.Click _
                                                                        , TL_Short_Save.Click _
                                                                        , TL_Short_Edit.Click
        Select Case sender.name
            Case TL_Short_New.Name
                ' New buttons are offered only in edit mode; they start with the flat desktop
                ' style and a size of 160 by 35.
                If cIS_Edit = False Then Exit Sub
                Dim xBTN As New Button
                xBTN.BackColor = G_Cmd_BackColor
                xBTN.FlatStyle = System.Windows.Forms.FlatStyle.Flat
                xBTN.UseVisualStyleBackColor = False
                xBTN.Visible = True
                xBTN.Width = 160
                xBTN.Height = 35
                ' The settings form receives the new button in insert mode; this handler does not
                ' add the button to the desktop.
                Frm_ST_Shotcut.xBTN = xBTN
                Frm_ST_Shotcut.TableCode = 0 '-->0 = Insert
                Frm_ST_Shotcut.ShowDialog(Me)
            Case TL_Short_Edit.Name
                ' Edit and Save switch states: edit mode enables New and Save and lets buttons be
                ' dragged, and Save turns all of that off again.
                cIS_Edit = True
                TL_Short_New.Enabled = True
                TL_Short_Edit.Enabled = False
                TL_Short_Save.Enabled = True


            Case TL_Short_Save.Name
                cIS_Edit = False
                TL_Short_New.Enabled = False
                TL_Short_Edit.Enabled = True
                TL_Short_Save.Enabled = False

                Dim _BTN As Button
                Dim _Param As New Databank.ESH_ParametrCollection
                _Param.Add("@Code_User", SqlDbType.Int, E_User.z_User.Code_User, False, 0)

                ' All the user's shortcut rows are deleted first, and every tagged control is then
                ' inserted again, so the table ends up matching the desktop. If the delete fails,
                ' nothing is inserted.
                If E_Data.ExecuteNonquery(Me, "Delete From User_Shortcut Where Code_User = @Code_User ", CommandType.Text, _Param.Params, True, 0) = False Then
                    Exit Sub
                End If
                For i As Integer = 0 To Controls.Count - 1
                    ' A control whose Tag is Nothing compares equal to "" in VB, so only controls
                    ' with an operation are stored. Every tagged control is cast to Button on the
                    ' next line.
                    If Controls(i).Tag <> "" Then
                        _BTN = Controls(i)
                        _Param = New Databank.ESH_ParametrCollection
                        Dim _SQL As String =
                            " Insert Into User_ShortCut " _
                            & "(Code_User,USH_Name,cWidth,cHeight,cTop,cLeft,cColor,HotKey,Caption,Operation,Pic) " _
                            & "Values " _
                            & "(@Code_User,@USH_Name,@cWidth,@cHeight,@cTop,@cLeft,@cColor,@HotKey,@Caption,@Operation,@Pic) "
                        _Param.Add("@Code_User", SqlDbType.Int, E_User.z_User.Code_User, False, 0)
                        ' Every row is stored with the name BTN, so SH_Create names the rebuilt
                        ' buttons BTN_BTN.
                        _Param.Add("@USH_Name", SqlDbType.VarChar, "BTN", False, 0)
                        _Param.Add("@cWidth", SqlDbType.Int, _BTN.Width, False, 0)
                        _Param.Add("@cHeight", SqlDbType.Int, _BTN.Height, False, 0)
                        _Param.Add("@cTop", SqlDbType.Int, _BTN.Top, False, 0)
                        _Param.Add("@cLeft", SqlDbType.Int, _BTN.Left, False, 0)
                        _Param.Add("@cColor", SqlDbType.Int, ColorTranslator.ToWin32(_BTN.BackColor), False, 0)
                        _Param.Add("@HotKey", SqlDbType.VarChar, _BTN.ShortKey, False, 0)
                        _Param.Add("@Caption", SqlDbType.VarChar, _BTN.Text, False, 0)
                        _Param.Add("@Operation", SqlDbType.VarChar, _BTN.Tag, False, 0)
                        ' The picture is the only parameter added with True as its fourth
                        ' argument.
                        _Param.Add("@Pic", SqlDbType.Image, _BTN.Z_Save_Byte, True, 0)

                        E_Data.ExecuteNonquery(Me, _SQL, CommandType.Text, _Param.Params, True, 0)


                    End If
                Next
        End Select
    End Sub
#End Region

#Region "Shortcut Report"
    Public Sub Load_Report_Short()
        Dim _dt As New DataTable
        Dim _Param As New Databank.ESH_ParametrCollection
        _Param.Add("@Code_User", SqlDbType.Int, E_User.z_User.Code_User, False, 0)
        ' Lists reports marked as main and active that are either public or belong to the current
        ' user.
        If E_Data.Open_Data(Me _
                             , _dt _
                             , "Select * from User_Save_Report " & _
                               "Where IS_Main = 1 AND BGN = 1 AND " & _
                                     "(IS_Public = 1 OR Code_User = @Code_User)" _
                             , _Param.Params _
                             , True) = False Then
            Exit Sub
        End If
        ' The old report buttons are cleared only after the read succeeds, so a failed read keeps
        ' the previous list.
        Report_Panel.Controls.Clear()
        Try
            With _dt
                For i As Integer = 0 To .Rows.Count - 1
                    Dim BTN As New Button
                    AddHandler BTN.Click, AddressOf xReport_BTn_Click
                    BTN.BackColor = G_Cmd_BackColor
                    BTN.FlatStyle = System.Windows.Forms.FlatStyle.Flat
                    BTN.UseVisualStyleBackColor = False
                    BTN.Left = 5
                    ' The buttons are stacked 36 apart with height 35, leaving a 1-pixel gap.
                    ' Example: the third button, with i 2, has its top at 77.
                    BTN.Top = (i * 36) + 5
                    BTN.Width = Report_Panel.Width - 10
                    BTN.Height = 35
                    BTN.Visible = True
                    ' Name holds the report's ID_SR and Tag its report type. xReport_BTn_Click and
                    ' CMS_Report_Click read them back with Val and CType.
                    BTN.Name = .Rows(i).Item("ID_SR")
                    BTN.Text = .Rows(i).Item("Name_SR")
                    BTN.Tag = .Rows(i).Item("Noe_Report")
                    BTN.ContextMenuStrip = CMS_Report
                    Report_Panel.Controls.Add(BTN)
                Next
            End With
        Catch ex As Exception
            E_Error.Error_Box(ex, Me, True, "", Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Runs each non-empty statement in order and returns False at the first one that fails; the
    ''' statements after it are not run.
    ''' </summary>
    Private Function SP_Command_For(ByVal SP_SQL() As String) As Boolean
        For I As Integer = 0 To SP_SQL.Length - 1
            If SP_SQL(I) <> "" Then
                If E_Data.ExecuteNonquery(Me, SP_SQL(I)) = False Then Return False
            End If
        Next
        Return True
    End Function
    Private Sub xReport_BTn_Click(ByVal sender As Object _
                                  , ByVale As System.EventArgs)
        ' This marker in the stored scripts is replaced with ID_SYS_TMP, so each session works on
        ' objects with its own names.
        Dim _Key As String = "@###@"
        Dim _dt As New DataTable
        Dim _Param As New Databank.ESH_ParametrCollection
        _Param.Add("@ID_SR", SqlDbType.Int, Val(sender.name), False, 0)


        If E_Data.Open_Data(Me _
                             , _dt _
                             , "Select * from User_Save_Report " & _
                               "Where BGN = 1 AND ID_SR = @ID_SR" _
                             , _Param.Params _
                             , True) = False Then
            Exit Sub
        End If
        If _dt.Rows.Count = 0 Then Exit Sub

        ' The stored text "char(39)" becomes a quote, and the scripts are split at a semicolon
        ' followed by a line break. A semicolon without a following line break stays inside its
        ' statement.
        Dim SP_SQL_Del() As String = Split(Replace(Replace(_dt.Rows(0)("SQL_Del"), "char(39)", "'"), _Key, ID_SYS_TMP), ";" & vbNewLine)
        Dim SP_SQL() As String = Split(Replace(Replace(_dt.Rows(0)("SQL_Create"), "char(39)", "'"), _Key, ID_SYS_TMP), ";" & vbNewLine)
        Dim SP_Param() As String = Split(Replace(Replace(_dt.Rows(0)("Parametr"), "char(39)", "'"), _Key, ID_SYS_TMP), "@#@")
        ' The report type comes from the button's Tag, which Load_Report_Short filled from
        ' Noe_Report.
        Dim _Noe_Report As Frm_Prv.Enum_Noe_Prv = CType(sender.tag, Integer)
        Select Case _Noe_Report
            ' The delete script runs before and after the create script, so objects left over from
            ' an earlier run are dropped first and the new ones are dropped when done. Any other
            ' report type does nothing here.
            Case Frm_Prv.Enum_Noe_Prv.K_Khayerin
                If SP_Command_For(SP_SQL_Del) = False Then Exit Sub
                If SP_Command_For(SP_SQL) = False Then Exit Sub
                If SP_Command_For(SP_SQL_Del) = False Then Exit Sub
        End Select
    End Sub

    Private Sub CMS_Report_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TS_SR_Del.Click, TS_SR_Edit.Click
        Select Case sender.name
            Case TS_SR_Del.Name
                ' The report is identified by the ID_SR stored in the button's Name, and the list
                ' is rebuilt only when the delete reports success.
                If E_Data.MsgBox_Delete(Me, "User_Save_Report", "ID_SR", Val(CMS_Report.SourceControl.Name), "", "آیا مایل به حذف " & CMS_Report.SourceControl.Text & " هستید؟", True, False) Then
                    Load_Report_Short()
                End If
            Case TS_SR_Edit.Name
                ' The save form opens in edit mode for this report's ID, and the list reloads only
                ' when it returns the value -1.
                If subMain.MDL_Form_Load(Me, New Frm_Report_Save("", "", "", "", 0 _
                                                                 , Val(CMS_Report.SourceControl.Name)) _
                                         , True, True) _
                                         = CType(-1, System.Windows.Forms.DialogResult) Then
                    Load_Report_Short()
                End If
        End Select
    End Sub
#End Region

    Private Sub Z_SMS1_SMS_Send_Event(ByVal Message As String _
                 , ByVal Is_Error As Boolean _
                 , ByVal Str_Error As String) Handles Z_SMS1.SMS_Send_Event

        Select Case Is_Error
            Case False
                ' The time is built from unpadded parts, so 9:05:03 shows as 9:5:3. A failed send
                ' also records the error text below a separator line.
                MDL_Event_Viwer("ارسال پیامک", 0, Message, MeDate & " " & Now.Hour & ":" & Now.Minute & ":" & Now.Second, 1)
            Case True
                MDL_Event_Viwer("ارسال پیامک", 0, "خطا در ارسال" & vbNewLine & Message _
                                    & vbNewLine & "----------------------------------------" & vbNewLine & Str_Error, MeDate & " " & Now.Hour & ":" & Now.Minute & ":" & Now.Second, 1)
        End Select

    End Sub
#Region "Date SMS"
    Private Sub MDL_SMS_Date()
        Dim _Count As Long
        ' Counts anniversaries for each of the three groups. A status label is shown only when its
        ' count is above zero, and this method never hides a label.
        _Count = MDL_SMS_Date_Count(Me, Z_SH.Noe_SMA.K_Khayer)
        If _Count > 0 Then
            Tsl_Tavalod_KH.Visible = True
            Tsl_Tavalod_KH.Text = "سالروز تولد برای " & _Count & " خیر"
        End If
        _Count = MDL_SMS_Date_Count(Me, Z_SH.Noe_SMA.M_Madad)
        If _Count > 0 Then
            Tsl_Tavalod_MA.Visible = True
            Tsl_Tavalod_MA.Text = "سالروز تولد برای " & _Count & " مددجو"
        End If
        _Count = MDL_SMS_Date_Count(Me, Z_SH.Noe_SMA.S_Khadamat_DTL)
        If _Count > 0 Then
            Tsl_Tavalod_Other.Visible = True
            Tsl_Tavalod_Other.Text = "سالروز برای " & _Count & " نفر"
        End If
    End Sub
    Private Sub Tsl_Tavalod_KH_Click(ByVal sender As System.Object _
                                     , ByVal e As System.EventArgs) Handles Tsl_Tavalod_KH.Click
        ' Each status label first checks the user's permission by its own key and sends to its
        ' group only if the permission holds.
        If E_User.Mdl_User_FormS("IS_Tavalod_Khayer", True) = False Then Exit Sub
        Mdl_SMS_Date_Send(Me, Z_SH.Noe_SMA.K_Khayer)
    End Sub
    Private Sub Tsl_Tavalod_MA_Click(ByVal sender As System.Object _
                                     , ByVal e As System.EventArgs) Handles Tsl_Tavalod_MA.Click
        If E_User.Mdl_User_FormS("IS_Tavalod_Madad", True) = False Then Exit Sub
        Mdl_SMS_Date_Send(Me, Z_SH.Noe_SMA.M_Madad)
    End Sub
    Private Sub Tsl_Tavalod_Other_Click(ByVal sender As System.Object _
                                     , ByVal e As System.EventArgs) Handles Tsl_Tavalod_Other.Click
        If E_User.Mdl_User_FormS("IS_Tavalod_Other", True) = False Then Exit Sub
        Mdl_SMS_Date_Send(Me, Z_SH.Noe_SMA.S_Khadamat_DTL)

    End Sub

#End Region
End Class

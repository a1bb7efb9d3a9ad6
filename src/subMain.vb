''' <summary>
''' Opens application forms after a permission check. MDL_Form_Load passes the form's name to
''' Mdl_User_FormS, then shows the form modally or embeds it as a child control centred in
''' MdiMainForm, with click and Escape handlers. MDL_Form_SMA runs the same check with the enum's
''' name before building Frm_MSH.
''' </summary>
Module subMain
    Public Sub MSH_BOX(ByVal Message As String)
        E_Error.MDL_MsgBox(Message, ESH.Error.ESH_Error.Noe_Msgbox.Error_Box)
    End Sub

    Public Function MDL_Form_SMA(ByVal MeForm As System.Windows.Forms.Form, ByVal cNoe_Form As Z_SH.Noe_SMA, Optional ByVal Main_IS_Select As Boolean = False, Optional ByVal cIs_User As Boolean = True, Optional ByVal SQL_Filter As String = Nothing, Optional ByVal Noe_Code As Long = 0, Optional ByVal xCode_Data As Long = 0) As Long
        Try

            Dim vFrm As New Form
            ' The enum member's name, not its number, is the permission key; a refusal returns 0.
            If cIs_User Then If Not E_User.Mdl_User_FormS(cNoe_Form.ToString) Then Return 0

            Dim sCode As VariantType
            vFrm = New Frm_MSH(cNoe_Form, Main_IS_Select, SQL_Filter, Noe_Code, sCode, xCode_Data)
            Return sCode
        Catch ex As Exception
            E_Error.Error_Box(ex, MeForm)
            Return 0
        End Try
    End Function

    Public Function MDL_Form_Load(ByVal MeForm As Object, ByVal NewForm As System.Windows.Forms.Form, Optional ByVal Is_User As Boolean = True, Optional ByVal isModal As Boolean = True) As System.Windows.Forms.DialogResult


        Try

            If Is_User Then
                ' A refused form is disposed and DialogResult.None is returned, the same value a
                ' non-modal show returns.
                If Not E_User.Mdl_User_FormS(NewForm.Name) Then
                    NewForm.Dispose()
                    Return DialogResult.None
                End If
            End If
            If isModal Then Return NewForm.ShowDialog(MeForm)
            ' A form must have TopLevel set to False before it can be added to another control's
            ' Controls collection.
            NewForm.TopLevel = False

            MdiMainForm.Controls.Add(NewForm)
            NewForm.BringToFront()
            ' Centres the form in its host. The / operator gives a Double that rounds to even,
            ' e.g. (801 - 300) / 2 = 250.5 sets Top to 250.
            NewForm.Top = (MdiMainForm.Height - NewForm.Height) / 2
            NewForm.Left = (MdiMainForm.Width - NewForm.Width) / 2
            AddHandler NewForm.Click, AddressOf NewForm_Click
            AddHandler NewForm.KeyUp, AddressOf NewForm_KeyUp
            NewForm.Show()

            Return DialogResult.None
        Catch ex As Exception
            E_Error.Error_Box(ex, MeForm)

            Return DialogResult.None
        End Try

    End Function

    Private Sub NewForm_Click(sender As Object, e As EventArgs)
        sender.BringToFront()
    End Sub

    ''' <summary>
    ''' Escape hides the embedded form and then closes it.
    ''' </summary>
    Private Sub NewForm_KeyUp(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Escape Then
            sender.Visible = False
            sender.Close()
        End If
    End Sub

End Module

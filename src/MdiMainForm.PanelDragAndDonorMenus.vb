' Lets the user drag and resize the three panels GR_Note, GR_Erja and GR_Other, moving each
' between Panel1 and the form itself, and routes menu clicks to the matching entry or listing
' form. The drag code shares the fields xMove, xSize, xObj, xX and xY with the rest of the class.
' They must be set before a drag starts, because MouseMove acts only while a flag is True and xObj
' is the sender, and MouseUp clears them. Each menu handler serves several items and picks its
' branch by comparing the sender's name with each item's Name.
Imports ESH.VOIP
Imports ESH.Public.DamavandCode
Imports ESH.FingerPrint
Imports ESH.Dashboard

Imports Ionic.Zip

Imports Newtonsoft.Json

Imports ESH.GIS

Imports ESH.DAL.Interface
Imports ESH.DAL.Export

Imports Janus.Windows.GridEX
Imports Janus.Windows.Ribbon

Imports Telerik.WinControls
Imports Telerik.WinControls.UI
Imports Telerik.WinControls.Layouts
Imports Telerik.WinControls.RadPopupEditor
Imports Telerik.WinControls.UI.Composition

Imports ESH.Dashboard.WindowManager
Imports ESH.Dashboard.Controls
Imports ESH.DAL.ApiTokenReader

Imports ESH.HardLock


Partial Public Class MdiMainForm
    Inherits ESH.Tools.Form

#Region "General Event"

    ''' <summary>
    ''' Moves the panel by the mouse offset from the grab point xX, xY, which keeps that point under
    ''' the cursor because e.X and e.Y are relative to the panel. Example: Left is 100, xX is 20 and
    ''' e.X is 35, so the new Left is 100 + 35 - 20 = 115.
    ''' </summary>
    Private Sub GR_Erja_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GR_Note.MouseMove, GR_Erja.MouseMove, GR_Other.MouseMove
        ' Late-bound Object variables, like the calls on sender below, which is typed Object.
        Dim Ctl_C, Ctl_Child

        ' The xObj Is sender test matters because three panels share this handler, and only the
        ' grabbed one may move. And evaluates every operand, which is harmless here.
        If xMove = True And e.Button = Windows.Forms.MouseButtons.Left And xObj Is sender Then
            sender.Left = sender.Left + e.X - xX
            sender.Top = sender.Top + e.Y - xY

            ' The grab point's x (sender.Left + xX) is tested against Panel1's right edge. Once it
            ' passes that edge, the panel is moved onto the form. The Parent Is Me check stops it
            ' being reparented again on every later move event.
            If (sender.Left + xX > Me.Panel1.Right) And (sender.Parent Is Me) = False Then
                sender.Parent = Me
                ' Takes the new parent's colour so the panel blends with whatever it now sits on.
                sender.BackColor = sender.Parent.BackColor
                ' Only direct children are checked. Those whose name starts with "DGW" go to
                ' SMA_Color after each parent change. Mid on a name shorter than three characters
                ' returns the shorter string, which simply fails the comparison.
                For Ctl_C = 0 To sender.Controls.Count - 1
                    Ctl_Child = sender.Controls(Ctl_C)
                    If (Mid(Ctl_Child.Name, 1, 3) = "DGW") Then
                        Call SMA_Color(sender.Controls(Ctl_C))

                    End If
                Next
            End If

            ' The mirror case puts the panel back into Panel1 once its grab point is at or left of
            ' the edge. Because one test uses > and the other <=, only one of these two blocks can
            ' match a given position in one event.
            If (sender.Left + xX <= Me.Panel1.Right) And (sender.Parent Is Me.Panel1) = False Then
                sender.Parent = Me.Panel1
                sender.BackColor = sender.Parent.BackColor
                For Ctl_C = 0 To sender.Controls.Count - 1
                    Ctl_Child = sender.Controls(Ctl_C)
                    If (Mid(Ctl_Child.Name, 1, 3) = "DGW") Then
                        Call SMA_Color(sender.Controls(Ctl_C))
                    End If
                Next
            End If
        End If

        ' Sets the size to the mouse position inside the panel, so the bottom-right corner follows
        ' the cursor. Example: e.X 300 and e.Y 200 give a 300 by 200 panel. This block and the
        ' move block both run if both flags are set.
        If xSize = True And e.Button = Windows.Forms.MouseButtons.Left And xObj Is sender Then
            sender.width = e.X
            sender.Height = e.Y
        End If

        ' Shows the diagonal resize cursor whenever the mouse is within 10 pixels of the
        ' bottom-right corner, dragging or not, but only while TL_SMA_Short_Edit is disabled.
        ' Example: a width of 250 and e.X of 243 give |−7| < 10, and the height must pass the same
        ' test.
        If Math.Abs(e.X - sender.Width) < 10 And Math.Abs(e.Y - sender.Height) < 10 And Me.TL_SMA_Short_Edit.Enabled = False Then
            Me.Cursor = Cursors.SizeNWSE
        Else
            Me.Cursor = Cursors.Default
        End If


    End Sub

    ''' <summary>
    ''' Ends any move or resize. With xObj cleared, MouseMove ignores all three panels until both
    ''' flags and xObj are set again.
    ''' </summary>
    Private Sub GR_Erja_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GR_Note.MouseUp, GR_Erja.MouseUp, GR_Other.MouseUp
        xMove = False
        xSize = False
        xObj = Nothing
    End Sub

    ''' <summary>
    ''' Resets the cursor over the form itself, so a resize cursor set by the panel handler does not
    ''' stay after the mouse leaves a panel.
    ''' </summary>
    Private Sub MdiMainForm_MouseMove(sender As Object, e As MouseEventArgs) Handles Me.MouseMove
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Items ending in _E open MDL_Form_SMA for their Noe_SMA kind. The others build a new form
    ''' with an id of 0 and show it through MDL_Form_Load with Mdls_Amval.IS_Modal. The same pattern
    ''' of create item versus _Edit item runs through the handlers below.
    ''' </summary>
    Private Sub Mt_AN_Send_Click(sender As Object, e As EventArgs) Handles Mt_AN_Send.Click, Mt_AN_Send_E.Click, Mt_AN_Recive.Click, Mt_AN_Recive_E.Click
        Select Case sender.name
            Case Mt_AN_Send.Name
                MDL_Form_Load(Me, New Frm_AN_Send(0, True), True, Mdls_Amval.IS_Modal)
            Case Mt_AN_Send_E.Name
                MDL_Form_SMA(Me, Z_SH.Noe_SMA.AN_Send, False, True, Nothing, 0, 0)
            Case Mt_AN_Recive.Name
                MDL_Form_Load(Me, New Frm_AN_Recive(0, True), True, Mdls_Amval.IS_Modal)
            Case Mt_AN_Recive_E.Name
                MDL_Form_SMA(Me, Z_SH.Noe_SMA.AN_Recive, False, True, Nothing, 0, 0)
        End Select
    End Sub

    ''' <summary>
    ''' Mt_K_Khayer creates a new record form, and the _Edit item opens the K_Khayer listing.
    ''' </summary>
    Private Sub Mt_K_Khayer_Click(sender As Object, e As EventArgs) Handles Mt_K_Khayer.Click, Mt_K_Khayer_Edit.Click
        Select Case sender.name
            Case Mt_K_Khayer.Name
                MDL_Form_Load(Me, New Frm_K_Khayer(0), True, Mdls_Amval.IS_Modal)
            Case Mt_K_Khayer_Edit.Name
                MDL_Form_SMA(Me, Z_SH.Noe_SMA.K_Khayer, False, True, Nothing, 0, 0)
        End Select
    End Sub

    ''' <summary>
    ''' The extra False is passed to the Frm_K_Naghd constructor as given.
    ''' </summary>
    Private Sub MT_K_Naghd_Click(sender As Object, e As EventArgs) Handles MT_K_Naghd.Click, MT_K_Naghd_Edit.Click
        Select Case sender.name
            Case MT_K_Naghd.Name
                MDL_Form_Load(Me, New Frm_K_Naghd(0, False), True, Mdls_Amval.IS_Modal)
            Case MT_K_Naghd_Edit.Name
                MDL_Form_SMA(Me, Z_SH.Noe_SMA.K_Naghd, False, True, Nothing, 0, 0)
        End Select
    End Sub

    ''' <summary>
    ''' The Frm_K_Takhlie form is opened in its Takhlie mode. The edit listing uses the K_Takhlie
    ''' kind.
    ''' </summary>
    Private Sub MT_S_Takhlie_Click(sender As Object, e As EventArgs) Handles MT_S_Takhlie.Click, MT_S_Takhlie_Edit.Click
        Select Case sender.name
            Case MT_S_Takhlie.Name
                MDL_Form_Load(Me, New Frm_K_Takhlie(0, Frm_K_Takhlie.Enum_Noe_Takhlie.Takhlie), True, Mdls_Amval.IS_Modal)
            Case MT_S_Takhlie_Edit.Name
                MDL_Form_SMA(Me, Z_SH.Noe_SMA.K_Takhlie, False, True, Nothing, 0, 0)
        End Select
    End Sub

    ''' <summary>
    ''' All six items open listings, with no create branch. Mt_khadamat maps to S_Khadamat_List
    ''' rather than a kind named after the item.
    ''' </summary>
    Private Sub Mt_S_Sandogh_Click(sender As Object, e As EventArgs) Handles Mt_S_Sandogh.Click, Mt_S_Shobe.Click, Mt_S_Tahsildar.Click, Mt_S_Bank.Click, Mt_khadamat.Click, Mt_S_Hesab.Click
        Select Case sender.name
            Case Mt_S_Hesab.Name
                MDL_Form_SMA(Me, Z_SH.Noe_SMA.S_Hesab, False, True, Nothing, 0, 0)
            Case Mt_S_Sandogh.Name
                MDL_Form_SMA(Me, Z_SH.Noe_SMA.S_Sandogh, False, True, Nothing, 0, 0)
            Case Mt_S_Bank.Name
                MDL_Form_SMA(Me, Z_SH.Noe_SMA.S_Bank, False, True, Nothing, 0, 0)
            Case Mt_S_Tahsildar.Name
                MDL_Form_SMA(Me, Z_SH.Noe_SMA.S_Tahsildar, False, True, Nothing, 0, 0)
            Case Mt_S_Shobe.Name
                MDL_Form_SMA(Me, Z_SH.Noe_SMA.S_Shobe, False, True, Nothing, 0, 0)
            Case Mt_khadamat.Name
                MDL_Form_SMA(Me, Z_SH.Noe_SMA.S_Khadamat_List, False, True, Nothing, 0, 0)
        End Select
    End Sub

    Private Sub Mt_K_Khadamat_Click(sender As Object, e As EventArgs) Handles Mt_K_Khadamat.Click, Mt_K_Khadamat_Edit.Click
        Select Case sender.name
            Case Mt_K_Khadamat.Name
                ' The clicked item's text is passed into the form, along with the K_Khadamat kind
                ' and an id of 0.
                MDL_Form_Load(Me, New Frm_S_Khadamat(sender.text, Z_SH.Noe_SMA.K_Khadamat, 0), True, Mdls_Amval.IS_Modal)
            Case Mt_K_Khadamat_Edit.Name
                MDL_Form_SMA(Me, Z_SH.Noe_SMA.K_Khadamat, False, True, Nothing, 0, 0)
        End Select
    End Sub

    ''' <summary>
    ''' Each report item builds its own report form. Mt_S_Report passes the K_Sandogh kind, and
    ''' Mt_Report_K_Aytam passes Nothing.
    ''' </summary>
    Private Sub Mt_K_Report_Click(sender As Object, e As EventArgs) Handles Mt_K_Report.Click, Mt_S_Report.Click, Mt_Report_K_Aytam.Click
        Select Case sender.name
            Case Mt_K_Report.Name
                MDL_Form_Load(Me, New Frm_G_Khayer(False, Z_SH.Noe_SMA.K_Khayer), True, Mdls_Amval.IS_Modal)
            Case Mt_S_Report.Name
                MDL_Form_Load(Me, New Frm_G_Sandogh(False, Z_SH.Noe_SMA.K_Sandogh), True, Mdls_Amval.IS_Modal)
            Case Mt_Report_K_Aytam.Name
                MDL_Form_Load(Me, New Frm_G_Aytam(Nothing), True, Mdls_Amval.IS_Modal)
        End Select
    End Sub

    ''' <summary>
    ''' Handles two separate pairs, Tahod and Tahod_M, each with its own create form and listing
    ''' kind.
    ''' </summary>
    Private Sub Mt_K_Tahod_Click(sender As Object, e As EventArgs) Handles MT_K_Tahod.Click, MT_K_Tahod_Edit.Click, MT_K_Tahod_M.Click, MT_K_Tahod_M_Edit.Click
        Select Case sender.name
            Case MT_K_Tahod.Name
                MDL_Form_Load(Me, New Frm_K_Tahod(0, False), True, Mdls_Amval.IS_Modal)
            Case MT_K_Tahod_Edit.Name
                MDL_Form_SMA(Me, Z_SH.Noe_SMA.K_Tahod, False, True, Nothing, 0, 0)

            Case MT_K_Tahod_M.Name
                MDL_Form_Load(Me, New Frm_K_Tahod_M(0), True, Mdls_Amval.IS_Modal)
            Case MT_K_Tahod_M_Edit.Name
                MDL_Form_SMA(Me, Z_SH.Noe_SMA.K_Tahod_M, False, True, Nothing, 0, 0)

        End Select
    End Sub

    ''' <summary>
    ''' Only the create item for Havale is handled here. Its edit item is routed through
    ''' Mt_T_Kala_Click.
    ''' </summary>
    Private Sub Mt_K_Havale_Click(sender As Object, e As EventArgs) Handles Mt_K_Havale.Click
        MDL_Form_Load(Me, New Frm_K_Havale(0), True, Mdls_Amval.IS_Modal)
    End Sub

    ''' <summary>
    ''' Groups unrelated items. Mt_T_Kala goes to MDL_A_Kala_Select with -1 and an empty string
    ''' rather than to a form, and Mt_K_Havale_Edit opens the K_Havale listing.
    ''' </summary>
    Private Sub Mt_T_Kala_Click(sender As Object, e As EventArgs) Handles Mt_T_Kala.Click, Mt_K_Havale_Edit.Click, Mt_T_Anbar.Click
        Select Case sender.name
            Case Mt_T_Anbar.Name
                MDL_Form_SMA(Me, Z_SH.Noe_SMA.S_Anbar, False, True, Nothing, 0, 0)
            Case Mt_T_Kala.Name
                MDL_A_Kala_Select(Me, -1, 0, False, 0, "")
            Case Mt_K_Havale_Edit.Name
                MDL_Form_SMA(Me, Z_SH.Noe_SMA.K_Havale, False, True, Nothing, 0, 0)

        End Select
    End Sub

    ''' <summary>
    ''' Follows the same create-or-listing split for the K_Other kind.
    ''' </summary>
    Private Sub Mt_K_Other_Click(sender As Object, e As EventArgs) Handles Mt_K_Other.Click, Mt_K_Other_Edit.Click
        Select Case sender.name
            Case Mt_K_Other.Name
                MDL_Form_Load(Me, New Frm_K_Other(0), True, Mdls_Amval.IS_Modal)
            Case Mt_K_Other_Edit.Name
                MDL_Form_SMA(Me, Z_SH.Noe_SMA.K_Other, False, True, Nothing, 0, 0)
        End Select
    End Sub


    ''' <summary>
    ''' Frm_K_Taj gets a False flag along with an id of 0.
    ''' </summary>
    Private Sub Mt_K_Taj_Click(sender As Object, e As EventArgs) Handles Mt_K_Taj.Click, Mt_K_Taj_Edit.Click
        Select Case sender.name
            Case Mt_K_Taj.Name
                MDL_Form_Load(Me, New Frm_K_Taj(0, False), True, Mdls_Amval.IS_Modal)
            Case Mt_K_Taj_Edit.Name
                MDL_Form_SMA(Me, Z_SH.Noe_SMA.K_Taj, False, True, Nothing, 0, 0)
        End Select
    End Sub

    ''' <summary>
    ''' Follows the same create-or-listing split for K_Zebh.
    ''' </summary>
    Private Sub Mt_K_Zebh_Click(sender As Object, e As EventArgs) Handles Mt_K_Zebh.Click, Mt_K_Zebh_Edit.Click
        Select Case sender.name
            Case Mt_K_Zebh.Name
                MDL_Form_Load(Me, New Frm_K_Zebh(0), True, Mdls_Amval.IS_Modal)
            Case Mt_K_Zebh_Edit.Name
                MDL_Form_SMA(Me, Z_SH.Noe_SMA.K_Zebh, False, True, Nothing, 0, 0)
        End Select
    End Sub

    ''' <summary>
    ''' Unlike Mt_S_Sandogh, which opens the S_Sandogh listing, the edit item here uses the
    ''' K_Sandogh kind.
    ''' </summary>
    Private Sub Mt_K_Sandogh_Click(sender As Object, e As EventArgs) Handles Mt_K_Sandogh.Click, Mt_K_Sandogh_Edit.Click
        Select Case sender.name
            Case Mt_K_Sandogh.Name
                MDL_Form_Load(Me, New Frm_K_Sandogh(0), True, Mdls_Amval.IS_Modal)
            Case Mt_K_Sandogh_Edit.Name
                MDL_Form_SMA(Me, Z_SH.Noe_SMA.K_Sandogh, False, True, Nothing, 0, 0)
        End Select
    End Sub


    ''' <summary>
    ''' Seven items share this handler. Mt_M_Recode only creates, Transfer and Transfer_Get only
    ''' open listings, and Madad and Paziresh each have both branches.
    ''' </summary>
    Private Sub Mt_M_Madad_Click(sender As Object, e As EventArgs) Handles Mt_M_Madad.Click, Mt_M_Madad_Edit.Click, Mt_M_Recode.Click, Mt_M_Transfer.Click, Mt_M_Transfer_Get.Click, Mt_M_Paziresh.Click, Mt_M_Paziresh_Edit.Click
        Select Case sender.name
            Case Mt_M_Madad.Name
                MDL_Form_Load(Me, New Frm_M_Madad(0), True, Mdls_Amval.IS_Modal)
            Case Mt_M_Madad_Edit.Name
                MDL_Form_SMA(Me, Z_SH.Noe_SMA.M_Madad, False, True, Nothing, 0, 0)

            Case Mt_M_Recode.Name
                MDL_Form_Load(Me, New Frm_M_Recode(0), True, Mdls_Amval.IS_Modal)

            Case Mt_M_Transfer.Name
                MDL_Form_SMA(Me, Z_SH.Noe_SMA.M_Transfer, False, True, Nothing, 0, 0)
            Case Mt_M_Transfer_Get.Name
                MDL_Form_SMA(Me, Z_SH.Noe_SMA.M_Transfer_Get, False, True, Nothing, 0, 0)

            Case Mt_M_Paziresh_Edit.Name
                MDL_Form_SMA(Me, Z_SH.Noe_SMA.M_Paziresh, False, True, Nothing, 0, 0)
            Case Mt_M_Paziresh.Name
                MDL_Form_Load(Me, New Frm_M_Paziresh(0), True, Mdls_Amval.IS_Modal)
        End Select
    End Sub


    ''' <summary>
    ''' Mt_S_Contact opens the AN_Contact kind, not an S_ kind like its neighbour.
    ''' </summary>
    Private Sub Mt_S_Contact_Click(sender As Object, e As EventArgs) Handles Mt_S_Contact.Click, Mt_S_Personel.Click
        Select Case sender.name
            Case Mt_S_Contact.Name
                MDL_Form_SMA(Me, Z_SH.Noe_SMA.AN_Contact, False, True, Nothing, 0, 0)

            Case Mt_S_Personel.Name
                MDL_Form_SMA(Me, Z_SH.Noe_SMA.S_Personel, False, True, Nothing, 0, 0)
        End Select
    End Sub

    ''' <summary>
    ''' Frm_M_Naghd gets an id of 0 and a False flag, as Frm_K_Naghd does.
    ''' </summary>
    Private Sub Mt_M_Naghd_Click(sender As Object, e As EventArgs) Handles Mt_M_Naghd.Click, Mt_M_Naghd_Edit.Click
        Select Case sender.name
            Case Mt_M_Naghd.Name
                MDL_Form_Load(Me, New Frm_M_Naghd(0, False), True, Mdls_Amval.IS_Modal)
            Case Mt_M_Naghd_Edit.Name
                MDL_Form_SMA(Me, Z_SH.Noe_SMA.M_Naghd, False, True, Nothing, 0, 0)
        End Select
    End Sub

    ''' <summary>
    ''' Follows the same create-or-listing split for K_Aytam.
    ''' </summary>
    Private Sub Mt_K_Aytam_Click(sender As Object, e As EventArgs) Handles Mt_K_Aytam.Click, Mt_K_Aytam_Edit.Click
        Select Case sender.name
            Case Mt_K_Aytam.Name
                MDL_Form_Load(Me, New Frm_K_Aytam(0), True, Mdls_Amval.IS_Modal)
            Case Mt_K_Aytam_Edit.Name
                MDL_Form_SMA(Me, Z_SH.Noe_SMA.K_Aytam, False, True, Nothing, 0, 0)
        End Select
    End Sub

#End Region


End Class

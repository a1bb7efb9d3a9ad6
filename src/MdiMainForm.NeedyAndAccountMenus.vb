' Routes clicks from the main window's menu and toolbar items to the screens they open, as part of
' the MdiMainForm partial class. Each handler is bound to one or more items through its Handles
' clause. Where a handler serves several items, it tells them apart by matching the sender's Name
' against each item's Name in a Select Case. A matched case does one of two things in most
' handlers: it constructs a new form and hands it to MDL_Form_Load with this window as the first
' argument, or it passes a Z_SH.Noe_SMA value to MDL_Form_SMA. A few cases call other module
' routines directly. The handlers keep no state between clicks, so each Load case builds a new
' form object on every click.
Imports ESH.Tools.modMain
Imports ESH.Tools
Partial Public Class MdiMainForm
    Inherits ESH.Tools.Form

    ''' <summary>
    ''' The paired items follow the shape used through most of this file: the bare item constructs a
    ''' form for MDL_Form_Load, and its _Edit partner passes the matching Noe_SMA value to
    ''' MDL_Form_SMA. An item added to the Handles list also needs a Case with its Name; without
    ''' one, its click falls through the Select and does nothing.
    ''' </summary>
    Private Sub Mt_M_Havale_Click(ByVal sender As System.Object, _
                                  ByVal e As System.EventArgs) _
        Handles Mt_M_Havale.Click, _
                Mt_M_Havale_Edit.Click, _
                Mt_M_Havale_Groh.Click, _
                Mt_M_TG.Click
        ' sender is typed Object, so .name is late-bound at run time, which compiles only with
        ' Option Strict Off. A sender without a Name member would throw MissingMemberException.
        ' Both sides of the comparison read the Name property, so matching keeps working if an
        ' item is renamed.
        Select Case sender.name
            Case Mt_M_Havale.Name
                ' The fourth argument is the value of Mdls_Amval.IS_Modal at the moment of the
                ' click. Handlers further down pass a literal True instead and do not follow that
                ' value.
                MDL_Form_Load(Me, New Frm_M_Havale, True, Mdls_Amval.IS_Modal)
            Case Mt_M_Havale_Edit.Name
                MDL_Form_SMA(Me, Z_SH.Noe_SMA.M_Havale)
            Case Mt_M_Havale_Groh.Name
                MDL_Form_Load(Me, New Frm_M_Havale_Groh, True, Mdls_Amval.IS_Modal)
            Case Mt_M_TG.Name
                ' Mt_M_TG shares this handler even though Frm_M_Taghvim has no _Edit partner here.
                MDL_Form_Load(Me, New Frm_M_Taghvim, True, Mdls_Amval.IS_Modal)
        End Select
    End Sub
    Private Sub MT_K_Tahod_H_Click(ByVal sender As System.Object, _
                                   ByVal e As System.EventArgs) _
        Handles MT_K_Tahod_H.Click, _
                MT_K_Tahod_Edit_H.Click
        Select Case sender.name
            Case MT_K_Tahod_H.Name
                ' Unlike the Mt_M_ handlers, this call passes literal True in both trailing
                ' positions, so changes to Mdls_Amval.IS_Modal do not reach it.
                MDL_Form_Load(Me, New Frm_K_Tahod_H, True, True)
            Case MT_K_Tahod_Edit_H.Name
                MDL_Form_SMA(Me, Z_SH.Noe_SMA.K_Tahod_H)
        End Select
    End Sub
    Private Sub Mt_M_Doctor_Click(ByVal sender As System.Object, _
                                  ByVal e As System.EventArgs) _
        Handles Mt_M_Doctor.Click, _
                Mt_M_Doctor_Edit.Click, _
                Mt_M_Darman.Click, _
                Mt_M_Darman_Edit.Click
        ' Four items make two pairs, Doctor and Darman, and each pair's form class and Noe_SMA
        ' value carry the same suffix.
        Select Case sender.name
            Case Mt_M_Doctor.Name
                MDL_Form_Load(Me, New Frm_M_Doctor, True, Mdls_Amval.IS_Modal)
            Case Mt_M_Doctor_Edit.Name
                MDL_Form_SMA(Me, Z_SH.Noe_SMA.M_Doctor)
            Case Mt_M_Darman.Name
                MDL_Form_Load(Me, New Frm_M_Darman, True, Mdls_Amval.IS_Modal)
            Case Mt_M_Darman_Edit.Name
                MDL_Form_SMA(Me, Z_SH.Noe_SMA.M_Darman)
        End Select
    End Sub
    Private Sub Mt_M_Madarek_Click(ByVal sender As System.Object, _
                                   ByVal e As System.EventArgs) _
        Handles Mt_M_Madarek.Click, _
        Mt_M_Madarek_Edit.Click
        Select Case sender.name
            Case Mt_M_Madarek.Name
                MDL_Form_Load(Me, New Frm_M_Madarek, True, Mdls_Amval.IS_Modal)
            Case Mt_M_Madarek_Edit.Name
                MDL_Form_SMA(Me, Z_SH.Noe_SMA.M_Madarek)
        End Select
    End Sub
    Private Sub Mt_M_Tahghigh_Click(ByVal sender As System.Object, _
                                    ByVal e As System.EventArgs) _
        Handles Mt_M_Tahghigh.Click, _
                Mt_M_Tahghigh_Edit.Click
        Select Case sender.name
            Case Mt_M_Tahghigh.Name
                MDL_Form_Load(Me, New Frm_M_Tahghigh, True, Mdls_Amval.IS_Modal)
            Case Mt_M_Tahghigh_Edit.Name
                MDL_Form_SMA(Me, Z_SH.Noe_SMA.M_Tahghigh)
        End Select
    End Sub
    Private Sub Mt_M_Tahsili_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Mt_M_Tahsili.Click, _
                Mt_M_Tahsili_Edit.Click
        Select Case sender.name
            Case Mt_M_Tahsili.Name
                MDL_Form_Load(Me, New Frm_M_Tahsili, True, Mdls_Amval.IS_Modal)
            Case Mt_M_Tahsili_Edit.Name
                MDL_Form_SMA(Me, Z_SH.Noe_SMA.M_Tahsili)
        End Select
    End Sub
    Private Sub Mt_M_Other_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Mt_M_Other.Click, _
                Mt_M_Other_Edit.Click
        Select Case sender.name
            Case Mt_M_Other.Name
                MDL_Form_Load(Me, New Frm_M_Other, True, Mdls_Amval.IS_Modal)
            Case Mt_M_Other_Edit.Name
                ' Only this call and the class-attendance one pass more than two arguments to
                ' MDL_Form_SMA, here False then True. The other calls leave those positions to
                ' whatever the callee takes when they are omitted.
                MDL_Form_SMA(Me, Z_SH.Noe_SMA.M_Other, False, True)
        End Select
    End Sub
    Private Sub Mt_M_Darkhast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Mt_M_Darkhast.Click, _
                Mt_M_Darkhast_Edit.Click, _
                Mt_M_Mosavabe.Click, _
                Mt_M_Mosavabe_Edit.Click
        ' Darkhast and Mosavabe are two independent pairs that happen to share one handler. Their
        ' cases could be split into separate handlers without any change in behaviour.
        Select Case sender.name
            Case Mt_M_Darkhast.Name
                MDL_Form_Load(Me, New Frm_M_Darkhast, True, Mdls_Amval.IS_Modal)
            Case Mt_M_Darkhast_Edit.Name
                MDL_Form_SMA(Me, Z_SH.Noe_SMA.M_Darkhast)
            Case Mt_M_Mosavabe.Name
                MDL_Form_Load(Me, New Frm_M_Mosavabe, True, Mdls_Amval.IS_Modal)
            Case Mt_M_Mosavabe_Edit.Name
                MDL_Form_SMA(Me, Z_SH.Noe_SMA.M_Mosavabe)
        End Select
    End Sub
    Private Sub MT_M_Reprot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles MT_M_Reprot.Click, _
                MT_M_Reprot_Paziresh.Click, _
        MT_M_Reprot_Class.Click
        ' The case order differs from the Handles order, which is harmless because only one Name
        ' can match. Two of these forms take constructor arguments; the Class report gets
        ' Noe_SMA.M_Class, the same value Mt_M_Class_Edit passes to MDL_Form_SMA further down.
        Select Case sender.name
            Case MT_M_Reprot.Name
                MDL_Form_Load(Me, New Frm_G_Madad(False), True, Mdls_Amval.IS_Modal)
            Case MT_M_Reprot_Class.Name
                MDL_Form_Load(Me, New Frm_G_Class(Z_SH.Noe_SMA.M_Class), True, Mdls_Amval.IS_Modal)
            Case MT_M_Reprot_Paziresh.Name
                MDL_Form_Load(Me, New Frm_G_Paziresh, True, Mdls_Amval.IS_Modal)
        End Select
    End Sub
    Private Sub MT_K_Ghabz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles MT_K_Ghabz.Click, _
        MT_K_Vosol.Click
        ' Neither item here has an _Edit partner, so both cases go through MDL_Form_Load.
        Select Case sender.name
            Case MT_K_Ghabz.Name
                MDL_Form_Load(Me, New Frm_K_G_Sodor, True, Mdls_Amval.IS_Modal)
            Case MT_K_Vosol.Name
                MDL_Form_Load(Me, New Frm_K_G_Vosol, True, Mdls_Amval.IS_Modal)
        End Select
    End Sub
    Private Sub MT_S_Sodor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles MT_S_Sodor.Click, _
                MT_S_Vosol.Click
        ' Same shape as the MT_K_Ghabz handler, but it opens the Frm_K_S_ forms instead of the
        ' Frm_K_G_ ones.
        Select Case sender.name
            Case MT_S_Sodor.Name
                MDL_Form_Load(Me, New Frm_K_S_Sodor, True, Mdls_Amval.IS_Modal)
            Case MT_S_Vosol.Name
                MDL_Form_Load(Me, New Frm_K_S_Vosol, True, Mdls_Amval.IS_Modal)
        End Select
    End Sub
    Private Sub Mt_AN_Tamas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Mt_AN_Tamas.Click, _
                Mt_AN_Tamas_E.Click, _
                Mt_AN_Note.Click, _
                Mt_AN_Note_E.Click
        Select Case sender.name
            Case Mt_AN_Tamas.Name
                ' The contact form is built with 0, Noe_SMA.K_Khayer and 0. By contrast, the
                ' matching _E item and Mt_AN_Report both use S_Tamas.
                MDL_Form_Load(Me, New Frm_R_Tamas(0, Z_SH.Noe_SMA.K_Khayer, 0), True, Mdls_Amval.IS_Modal)
            Case Mt_AN_Tamas_E.Name
                MDL_Form_SMA(Me, Z_SH.Noe_SMA.S_Tamas)
            Case Mt_AN_Note.Name
                ' The note form receives Nothing, 0 and True as its constructor arguments.
                MDL_Form_Load(Me, New Frm_R_Note(Nothing, 0, True), True, Mdls_Amval.IS_Modal)
            Case Mt_AN_Note_E.Name
                MDL_Form_SMA(Me, Z_SH.Noe_SMA.S_Note)
        End Select
    End Sub
    Private Sub Mt_K_Edgham_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Mt_K_Edgham.Click
        ' Frm_K_Merge is constructed with 0 and, having a single item, needs no Select on the
        ' sender.
        MDL_Form_Load(Me, New Frm_K_Merge(0), True, Mdls_Amval.IS_Modal)
    End Sub
    Private Sub Mt_ST_WebSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Mt_ST_WebSend.Click
        MDL_Form_Load(Me, New Frm_Web_Send, True, Mdls_Amval.IS_Modal)
    End Sub
    Private Sub Mt_AN_Report_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Mt_AN_Report.Click
        ' The report form is built with S_Tamas, the same value Mt_AN_Tamas_E passes to
        ' MDL_Form_SMA.
        MDL_Form_Load(Me, New Frm_G_Tamas(Z_SH.Noe_SMA.S_Tamas), True, Mdls_Amval.IS_Modal)
    End Sub
    Private Sub Mt_H_Hamayesh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Mt_H_Hamayesh.Click, Mt_H_Hamayesh_Edit.Click
        Select Case sender.name
            Case Mt_H_Hamayesh.Name
                MDL_Form_Load(Me, New Frm_H_Hamayesh, True, Mdls_Amval.IS_Modal)

            Case Mt_H_Hamayesh_Edit.Name
                MDL_Form_SMA(Me, Z_SH.Noe_SMA.H_Hamayesh)
        End Select
    End Sub
    Private Sub Tsl_Calender_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Tsl_Calender.Click
        ' The scheduler opens through Load_Scheduler_User with the main form, not through
        ' MDL_Form_Load.
        Load_Scheduler_User(Me)
    End Sub
    Private Sub TS_S_Pardakht_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles TS_S_Pardakht.Click
        ' Opens the S_Pardakht view unconditionally. TS_S_Maly_Error reaches the same call only
        ' after its check passes.
        MDL_Form_SMA(Me, Z_SH.Noe_SMA.S_Pardakht)
    End Sub
    Private Sub TS_S_Check_Daste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles TS_S_Check_Daste.Click, _
                TS_S_Pardakht_Check.Click, _
                TS_S_Check_VS.Click, _
                TS_S_Check_VV.Click
        ' Every case here goes to MDL_Form_SMA, each with the Noe_SMA value whose name repeats the
        ' item's suffix.
        Select Case sender.name
            Case TS_S_Check_Daste.Name
                MDL_Form_SMA(Me, Z_SH.Noe_SMA.S_Check_Daste)
            Case TS_S_Pardakht_Check.Name
                MDL_Form_SMA(Me, Z_SH.Noe_SMA.S_Pardakht_Check)
            Case TS_S_Check_VS.Name
                MDL_Form_SMA(Me, Z_SH.Noe_SMA.S_Check_VS)
            Case TS_S_Check_VV.Name
                MDL_Form_SMA(Me, Z_SH.Noe_SMA.S_Check_VV)
        End Select
    End Sub
    Private Sub TS_S_Maly_Error_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles TS_S_Maly_Error.Click
        ' Maly_Check_Error runs first with this window. The S_Pardakht view opens only when that
        ' check returns True; on False the click ends with nothing further done here.
        If Maly_Check_Error(Me) Then MDL_Form_SMA(Me, Z_SH.Noe_SMA.S_Pardakht)
    End Sub
    Private Sub Mt_K_Sanad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Mt_K_Sanad.Click, _
                Mt_K_Faktor.Click
        Select Case sender.name
            Case Mt_K_Sanad.Name
                MDL_Form_Load(Me, New Frm_K_Sanad, True, True)
            Case Mt_K_Faktor.Name
                ' Mt_M_Faktor below builds the same class with 21 instead of 11, so the
                ' constructor argument is the only thing separating the two menu paths.
                MDL_Form_Load(Me, New Frm_K_Faktor(11), True, True)
        End Select
    End Sub
    ''' <summary>
    ''' Despite its _Edit name, this handler serves all four class items.
    ''' </summary>
    Private Sub Mt_M_Class_Edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Mt_M_Class.Click, _
                Mt_M_Class_Edit.Click, _
                Mt_M_Class_Attendance.Click, _
                Mt_M_Class_Attendance_Edit.Click
        Select Case sender.name
            Case Mt_M_Class.Name
                ' Both class forms get zero constructor arguments: Frm_M_Class(0) here, and
                ' Frm_M_Class_Attendance(0, 0) below.
                MDL_Form_Load(Me, New Frm_M_Class(0), True, True)
            Case Mt_M_Class_Edit.Name
                MDL_Form_SMA(Me, Z_SH.Noe_SMA.M_Class)
            Case Mt_M_Class_Attendance.Name
                MDL_Form_Load(Me, New Frm_M_Class_Attendance(0, 0), True, True)
            Case Mt_M_Class_Attendance_Edit.Name
                ' This list call passes False as a third argument, which the Mt_M_Class_Edit call
                ' above leaves out.
                MDL_Form_SMA(Me, Z_SH.Noe_SMA.M_Class_Attendance, False)
        End Select
    End Sub
    Private Sub TS_S_Report_Pardakht_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
       Handles TS_S_Report_Pardakht.Click
        ' Each report item from here on has its own one-item handler, so no Name matching is
        ' involved.
        MDL_Form_Load(Me, New Frm_G_Pardakht, True, True)
    End Sub
    Private Sub TS_S_Report_Anbar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles TS_S_Report_Anbar.Click
        MDL_Form_Load(Me, New Frm_G_Anbar, True, True)
    End Sub
    Private Sub TS_S_Report_Maly_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles TS_S_Report_Maly.Click
        ' VB identifiers are case-insensitive, so the lowercase frm_ prefix still names the type
        ' as declared.
        MDL_Form_Load(Me, New frm_G_Mali, True, True)
    End Sub
    Private Sub TS_S_Maly_Check_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles TS_S_Maly_Check.Click
        MDL_Form_SMA(Me, Z_SH.Noe_SMA.S_Maly_Check)
    End Sub
    Private Sub TS_S_Send_Sanad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles TS_S_Send_Sanad.Click
        ' The Sanad_Maly form is constructed with False.
        MDL_Form_Load(Me, New Frm_S_Sanad_Maly(False), True, True)
    End Sub
    Private Sub MT_Android_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles MT_Android_Users.Click, _
                MT_Android_GPS.Click, _
                MT_Android_Message.Click, _
                MT_Android_Login.Click, _
                MT_Android_Invalid.Click, _
        MT_Android_Setting.Click
        ' Three routes are mixed here. Users, Login and Invalid go to MDL_Form_SMA, GPS calls
        ' Map_Android_Show directly, and Setting and Message go through MDL_Form_Load.
        Select Case sender.name
            Case MT_Android_Users.Name
                MDL_Form_SMA(Me, Z_SH.Noe_SMA.Android_Users)
            Case MT_Android_GPS.Name
                ' The map is opened by a module routine given this window, not by a form
                ' constructed here.
                Map_Android_Show(Me)
            Case MT_Android_Setting.Name
                MDL_Form_Load(Me, New Frm_Android_Setting, True, True)
            Case MT_Android_Message.Name
                MDL_Form_Load(Me, New Frm_Android_Chat, True, True)
            Case MT_Android_Login.Name
                MDL_Form_SMA(Me, Z_SH.Noe_SMA.Android_User_Login)
            Case MT_Android_Invalid.Name
                MDL_Form_SMA(Me, Z_SH.Noe_SMA.Android_User_Invalid)
        End Select
    End Sub
    Private Sub TS_S_Shobe_Sync_P_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
       Handles TS_S_Shobe_Sync_P.Click, _
               TS_S_Shobe_Sync_KH.Click, _
               TS_S_Shobe_Sync_MH.Click
        ' The P item maps to S_Sync_Maly, while KH and MH map to the Noe_SMA values with those
        ' same suffixes.
        Select Case sender.name
            Case TS_S_Shobe_Sync_P.Name
                MDL_Form_SMA(Me, Z_SH.Noe_SMA.S_Sync_Maly)
            Case TS_S_Shobe_Sync_KH.Name
                MDL_Form_SMA(Me, Z_SH.Noe_SMA.S_Sync_KH)
            Case TS_S_Shobe_Sync_MH.Name
                MDL_Form_SMA(Me, Z_SH.Noe_SMA.S_Sync_MH)
        End Select
    End Sub
    Private Sub Mt_S_B_CV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Mt_S_B_CV.Click
        ' A single-item handler that opens the S_Costume_View list.
        MDL_Form_SMA(Me, Z_SH.Noe_SMA.S_Costume_View)
    End Sub
    Private Sub Mt_M_Sanad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Mt_M_Sanad.Click, _
                Mt_M_Faktor.Click
        ' Parallels the Mt_K_Sanad handler: Frm_M_Sanad for the document item and Frm_K_Faktor
        ' with 21 for the invoice item.
        Select Case sender.name
            Case Mt_M_Sanad.Name
                MDL_Form_Load(Me, New Frm_M_Sanad, True, True)
            Case Mt_M_Faktor.Name
                MDL_Form_Load(Me, New Frm_K_Faktor(21), True, True)
        End Select
    End Sub
    Private Sub Mt_HG_Sodor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Mt_HG_Sodor.Click, _
                Mt_HG_Avamel.Click, _
                Mt_HG_Avamel_Edit.Click, Mt_HG_Kasr_Edit.Click, _
                Mt_HG_Kasr.Click, _
                Mt_HG_Zakhire.Click, _
                Mt_HG_Zakhire_Edit.Click, _
                Mt_HG_Vosol.Click
        ' All eight Handles entries have a matching Case, in a different order. Sodor and Vosol
        ' have no _Edit partner; Avamel, Zakhire and Kasr each pair a Load form with an
        ' MDL_Form_SMA value.
        Select Case sender.name
            Case Mt_HG_Avamel.Name
                MDL_Form_Load(Me, New Frm_M_HG_Avamel, True, True)
            Case Mt_HG_Avamel_Edit.Name
                MDL_Form_SMA(Me, Z_SH.Noe_SMA.M_HG_Avamel)
            Case Mt_HG_Zakhire.Name
                MDL_Form_Load(Me, New Frm_M_HG_Zakhire, True, True)
            Case Mt_HG_Zakhire_Edit.Name
                MDL_Form_SMA(Me, Z_SH.Noe_SMA.M_HG_Zakhire)
            Case Mt_HG_Kasr.Name
                MDL_Form_Load(Me, New Frm_M_HG_Kasr, True, True)
            Case Mt_HG_Kasr_Edit.Name
                MDL_Form_SMA(Me, Z_SH.Noe_SMA.M_HG_Kasr)
            Case Mt_HG_Sodor.Name
                MDL_Form_Load(Me, New Frm_M_HG_Sodor, True, True)
            Case Mt_HG_Vosol.Name
                MDL_Form_Load(Me, New Frm_M_HG_Vosol, True, True)
        End Select
    End Sub
    Private Sub Mt_S_ADD_Convert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Mt_S_ADD_Convert.Click, Mt_S_ADD_Edit.Click
        ' Code is a Long that is never assigned here, so it holds its default 0 when passed to
        ' frm_ST_Groh.
        Dim Code As Long
        Select Case sender.name
            Case Mt_S_ADD_Convert.Name
                MDL_Form_Load(Me, New Frm_S_ADD_Convert, True, True)
            Case Mt_S_ADD_Edit.Name
                ' The edit case bypasses both MDL_Form_Load and MDL_Form_SMA. It constructs
                ' frm_ST_Groh directly from "ST_ADD", Code, "Code_ST_GH" and a text argument, and
                ' only that constructor runs on the new object here.
                With New ESH.Tools.frm_ST_Groh("ST_ADD", Code, "Code_ST_GH", "آدرسها")

                End With
        End Select
    End Sub
    Private Sub Mt_MV_Vam_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
               Handles Mt_MV_Vam.Click, _
                       Mt_MV_Kasr.Click, _
                       Mt_MV_Vam_List.Click, _
                       Mt_MV_Kasr_List.Click
        ' In this group the list partners end in _List rather than _Edit, but they still go to
        ' MDL_Form_SMA with their Noe_SMA value.
        Select Case sender.name
            Case Mt_MV_Vam.Name
                MDL_Form_Load(Me, New Frm_M_Vam, True, True)
            Case Mt_MV_Vam_List.Name
                MDL_Form_SMA(Me, Z_SH.Noe_SMA.M_Vam)
            Case Mt_MV_Kasr.Name
                MDL_Form_Load(Me, New Frm_M_Vam_Kasr, True, True)
            Case Mt_MV_Kasr_List.Name
                MDL_Form_SMA(Me, Z_SH.Noe_SMA.M_Vam_Kasr)
        End Select
    End Sub
    Private Sub Mt_M_Sabad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Mt_M_Sabad.Click, _
                Mt_M_Sabad_Edit.Click
        ' Same pair shape again: Sabad opens its form through MDL_Form_Load, and Sabad_Edit opens
        ' the M_Sabad list.
        Select Case sender.name
            Case Mt_M_Sabad.Name
                MDL_Form_Load(Me, New Frm_M_Sabad, True, True)
            Case Mt_M_Sabad_Edit.Name
                MDL_Form_SMA(Me, Z_SH.Noe_SMA.M_Sabad)
        End Select
    End Sub
    Private Sub MT_K_Barcode_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MT_K_Barcode.Click
        ' Like the other one-item handlers, this passes literal True in both trailing positions.
        MDL_Form_Load(Me, New Frm_K_Barcode, True, True)
    End Sub
End Class

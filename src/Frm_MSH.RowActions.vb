' Runs row-level commands for the grid MSH: most handlers first check that the grid has rows, then
' read the current row's first column as a record code and open a form or routine chosen by
' Noe_form. When an opened form returns DialogResult.Yes, several handlers call SMA to reload the
' list. The copy and cash handlers also require E_User.Mdl_User_New to return True before doing
' anything.
Imports ESH.Public
Partial Public Class Frm_MSH
    Inherits ESH.Tools.Form

    Private Sub cmdKartex_Click(sender As Object, e As EventArgs) Handles cmdKartex.Click
        If MSH.RowCount = 0 Then Exit Sub
        If MSH.CurrentDataRow Is Nothing Then Exit Sub
        ' Exits when the clicked control is disabled or hidden, so the action runs only from a
        ' usable button; Or evaluates both sides.
        If sender.Enabled = False Or sender.Visible = False Then Exit Sub
        Select Case Noe_form
            Case Noe_SMA.K_Khayer
                MDL_Khayerin.Show_Kartex_K(Val(MSH.CurrentDataRow(0)))
            Case Noe_SMA.M_Madad
                MDL_Madad.Show_Karteks_M(Me, Val(MSH.CurrentDataRow(0)))
            Case Noe_SMA.H_Hamayesh
                MDL_Form_Load(Me, New Frm_H_Operation(Val(MSH.CurrentDataRow(0))), True, True)
            Case Noe_SMA.M_Class
                MDL_Form_Load(Me, New Frm_M_Class_Attendance(0, Val(MSH.CurrentDataRow(0))), True, True)
            Case Noe_SMA.S_Check_VS
                Dim CS As Long
                ' The row's code is a check code: its Code_S_Pardakht is looked up and passed to
                ' Maly_IS_Check_BP, and only a positive result opens Frm_S_Check.
                CS = MDLS_Maly.Maly_IS_Check_BP(Me, E_Data.Find_Data(Me, "Select Code_S_Pardakht from S_Check Where Code_S_Check = " & Val(MSH.CurrentDataRow(0))))
                If CS > 0 Then MDL_Form_Load(Me, New Frm_S_Check(0, CS), True, True)
            Case Noe_SMA.S_Check_VV
                Dim CS As Long, CD As Double
                ' Here the first column carries one leading character before the number; Mid from
                ' position 2 drops it, so a value such as "A123" becomes 123.
                CD = Val(Mid(MSH.CurrentDataRow(0), 2, 99))
                CS = MDLS_Maly.Maly_IS_Check_BP(Me, CD)
                If CS > 0 Then MDL_Form_Load(Me, New Frm_S_Check(0, CS), True, True)
            Case Noe_SMA.S_Tahsildar
                ' Opens the KD_Ghabz list filtered to rows whose Code_KT equals the selected code.
                MDL_Form_SMA(Me, Noe_SMA.KD_Ghabz, False, True, " AND Code_KT = " & Val(MSH.CurrentDataRow(0)), 0, 0)
            Case Noe_SMA.KD_Ghabz
                If MDL_Form_Load(Me, New Frm_KD_Enteghal(Val(MSH.CurrentDataRow(0))), True, True) = Windows.Forms.DialogResult.Yes Then SMA()
        End Select
    End Sub

    Private Sub MSH_Load(sender As Object, e As EventArgs) Handles MSH.Load

    End Sub

    Private Sub Cmd_Tamas_Click(sender As Object, e As EventArgs) Handles Cmd_Tamas.Click
        If MSH.RowCount = 0 Then Exit Sub
        If MSH.CurrentDataRow Is Nothing Then Exit Sub
        If sender.Enabled = False Or sender.Visible = False Then Exit Sub
        MDL_Form_Load(Me, New Frm_R_Tamas(0, Noe_form, Val(MSH.CurrentDataRow(0))), True, True)
    End Sub

    Public Sub cmdVOIP_Click(sender As Object, e As EventArgs) Handles cmdVOIP.Click
        ' The call is made only for a visible button, at least one row, and a positive code in the
        ' first column.
        Dim CodeSharh As Long = MSH.CurrentValue(0)
        If sender.visible = False Then Exit Sub
        If MSH.RowCount < 1 Then Exit Sub
        If MSH.CurrentValue(0) > 0 Then Mdls_Voip.Voip_Call(Noe_form, CodeSharh)
    End Sub

    Private Sub TMI_Copy_Click(sender As Object, e As EventArgs) Handles TMI_Copy.Click
        Dim KMS
        If MSH.RowCount < 1 Then Exit Sub
        If Not E_User.Mdl_User_New() Then Exit Sub
        ' The wait message shown here is removed on both exit paths below, so any new early exit
        ' must also call Mdl_Wait_Remove.
        E_Public.Mdl_Wait(Me, "لطفا چند لحظه صبر كنيد...")
        ' KMS stays Nothing for any Noe_form not listed, which ends the handler without opening a
        ' form.
        KMS = Nothing
        Select Case Noe_form
            Case Noe_SMA.K_Taj
                KMS = New Frm_K_Taj(MSH.CurrentDataRow(0), True)
            Case Noe_SMA.User_Setting
                KMS = New Frm_ST_User(MSH.CurrentDataRow(0), True)
            Case Noe_SMA.K_Naghd
                KMS = New Frm_K_Naghd(MSH.CurrentDataRow(0), True)
            Case Noe_SMA.K_Tahod
                KMS = New Frm_K_Tahod(MSH.CurrentDataRow(0), True)
            Case Noe_SMA.K_Tahod_H
                KMS = New Frm_K_Tahod_H(MSH.CurrentDataRow(0), True)
            Case Noe_SMA.M_Naghd
                KMS = New Frm_M_Naghd(MSH.CurrentDataRow(0), True)
            Case Noe_SMA.M_Havale
                KMS = New Frm_M_Havale(MSH.CurrentDataRow(0), True)
            Case Noe_SMA.S_Pardakht
                KMS = New Frm_S_Pardakht(MSH.CurrentDataRow(0), True)
        End Select
        If KMS Is Nothing Then E_Public.Mdl_Wait_Remove(Me) : Exit Sub
        ' Each form above receives True as its second argument; on Yes the form is disposed and
        ' the list reloaded.
        If MDL_Form_Load(Me, KMS, False, True) = Windows.Forms.DialogResult.Yes Then
            KMS.Dispose()
            SMA()
        End If
        E_Public.Mdl_Wait_Remove(Me)
    End Sub

    Private Sub TMI_Naghd_Click(sender As Object, e As EventArgs) Handles TMI_Naghd.Click
        Dim KS As Frm_K_Naghd
        Dim CS As Long
        If MSH.RowCount < 1 Then Exit Sub
        If Not E_User.Mdl_User_New() Then Exit Sub
        Select Case Noe_form
            Case Noe_SMA.K_Zebh, Noe_SMA.K_Taj, Noe_SMA.K_Tahod
                ' Code_HS is read from the form's main table for the selected row, using
                ' MainTableName and MainCodeName.
                CS = E_Data.Find_Data(Me, "Select Code_HS From " & MainTableName & " Where " & MainCodeName & " =" & CLng(MSH.CurrentDataRow(0)))
                ' The two named columns supply the person code and remaining amount passed to the
                ' cash form.
                KS = New Frm_K_Naghd(0, MSH.CurrentDataRow("کد خیر"), MSH.CurrentDataRow(0), MSH.CurrentDataRow("باقیمانده"), Noe_form, CS)
                If KS.ShowDialog(Me.ParentForm) = Windows.Forms.DialogResult.Yes Then SMA()
                KS.Dispose()
            ' M_Darman is accepted but performs no action.
            Case Noe_SMA.M_Darman
        End Select
    End Sub

End Class

''' <summary>
''' Runs two routines against the S_Pardakht table through E_Data and keeps shared dates and codes
''' as module fields. Maly_Check_Error passes each flagged record through a stored procedure while a
''' wait indicator is shown. Maly_IS_Check_BP confirms that a chosen record meets the query's
''' conditions.
''' </summary>
Module MDLS_Maly
    Public Anbar_First_Date As String
    Public Anbar_Code_K As Long
    Public Anbar_Code_AN As Long

    Public Maly_First_Date As String
    Public Maly_Code_H As Long

#Region "Start And End Function Maly"

    Function Maly_Check_Error(ByVal MeForm As Form) As Boolean
        E_Public.Mdl_Wait(MeForm, "در حال خطایابی فرمولی...")

        Dim Table_Temp As New DataTable
        If E_Data.Open_Data(MeForm, Table_Temp, "Select Code_S_Pardakht From S_Pardakht Where ACC_BGN = 1", True) Then
            For i As Integer = 0 To Table_Temp.Rows.Count - 1
                ' Records run one at a time, and the first failure jumps to Err1, so later records
                ' and the closing procedure are skipped.
                If E_Data.ExecuteNonquery(MeForm, "SP_Maly_Check " & Table_Temp.Rows(i).Item(0)) = False Then GoTo Err1
                Application.DoEvents()
            Next
        End If
        If E_Data.ExecuteNonquery(MeForm, "SP_Maly_Check_END 2") = False Then GoTo Err1

        E_Error.MDL_MsgBox("خطایابی با موفقیت انجام شد", ESH.Error.ESH_Error.Noe_Msgbox.Information, "", ESH.Error.ESH_Error.Noe_Button.OK)

        E_Public.Mdl_Wait_Remove(MeForm)

        Return True
' The wait indicator is removed on both exits.
Err1:
        E_Public.Mdl_Wait_Remove(MeForm)
        Return False
    End Function

#End Region

    Public Function Maly_IS_Check_BP(ByVal MeForm As Form, ByVal Code_Check_CH As Long) As Long
        ' Val turns an empty result into 0 when no row matches.
        Dim Code_Check_BP As Long = Val(E_Data.Find_Data(MeForm, "Select Code_S_Pardakht From S_Pardakht Where " & _
        " Noe_S_Pardakht > 0 AND Code_S_Pardakht Not IN(Select Code_S_Pardakht From S_Pardakht_Check) " & vbCrLf & _
        "AND (" & vbCrLf & _
        "(Type_Bed = 4) " & vbCrLf & _
        "OR " & vbCrLf & _
        "(Type_Bed in(0,1,3,5,6,7) AND Type_Bes = 2 AND Noe_S_Pardakht > 0 AND Code_S_Pardakht Not IN(Select Code_S_Pardakht_CH From S_Pardakht Where Code_S_Pardakht_CH > 0))" & vbCrLf & _
        "OR" & vbCrLf & _
        "(Type_Bed =2 AND Type_Bes = 3)" & vbCrLf & _
        ")" & vbCrLf & _
        "AND Code_S_Pardakht = " & Code_Check_CH))

        ' The caller gets 0 after this warning and must treat it as rejection.
        If Code_Check_BP = 0 Then
            E_Error.MDL_MsgBox("سند انتخابی چک پرداختی نیست و یا قبلا عملیات ذخیره شده دارد", ESH.Error.ESH_Error.Noe_Msgbox.Warning, "", ESH.Error.ESH_Error.Noe_Button.OK)
        End If

        Return Code_Check_BP
    End Function

End Module

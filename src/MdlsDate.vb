' Compares the local clock with a server time and, once the user agrees, sets the local date and
' time to it when they differ by more than five minutes; every path returns True.
Imports System.Math

Module MdlsDate
    Public MeDate As String
    Public Function MDL_Date_Sync(Optional ByVal xDate As Date = #12:00:00 AM#) As Boolean
        ' The default Date value means no time was passed, so the server's getdate() is queried.
        If xDate = #12:00:00 AM# Then
            xDate = MdlsPoblic.E_Data.Find_Data(My.Forms.Frm_ST_Load, "Select getdate()")
        End If
        Dim M_Minut_ As Integer = Math.Abs(DateDiff(DateInterval.Minute, xDate, Now))
        If M_Minut_ > 5 Then
            If MdlsPoblic.E_Error.MDL_MsgBox("تاريخ سيستم شما با سرور " & M_Minut_ & " دقيقه اختلاف دارد - هماهنگ شود؟", ESH.Error.ESH_Error.Noe_Msgbox.YsNo, "") = MsgBoxResult.Yes Then
                Today = xDate
                TimeString = xDate
                MeDate = MdlsPoblic.E_Date.Mdl_Date_Load(Now)
                MdlsPoblic.E_Error.MDL_MsgBox("تاريخ سيستم شما با سرور هماهنگ شد")
            Else
                Return True
            End If
        End If
        Return True
    End Function

End Module

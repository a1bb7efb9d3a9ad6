' Stand-in for the maker's ESH.HardLock.E_Lock, the hardware licence dongle. No dongle is attached here and none is
' emulated: Check_Lock always refuses. There is no key, setting, date or variable that passes it.
Namespace ESH.HardLock

    Public Class E_Lock

        Public Enum xNoe_Software
            ESH_Sanad_Hesabdari = 0
        End Enum

        Private Shared ReadOnly Rnd As New Random
        Private ReadOnly E_Error As ESH.Error.ESH_Error

        Public Sub New(ByVal E_Error As ESH.Error.ESH_Error, ByVal E_Public As ESH.Public.Poblic)
            Me.E_Error = E_Error
        End Sub

        ''' <summary>Asks the dongle for the licence of the software; there is no dongle, so it is always refused.</summary>
        Public Function Check_Lock(ByVal Noe_Software As xNoe_Software, ByVal Date_Update As Object, ByRef IS_Terial As Boolean, ByRef H_Data As String) As Boolean
            IS_Terial = False
            If E_Error IsNot Nothing Then E_Error.MDL_MsgBox("قفل سخت افزاری نرم افزار یافت نشد" & vbCrLf & "برنامه بدون قفل اجرا نمی شود", ESH.Error.ESH_Error.Noe_Msgbox.Error_Box, "قفل نرم افزار")
            Return False
        End Function

        ''' <summary>A random number from Min to Max.</summary>
        Public Function Get_Random(ByVal Min As Long, ByVal Max As Long) As Long
            SyncLock Rnd
                Return Min + CLng(Math.Floor(Rnd.NextDouble() * (Max - Min + 1)))
            End SyncLock
        End Function

        ''' <summary>The dongle's serial; "" as there is no dongle.</summary>
        Public Function GetSerial(ByVal H_Data As String) As String
            Return ""
        End Function

        ''' <summary>The date kept in the dongle; "" as there is no dongle.</summary>
        Public Function Lock_Date() As String
            Return ""
        End Function

        ''' <summary>Switches the dongle to a branch's licence; without a dongle there is nothing to switch.</summary>
        Public Sub Convert_To_Shobe()
        End Sub

        ''' <summary>Frees the dongle's session; without a dongle there is none.</summary>
        Public Sub Logout()
        End Sub
    End Class

End Namespace

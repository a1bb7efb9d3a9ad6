Imports System.Windows.Forms
Imports ESH.Error
Imports Renbeno
Imports Xunit

''' <summary>
''' The jobs that the base controls stopped: a cash donation saved with "save and new" and no printed receipt
''' number (a blank text box's Z_Val), and a letter whose copies dialog closes itself with Dispose (a modal ESH.Tools.Form).
''' The rows the screens look up have codes of their own (9211...).
''' </summary>
<Collection("Database")>
Public Class ToolsJobsTests
    Implements IDisposable

    Private Const Code_KH As Long = 921101, Code_HS As Long = 9211, Code_SN As Long = 9211, Code_TC As Long = 9211
    Private Shared Seeded As Boolean

    Public Sub New()
        ' Yes to every question but "print the receipt?".
        ESH_Error.AutoAnswer = Function(m) If(m.Contains("چاپ"), DialogResult.No, DialogResult.Yes)
        ESH_Error.Last_Message = ""
        ProgramHarness.StartBehindLock()
        If Not Seeded Then Seed() : Seeded = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ESH_Error.AutoAnswer = Nothing
    End Sub

    Private Shared Sub Seed()
        Dim U As String = ", 1, 1, " & MdlUser.Code_Shobe & ", 0)"
        Exec("DELETE FROM K_Naghd WHERE Code_KH = " & Code_KH)
        Exec("DELETE FROM K_Khayer WHERE Code_KH = " & Code_KH)
        Exec("INSERT INTO K_Khayer (Code_KH, Name_KH, Fame_KH, BGN, Code_User, Code_Shobe, Level_U) VALUES (" & Code_KH & ", N'مریم', N'ذخیره و جدید'" & U)
        Exec("DELETE FROM S_Hesab WHERE Code_HS = " & Code_HS)
        Exec("INSERT INTO S_Hesab (Code_HS, Name_HS, Noe_HS, BGN, Code_User, Code_Shobe, Level_U) VALUES (" & Code_HS & ", N'درآمد ابزار آزمون', 1" & U)
        Exec("DELETE FROM S_Sandogh WHERE Code_SN = " & Code_SN)
        Exec("INSERT INTO S_Sandogh (Code_SN, Name_SN, Code_HS, BGN, Code_User, Code_Shobe, Level_U) VALUES (" & Code_SN & ", N'صندوق ابزار آزمون', " & Code_HS & U)
        Exec("DELETE FROM T_Contact WHERE Code_TC = " & Code_TC)
        Exec("INSERT INTO T_Contact (Code_TC, Name_TC, BGN, Code_User, Code_Shobe, Level_U) VALUES (" & Code_TC & ", N'اداره ابزار آزمون'" & U)
    End Sub

    <Fact>
    Public Sub K_Naghd_SaveAndNew_WithoutAReceiptNumber_SavesAndResetsTheForm()
        Dim Code As Long
        Menu_Dialog(Of Frm_K_Naghd)(Function(M) M.MT_K_Naghd,
                                    Sub(F)
                                        Code = CLng(F.txtCode.Z_Val)
                                        F.Z_Khayer.ID = Code_KH
                                        F.Z_Price.z_Price = 40000
                                        F.Z_Hesab.ID = Code_HS
                                        F.Z_Sandogh.ID = Code_SN
                                        F.txtGhabz.Text = ""
                                        F.cmdNew.PerformClick()
                                        ' Ready for the next donation: a new code, no donor, still no receipt number.
                                        Assert.NotEqual(Code, CLng(F.txtCode.Z_Val))
                                        Assert.Equal(0L, F.Z_Khayer.Val_ID)
                                        Assert.Equal("", F.txtGhabz.Text)
                                    End Sub)
        Assert.Equal(1L, Count("Select Count(*) From K_Naghd Where Code_K_Naghd = " & Code & " AND Code_KH = " & Code_KH & " AND Price_K_Naghd = 40000 AND Code_Ghabz = 0"))
    End Sub

    <Fact>
    Public Sub AN_Recive_CopiesDialogClosedByItsOK_GivesTheLetterBackToBeSaved()
        Dim Code As Long, Given_Back As Boolean
        ProgramHarness.WhenShown(Of Frm_AN_Copy)(Sub(C) C.cmdOK.PerformClick())
        Menu_Dialog(Of Frm_AN_Recive)(Function(M) M.Mt_AN_Recive,
                                      Sub(F)
                                          Code = CLng(F.txtCode.Z_Val)
                                          F.Z_Contact.ID = Code_TC
                                          F.Z_User.ID = 1
                                          F.txtKeyMatn.Text = "نامه رونوشت ابزار"
                                          F.Cmd_Ronevesht.PerformClick()
                                          Given_Back = F.Enabled
                                          ' A form left disabled refuses to close: enabled here, the test fails below instead of hanging.
                                          F.Enabled = True
                                          F.CmdSave.PerformClick()
                                      End Sub)
        Assert.True(Given_Back, "the copies dialog left the letter disabled")
        Assert.Equal(1L, Count("Select Count(*) From AN_Recive Where Code_ANR = " & Code & " AND Code_TC = " & Code_TC & " AND KeyMatn = N'نامه رونوشت ابزار'"))
    End Sub
End Class

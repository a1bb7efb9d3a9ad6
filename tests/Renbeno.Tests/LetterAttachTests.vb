Imports System.IO
Imports System.Windows.Forms
Imports ESH.Error
Imports Renbeno
Imports Xunit

''' <summary>
''' A letter saved with an attachment: the attachment is written by the program's own command
''' (Atach_Save_SQL) inside the letter's transaction, and is kept with the letter. The contact has code 9185.
''' </summary>
<Collection("Database")>
Public Class LetterAttachTests
    Implements IDisposable

    Private Const Code_TC As Long = 9185

    Public Sub New()
        ESH_Error.AutoAnswer = Function(m) DialogResult.Yes
        ProgramHarness.StartBehindLock()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ESH_Error.AutoAnswer = Nothing
    End Sub

    <Fact>
    Public Sub AN_Recive_IncomingLetterWithAnAttachment_KeepsItWithTheLetter()
        ' The folder is deleted only after both asserts pass.
        Dim Dir As String = Path.Combine(Path.GetTempPath(), "Renbeno_9185")
        Directory.CreateDirectory(Dir)
        Dim File_Name As String = Path.Combine(Dir, "Letter_9185.txt")
        File.WriteAllText(File_Name, "پیوست نامه آزمون")
        ' Attachment rows live in the E_Atachment database, and are deleted by table and file name
        ' so an earlier run's copy doesn't make the count 2.
        Exec("DELETE FROM E_Atachment.dbo.E_Atach WHERE Table_Name = 'AN_Recive' AND FileName = 'Letter_9185.txt'")
        Exec("DELETE FROM T_Contact WHERE Code_TC = " & Code_TC)
        Exec("INSERT INTO T_Contact (Code_TC, Name_TC, BGN, Code_User, Code_Shobe, Level_U) VALUES (" & Code_TC & ", N'اداره پیوست آزمون', 1, 1, " & MdlUser.Code_Shobe & ", 0)")
        Dim Code As Long
        ' The path is set up before the form's add button is clicked.
        Answer_File_Dialog(File_Name)
        Fill_And_Save(Of Frm_AN_Recive)(Sub(F)
                                             ' The code is read from the form before saving, and
                                             ' both queries below find the letter by it.
                                             Code = CLng(F.txtCode.Z_Val)
                                             F.Z_Contact.ID = Code_TC
                                             F.Z_User.ID = 1
                                             F.txtKeyMatn.Text = "نامه با پیوست آزمون"
                                             Button_Of(F.Z_Atach1, "افزودن").PerformClick()
                                             Assert.Equal(1, F.Z_Atach1.File_Atachs.Count)
                                         End Sub)
        Menu_Click(Function(M) M.Mt_AN_Recive)
        ' Last_Message is appended to both failure texts.
        Dim Told As String = " | " & ESH_Error.Last_Message
        Assert.True(Count("Select Count(*) From AN_Recive Where Code_ANR = " & Code & " AND Code_TC = " & Code_TC & " AND KeyMatn = N'نامه با پیوست آزمون'") = 1, "letter" & Told)
        Assert.True(Count("Select Count(*) From E_Atachment.dbo.E_Atach Where Table_Name = 'AN_Recive' AND ID_Data = " & Code & " AND FileName = 'Letter_9185.txt'") = 1, "attachment" & Told)
        Directory.Delete(Dir, True)
    End Sub
End Class

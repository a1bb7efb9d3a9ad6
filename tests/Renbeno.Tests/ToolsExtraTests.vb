Imports System.Data.SqlClient
Imports System.IO
Imports ESH.Data
Imports ESH.Error
Imports ESH.Public
Imports ESH.Tools
Imports Xunit

''' <summary>The rules of the library's attachment, picture and document controls (ESH.ToolsExtra): an attachment saved
''' into E_Atachment as the program saves it and read back, a picture to bytes and back, the document's passwords.</summary>
<Collection("Database")>
Public Class ToolsExtraTests
    Implements IDisposable

    Private Shared ReadOnly E_Public As New Poblic(Color.White, Color.LightGray)
    Private Shared ReadOnly E_Error As New ESH_Error(E_Public, Harness.AppDir & "\Error\ToolsExtraTests.Log")

    Public Sub New()
        ESH_Error.AutoAnswer = Function(m) DialogResult.OK
        Dim S As New Set_New(Nothing, E_Public, E_Error, New User)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ESH_Error.AutoAnswer = Nothing
    End Sub

    Private Shared Function Attached(ByVal Name As String, ByVal Data As Byte()) As Z_Atach.File_Atach
        Dim P As String = Path.Combine(Path.GetTempPath, Guid.NewGuid.ToString("N") & Path.GetExtension(Name))
        File.WriteAllBytes(P, Data)
        Dim F As New Z_Atach.File_Atach
        F.Load(Name, P, Data.Length, False)
        Return F
    End Function

    <Fact>
    Public Sub Attachment_ZippedWithPassword_ReadBackOnlyWithIt_AndKeptWhenUnreadable()
        Dim Data As Byte() = System.Text.Encoding.UTF8.GetBytes("نامه شماره ۱۲ - " & New String("x"c, 2000))
        Dim F As Z_Atach.File_Atach = Attached("نامه.txt", Data)
        Assert.Equal(Z_Atach.Noe_Type.Text, F.FileType)
        Dim Zip As Byte() = F.ZipByte("<ATTACHMENT_PASSWORD>")
        Assert.True(Ionic.Zip.ZipFile.IsZipFile(New MemoryStream(Zip), False))
        Assert.True(Zip.Length < Data.Length)                                      ' compressed
        Assert.Equal(-1, System.Text.Encoding.UTF8.GetString(Zip).IndexOf("نامه شماره"))   ' encrypted
        ' Read back as Atach_Load_SQL does: into an array element, no New.
        Dim ATC(1) As Z_Atach.File_Atach
        ATC(0).UnZipByte(Zip, "<ATTACHMENT_PASSWORD>")
        Assert.Equal(Data, ATC(0).FileByte)
        Assert.Equal(CLng(Data.Length), ATC(0).FileSize)
        ' A wrong password gives no contents, and saving again keeps the stored bytes as they were.
        ATC(1).UnZipByte(Zip, "wrong")
        Assert.Null(ATC(1).FileByte)
        Assert.Equal(Zip, ATC(1).ZipByte("<ATTACHMENT_PASSWORD>"))
        ' No password: a plain zip; bytes that are no zip (a picture stored as is) are the contents.
        ATC(1).UnZipByte(F.ZipByte(""), "")
        Assert.Equal(Data, ATC(1).FileByte)
        ATC(1).UnZipByte(Data, "")
        Assert.Equal(Data, ATC(1).FileByte)
        ' No contents: nothing to store.
        Assert.Null(New Z_Atach.File_Atach().ZipByte("p"))
        ' The control shows the files given, or those added to File_Atachs when given Nothing.
        Dim Z As New Z_Atach With {.Caption = "پیوستها:"}
        Z.Load_Atach(ATC)
        Assert.Equal(2, Z.File_Atachs.Count)
        Z.File_Atachs.Add(F)
        Z.Load_Atach(Nothing)
        Assert.Equal(3, Z.File_Atachs.Count)
    End Sub

    <Fact>
    Public Sub Attachment_SavedIntoE_Atachment_AndLoadedBack()
        Harness.WriteServerSetting()
        Dim D As New Databank("E_Atachment", "sa", "<DB_PASSWORD>", E_Public, E_Error, 300, False)
        Assert.True(D.Dir_Server(-1))
        Assert.True(D.Database_Open("E_Atachment", "E_Atachment", "\", True, Nothing))
        Dim Data As Byte() = Enumerable.Range(0, 5000).Select(Function(i) CByte(i Mod 251)).ToArray
        Dim F As Z_Atach.File_Atach = Attached("سند.pdf", Data)
        ' The insert of Mdls_Andikator.Atach_Save_SQL.
        Dim Cmd As New SqlCommand("insert into E_Atachment.dbo.E_Atach (ID_Soft,Table_Name,ID_Data,FileName,Data,NoeFile, ISK,DateFile) values (@ID_Soft,@Table_Name,@ID_Data,@Name, @Data," & F.FileType & ",'',getdate())", D.Con)
        Cmd.Parameters.Add("@Name", SqlDbType.VarChar).Value = F.FileName
        Cmd.Parameters.Add("@Data", SqlDbType.Binary).Value = F.ZipByte("<ATTACHMENT_PASSWORD>")
        Cmd.Parameters.Add("@ID_Soft", SqlDbType.Int).Value = 100
        Cmd.Parameters.Add("@ID_Data", SqlDbType.BigInt).Value = 77
        Cmd.Parameters.Add("@Table_Name", SqlDbType.VarChar).Value = "M_Madarek"
        Assert.Equal(1, Cmd.ExecuteNonQuery())
        ' The query and the fields of Mdls_Andikator.Atach_Load_SQL.
        Dim RC As New DataTable
        Assert.True(D.Open_Data(Nothing, RC, "Select ID_Atach,FileName,Len(Data) as FileSize,Data, NoeFile, DateFile, ISK From E_Atachment.dbo.E_Atach Where Table_Name = 'M_Madarek' AND ID_Data=77", True))
        Assert.Equal(1, RC.Rows.Count)
        Dim ATC(0) As Z_Atach.File_Atach
        ATC(0).FileName = RC.Rows(0)("FileName")
        ATC(0).FilePath = RC.Rows(0)("ID_Atach")
        ATC(0).FileType = RC.Rows(0)("NoeFile")
        ATC(0).IS_SQL_Saves = True
        ATC(0).UnZipByte(RC.Rows(0)("Data"), "<ATTACHMENT_PASSWORD>")
        Assert.Equal("سند.pdf", ATC(0).FileName)
        Assert.Equal(Z_Atach.Noe_Type.PDF, ATC(0).FileType)
        Assert.Equal(Data, ATC(0).FileByte)
        D.Con.Dispose()
    End Sub

    <Fact>
    Public Sub Picture_ToBytes_AndBack_ThumbKeepsProportions()
        Dim Bmp As New Bitmap(60, 30)
        Bmp.SetPixel(5, 7, Color.FromArgb(255, 200, 10, 30))
        Dim P As New Z_Pic With {.Image = Bmp}
        Dim B As Byte() = P.Z_Save_Byte()
        Dim Q As New Z_Pic
        Q.Z_Load_Byte(B)
        Assert.Equal(New Size(60, 30), Q.Image.Size)
        Assert.Equal(Color.FromArgb(255, 200, 10, 30).ToArgb, CType(Q.Image, Bitmap).GetPixel(5, 7).ToArgb)
        Dim Thumb As Image = P.Save_Thumb(20)
        Assert.Equal(New Size(20, 10), Thumb.Size)
        Assert.Equal(New Size(20, 10), Image.FromStream(New MemoryStream(P.Z_Save_Byte(Thumb))).Size)
        ' No picture: NULL goes in, and NULL or junk shows none.
        Q.Z_Load_Byte(DBNull.Value)
        Assert.Null(Q.Image)
        Assert.Null(Q.Z_Save_Byte())
        Q.Z_Load_Byte(New Byte() {1, 2, 3})
        Assert.Null(Q.Image)
    End Sub

    <Fact>
    Public Sub Document_ReadPasswordOpensIt_WritePasswordLetsItChange()
        Dim A As New Z_Office With {.Read_Pass = "r1", .Write_Pass = "w1"}
        Assert.False(A.xOffice.IsOpened)
        A.Load_From_Byte(System.Text.Encoding.UTF8.GetBytes("متن نامه"))      ' bytes that are no package open as text
        Assert.True(A.xOffice.IsOpened)
        Dim Saved As Byte() = A.Save_Byte
        Assert.Equal(-1, System.Text.Encoding.UTF8.GetString(Saved).IndexOf("{\rtf"))   ' encrypted with the read password

        Dim Right As New Z_Office With {.Read_Pass = "r1", .Write_Pass = "w1"}
        Right.Load_From_Byte(Saved)
        Assert.True(Right.xOffice.IsOpened)
        Assert.False(Right.xOffice.IsReadOnly)
        Assert.Equal("متن نامه", Right.Controls.OfType(Of RichTextBox).First.Text.Trim)

        Dim Wrong_Read As New Z_Office With {.Read_Pass = "x", .Write_Pass = "w1"}
        Wrong_Read.Load_From_Byte(Saved)
        Assert.False(Wrong_Read.xOffice.IsOpened)

        Dim Wrong_Write As New Z_Office With {.Read_Pass = "r1", .Write_Pass = "x"}
        Wrong_Write.Load_From_Byte(Saved)
        Assert.True(Wrong_Write.xOffice.IsOpened)
        Assert.True(Wrong_Write.xOffice.IsReadOnly)
        Assert.Equal(Saved, Wrong_Write.Save_Byte)                              ' read-only: stored back unchanged

        ' Without passwords anyone opens and changes it; nothing stored: nothing opened.
        Dim Plain As New Z_Office
        Plain.Load_From_Byte(New Z_Office With {.Read_Pass = "", .Write_Pass = ""}.Save_Byte)
        Assert.True(Plain.xOffice.IsOpened)
        Assert.False(Plain.xOffice.IsReadOnly)
        Plain.Load_From_Byte(DBNull.Value)
        Assert.False(Plain.xOffice.IsOpened)
    End Sub

End Class

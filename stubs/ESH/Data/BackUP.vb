' Stand-in for the maker's ESH.Data.BackUP: backing up and restoring the program's database through
' BACKUP/RESTORE DATABASE, with the backup settings of the Setting row (an .EBF file is a backup encrypted with Back_UP_Pass).
Imports System.Data.SqlClient
Imports System.IO
Imports System.Security.Cryptography
Imports ESH.Error

Namespace ESH.Data

    Public Class BackUP

        Private ReadOnly Con As SqlConnection
        Private ReadOnly IS_Server As Boolean

        Public Property Back_UP_Dir As String = ""
        Public Property Back_UP_Auto As Boolean
        ''' <summary>Automatic backups go to a sub folder per Persian month (yyyy-mm).</summary>
        Public Property Back_UP_Sub As Boolean
        ''' <summary>Whether a client computer (not the server) may back up.</summary>
        Public Property Back_Client As Boolean
        Public Property Back_UP_Enc As Boolean
        Public Property Back_UP_Pass As String = ""

        Public Sub New(ByVal Con As SqlConnection, ByVal IS_Server As Boolean)
            Me.Con = Con
            Me.IS_Server = IS_Server
        End Sub

        Private Shared Function Z_Path(ByVal P As String) As String
            Return If(P, "").Replace("\"c, Path.DirectorySeparatorChar)
        End Function

        Private Shared Sub Z_Run(ByVal xCon As SqlConnection, ByVal Sql As String)
            Using Cmd As New SqlCommand(Sql, xCon) With {.CommandTimeout = 0}
                Cmd.ExecuteNonQuery()
            End Using
        End Sub

        Private Shared Function Z_Disk(ByVal File_Name As String) As String
            Return "'" & File_Name.Replace("'", "''") & "'"
        End Function

        ''' <summary>AES over a file's bytes, keyed by the backup password.</summary>
        Private Function Z_Crypt(ByVal Data As Byte(), ByVal Encrypt As Boolean) As Byte()
            Using A As Aes = Aes.Create(), H As SHA256 = SHA256.Create()
                Dim Hash As Byte() = H.ComputeHash(Text.Encoding.UTF8.GetBytes(If(Back_UP_Pass, "")))
                A.Key = Hash
                A.IV = Hash.Take(16).ToArray
                Using T As ICryptoTransform = If(Encrypt, A.CreateEncryptor(), A.CreateDecryptor())
                    Return T.TransformFinalBlock(Data, 0, Data.Length)
                End Using
            End Using
        End Function

        ''' <summary>Backs the database up into Back_UP_Dir (the program's BackUp folder when empty) as
        ''' "name(yyyy-mm-dd_h-m).BAK", or .EBF encrypted. Returns the file made, "" when it fails.</summary>
        Public Function BackUp_Auto(ByVal Meform As Object, ByVal db_Name As String, Optional ByVal IS_Msg As Boolean = True, Optional ByVal Prg As Object = Nothing) As String
            Try
                If Back_UP_Enc AndAlso Not IS_Server Then Throw New InvalidOperationException("پشتيبانگيري رمزنگاري شده فقط در سيستم سرور قابل اجرا مي باشد")
                Dim E_Date As New ESH.Public._Date
                Dim MeDate As String = E_Date.Mdl_Date_Load(Now)
                Dim Dir As String = Z_Path(Back_UP_Dir)
                If Dir.Trim = "" Then Dir = Path.Combine(Databank.Program_Dir, "BackUp")
                If Back_UP_Sub Then Dir = Path.Combine(Dir, MeDate.Substring(0, 7).Replace("/", "-"))
                If IS_Server Then Directory.CreateDirectory(Dir)
                Return Back_Data(Meform, db_Name, Path.Combine(Dir, db_Name & "(" & MeDate.Replace("/", "-") & "_" & Now.Hour & "-" & Now.Minute & ").BAK"), IS_Msg)
            Catch ex As Exception
                If Databank.Z_Error IsNot Nothing Then Databank.Z_Error.Error_Box(ex, Meform, IS_Msg, "پشتیبان گیری", db_Name)
                Return ""
            End Try
        End Function

        ''' <summary>Backs the database up into the file named (its .EBF twin, encrypted, when Back_UP_Enc).
        ''' Returns the file made, "" when it fails.</summary>
        Public Function Back_Data(ByVal Meform As Object, ByVal db_Name As String, ByVal Bak As String, Optional ByVal IS_Msg As Boolean = True) As String
            Try
                If Con.State <> ConnectionState.Open Then Con.Open()
                Z_Run(Con, "BACKUP DATABASE " & Databank.Z_Name(db_Name) & " TO DISK = " & Z_Disk(Bak))
                If Back_UP_Enc Then
                    Dim Ebf As String = Path.ChangeExtension(Bak, ".EBF")
                    File.WriteAllBytes(Ebf, Z_Crypt(File.ReadAllBytes(Bak), True))
                    File.Delete(Bak)
                    Bak = Ebf
                End If
                If IS_Msg AndAlso Databank.Z_Error IsNot Nothing Then Databank.Z_Error.MDL_MsgBox("پشتیبان گیری انجام شد" & vbCrLf & Bak)
                Return Bak
            Catch ex As Exception
                If Databank.Z_Error IsNot Nothing Then Databank.Z_Error.Error_Box(ex, Meform, IS_Msg, "پشتیبان گیری", db_Name)
                Return ""
            End Try
        End Function

        ''' <summary>Restores the database of Data from a backup file (asked for with a dialog when not given), after the
        ''' user agrees. Data.Con is closed for the restore and opened again. True when restored.</summary>
        Public Function Restore_Data(ByVal Data As Databank, Optional ByVal File_Name As String = "") As Boolean
            Dim E_Error As ESH_Error = Databank.Z_Error
            If File_Name = "" Then
                Using Dlg As New OpenFileDialog With {.Title = "بازیابی اطلاعات", .Filter = "BackUp File|*.BAK;*.EBF|*.*|*.*",
                                                      .InitialDirectory = Z_Path(Back_UP_Dir)}
                    If Dlg.ShowDialog() <> DialogResult.OK Then Return False
                    File_Name = Dlg.FileName
                End Using
            End If
            If E_Error IsNot Nothing AndAlso E_Error.MDL_MsgBox("اطلاعات فعلی با اطلاعات فایل پشتیبان جایگزین می شود و برنامه بسته خواهد شد؛ آیا مایل به ادامه هستید؟",
                                                                ESH_Error.Noe_Msgbox.Wrrning_Yes_No, "بازیابی اطلاعات") <> MsgBoxResult.Yes Then Return False
            Dim Bak As String = File_Name, Tmp As String = Nothing
            Try
                If Path.GetExtension(File_Name).ToUpperInvariant = ".EBF" Then
                    Tmp = Path.Combine(Path.GetDirectoryName(File_Name), Path.GetFileNameWithoutExtension(File_Name) & "_" & Guid.NewGuid.ToString("N") & ".BAK")
                    File.WriteAllBytes(Tmp, Z_Crypt(File.ReadAllBytes(File_Name), False))
                    Bak = Tmp
                End If
                If Data.Con IsNot Nothing Then Data.Con.Close()
                Using M As New SqlConnection(Data.Z_Con_String("master"))
                    M.Open()
                    Z_Run(M, "RESTORE DATABASE " & Databank.Z_Name(Data.db_Name) & " FROM DISK = " & Z_Disk(Bak))
                End Using
                Return True
            Catch ex As Exception
                If E_Error IsNot Nothing Then E_Error.Error_Box(ex, Nothing, True, "بازیابی اطلاعات", File_Name)
                Return False
            Finally
                If Tmp IsNot Nothing AndAlso File.Exists(Tmp) Then File.Delete(Tmp)
                Try
                    If Data.Con IsNot Nothing AndAlso Data.Con.State <> ConnectionState.Open Then Data.Con.Open()
                Catch ex As Exception
                End Try
            End Try
        End Function

    End Class

End Namespace

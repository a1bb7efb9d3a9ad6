''' <summary>
''' Sets the shared application, system, settings and report folder paths from the executable's
''' folder, and creates the Error and Setting subfolders when they are absent.
''' </summary>
Module MdlsDir
    Public Enum Noe_Dir
        App_Path
        Data_Path
        Error_Path
        Pic_Path
        Setting_Path
        Report_Path
        BackUp_Path
        Massege_Path
        Sys_Path
    End Enum
    Public Dir_Setting As String
    Public Dir_App As String
    Public Dir_Sys As String
    Public Dir_Report As String
    ''' <summary>
    ''' ايجاد کردن نيازمنديها دايرکتوري برنامه
    ''' </summary>
    Public Sub Mdl_Dir_LoadDir()
        Dir_App = My.Application.Info.DirectoryPath & "\"
        Dir_Sys = My.Application.Info.DirectoryPath & "\"
        Dir_Setting = My.Application.Info.DirectoryPath & "\Setting\"
        ' Dir_Report has no trailing backslash, unlike the other three paths.
        Dir_Report = My.Application.Info.DirectoryPath & "\Report"
        ' From here on, a failure to create a folder is ignored and the sub continues.
        On Error Resume Next
        If IO.Directory.Exists(My.Application.Info.DirectoryPath & "\Error") = False Then MkDir(My.Application.Info.DirectoryPath & "\Error")
        If IO.Directory.Exists(My.Application.Info.DirectoryPath & "\Setting") = False Then MkDir(My.Application.Info.DirectoryPath & "\Setting")
    End Sub

End Module

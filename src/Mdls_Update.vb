' Declares public module-level update fields that the rest of the program can read and set without
' naming the module.
Imports System.Web.Services
Imports System.Data.SqlClient
Imports ESHDB
Imports ESHClass
Imports Ionic.Zip
Imports System
Imports System.Web
Imports Newtonsoft.Json

Partial Module Mdls_Update

    ''' <summary>
    ''' Both fields are strings, not Date values.
    ''' </summary>
    Public Update_Date, Date_Update As String
    Public Update_Server_URL As String
    Public Update_Enc As String = "<UPDATE_ENCRYPTION_KEY>"

End Module

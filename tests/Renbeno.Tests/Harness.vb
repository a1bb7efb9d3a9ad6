Imports System.Data.SqlClient
Imports System.IO
Imports Xunit

''' <summary>
''' Shared test set-up: the SQL Server stand-in is started by test.sh (stubs/SqlServer/serve.sh) on
''' RENBENO_TDS_PORT; the harness writes the program's server setting beside the test assemblies and
''' gives each database test a fresh ESH_Renbeno database created from src/Database/ESH_Renbeno.sql.
''' </summary>
Public Module Harness
    Public ReadOnly Property TdsPort As Integer
        Get
            Dim p As String = Environment.GetEnvironmentVariable("RENBENO_TDS_PORT")
            Return If(String.IsNullOrEmpty(p), 14330, CInt(p))
        End Get
    End Property

    Public ReadOnly Property AppDir As String
        Get
            Return AppDomain.CurrentDomain.BaseDirectory
        End Get
    End Property

    ''' <summary>Writes Setting/Server.ini, the file from which Databank.Dir_Server reads the server.</summary>
    Public Sub WriteServerSetting()
        Directory.CreateDirectory(Path.Combine(AppDir, "Setting"))
        File.WriteAllText(Path.Combine(AppDir, "Setting", "Server.ini"), "Server=127.0.0.1" & vbLf & "Port=" & TdsPort & vbLf)
    End Sub

    Public Function ConnectionString(ByVal db As String) As String
        Return "Data Source=127.0.0.1," & TdsPort & ";Initial Catalog=" & db & ";User ID=sa;Password=test;Pooling=false"
    End Function

    ''' <summary>A plain connection to a database of the stand-in.</summary>
    Public Function Connect(ByVal db As String) As SqlConnection
        Dim con As New SqlConnection(ConnectionString(db))
        con.Open()
        Return con
    End Function

    ''' <summary>Drops a database of the stand-in when it exists.</summary>
    Public Sub DropDatabase(ByVal db As String)
        Using con As SqlConnection = Connect("master")
            Dim cmd As New SqlCommand("SELECT DB_ID('" & db & "')", con)
            If Not IsDBNull(cmd.ExecuteScalar()) Then
                cmd.CommandText = "DROP DATABASE [" & db & "]"
                cmd.ExecuteNonQuery()
            End If
        End Using
    End Sub
End Module

''' <summary>Tests that share the stand-in's databases run one after another.</summary>
<CollectionDefinition("Database")>
Public Class DatabaseCollection
    Implements ICollectionFixture(Of DatabaseFixture)
End Class

''' <summary>Once per run: the server setting, and the program's databases created anew from their scripts.</summary>
Public Class DatabaseFixture
    Public Sub New()
        Harness.WriteServerSetting()
        Harness.DropDatabase("ESH_Renbeno")
        Harness.DropDatabase("E_Atachment")
    End Sub
End Class

Imports System.Xml.Serialization

' The classes of the branches' sync server (WS_Data). _Send_Data, _Get_Update, _Get_Update_New and
' _Get_Transfer carry an array of Sync_Class, _Send_Atach an array of Sync_Atach, each as XML
' (XmlSerializer) packed with GZip (Mdls_Web_Pack, which also packs the registry's List_Madad);
' Check_Sync_Class names both types in the service.

''' <summary>The rows of one table that a branch sends (Noe_Sync 1), or a needy family's rows that it
''' transfers to another branch (Noe_Sync 2, Code_Shobe_To): the DataTable's XML with its schema.</summary>
<System.Serializable(), XmlType([Namespace]:="http://wbs.sync.example:7070/")>
Public Class Sync_Class
    Public Property Code_Shobe As Integer
    Public Property Code_Shobe_To As Integer
    Public Property Noe_Sync As Integer
    Public Property Name_Table As String
    Public Property Name_Key As String
    Public Property Code_Transfer As Long
    Public Property Date_Sync As String
    Public Property Count_Row As Integer
    Public Property Data_Table As String
End Class

''' <summary>One attachment of the branch (a row of E_Atachment.dbo.E_Atach).</summary>
<System.Serializable(), XmlType([Namespace]:="http://wbs.sync.example:7070/")>
Public Class Sync_Atach
    Public Property Code_Shobe As Integer
    Public Property ID_Atach As Long
    Public Property Table_Name As String
    Public Property ID_Data As Long
    Public Property FileName As String
    Public Property NoeFile As Integer
    Public Property ISK As String
    Public Property DateFile As Date
    Public Property Data As Byte()
End Class

''' <summary>Packs and unpacks the arrays that the services' byte parameters carry: XmlSerializer, then GZip.</summary>
Public Module Mdls_Web_Pack
    Public Function Pack(Of T)(ByVal List() As T) As Byte()
        Using MS As New IO.MemoryStream
            Using GZ As New IO.Compression.GZipStream(MS, IO.Compression.CompressionMode.Compress)
                Dim XS As New XmlSerializer(GetType(T()))
                XS.Serialize(GZ, List)
            End Using
            Return MS.ToArray
        End Using
    End Function

    Public Function UnPack(Of T)(ByVal xByte() As Byte) As T()
        If xByte Is Nothing OrElse xByte.Length = 0 Then Return New T() {}
        Using GZ As New IO.Compression.GZipStream(New IO.MemoryStream(xByte), IO.Compression.CompressionMode.Decompress)
            Dim XS As New XmlSerializer(GetType(T()))
            Return CType(XS.Deserialize(GZ), T())
        End Using
    End Function
End Module

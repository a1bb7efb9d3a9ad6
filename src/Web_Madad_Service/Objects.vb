Imports System.Xml.Serialization

' The classes that Web_Madad_Service.Madad carries to and from the national needy registry, in the
' registry's own XML namespace (the one of Find_Type).

''' <summary>The charity's account on the registry (Get_Info): sent with the charity's name and city, answered with the registry's codes.</summary>
<System.Serializable(), XmlType([Namespace]:="http://webservice.org.example/")>
Public Class UserObject
    Public Property Code_User As Long
    Public Property Name_User As String
    Public Property Code_Renbeno As Long
    Public Property Name_Renbeno As String
    Public Property City As String
    Public Property Tel As String
    Public Property Address As String
    Public Property Date_Sabt As String
    Public Property Count_Madad As Long
End Class

''' <summary>A needy family as the registry keeps it: its head, its members' count and the charity that sent it.</summary>
<System.Serializable(), XmlType([Namespace]:="http://webservice.org.example/")>
Public Class MadadObject
    ''' <summary>The registry's serial of the family (Find_Type.Serial_Madad); 0 until the registry gives one.</summary>
    Public Property Serial_Madad As Long
    ''' <summary>The family's file code in the charity that sent it (M_Madad.Code_M).</summary>
    Public Property Code_Madad As Long
    Public Property Code_Meli As String
    Public Property Name_Madad As String
    Public Property Fame_Madad As String
    Public Property Name_Father As String
    Public Property Shenasname As String
    Public Property Date_Tavalod As String
    Public Property IS_Man As Boolean
    Public Property Count_Afrad As Integer
    Public Property Mobile As String
    Public Property Tel As String
    Public Property Address As String
    Public Property Sahm As String
    Public Property Vaziat As String
    Public Property Matn As String
    ''' <summary>Filled by the registry: the charity that sent the family, its city and the date it was registered.</summary>
    Public Property Code_Renbeno As Long
    Public Property Name_Renbeno As String
    Public Property City As String
    Public Property Date_Sabt As String
    ''' <summary>Filled by the registry: how many charities have sent this family (more than one puts it on the black list).</summary>
    Public Property Count_Renbeno As Integer
End Class

''' <summary>An answer of the registry to a charity (Get_Message), e.g. a family another charity already serves.</summary>
<System.Serializable(), XmlType([Namespace]:="http://webservice.org.example/")>
Public Class MessageObject
    Public Property Code_Message As Long
    Public Property Date_Message As String
    Public Property Onvan_Message As String
    Public Property Matn_Message As String
    Public Property Code_Meli As String
    Public Property Code_Madad As Long
    Public Property Code_Renbeno_Other As Long
End Class

''' <summary>A charity known to the registry (Get_Renbeno_Info).</summary>
<System.Serializable(), XmlType([Namespace]:="http://webservice.org.example/")>
Public Class CharityObject
    Public Property Code_Renbeno As Long
    Public Property Name_Renbeno As String
    Public Property City As String
    Public Property Tel As String
    Public Property Address As String
    Public Property Date_Sabt As String
    Public Property Count_Madad As Long
End Class

' Creates the shared service objects that the other modules call: public helpers, error logging,
' date handling and database access.
Imports System.Windows.Forms
Imports Telerik.WinControls.UI
Imports System.Resources
Imports System.Data.SqlClient
Imports Newtonsoft.Json


Module MdlsPoblic

    Public ComputerName As String
    Public Code_Select As Int64

    ''' <summary>
    ''' Reading MdlsGraphic's colors here initializes that module first.
    ''' </summary>
    Public E_Public As New ESH.Public.Poblic(MdlsGraphic.G_Form_BackColor, MdlsGraphic.G_Cmd_BackColor)
    ''' <summary>
    ''' Logs into the Error folder that Mdl_Dir_LoadDir creates.
    ''' </summary>
    Public E_Error As New ESH.Error.ESH_Error(E_Public, My.Application.Info.DirectoryPath & "\Error\Error.Log")
    Public E_Adad As New ESH.Public.Adad_To_Harf
    Public E_Date As New ESH.Public._Date
    Public E_Data As New ESH.Data.Databank("ESH_Renbeno", "sa", "<DB_PASSWORD>", E_Public, E_Error, 300, False)
    Public E_Back As ESH.Data.BackUP

    Public debug_Mode As Boolean = False

End Module

' Stand-in for the maker's ESH.Tools.FM_View_List: the library's own custom forms under the main window's custom-forms menu.
Namespace ESH.Tools

    ''' <summary>
    ''' Keeps the main window, its custom-forms menu and the keys the library's forms open with. This database holds
    ''' no forms made with the library, so it adds no item; the program adds its custom list views (S_Costume_View) itself.
    ''' </summary>
    Public Class FM_View_List

        Public ReadOnly Main_Form As System.Windows.Forms.Form
        Public ReadOnly Menu As ToolStripMenuItem
        Private ReadOnly Encript_Pass, Pass_Atach As String

        Public Sub New(ByVal Main_Form As System.Windows.Forms.Form, ByVal Menu As ToolStripMenuItem, ByVal Encript_Pass As String, ByVal Pass_Atach As String)
            Me.Main_Form = Main_Form
            Me.Menu = Menu
            Me.Encript_Pass = Encript_Pass
            Me.Pass_Atach = Pass_Atach
        End Sub

    End Class

End Namespace

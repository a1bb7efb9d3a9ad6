' Stand-in for the maker's ESH.Tools.Z_SearchControl: only its kind of search (Noe_SC) is used, set on Z_List.
Namespace ESH.Tools

    Public Class Z_SearchControl

        ''' <summary>The kind of search: List picks several records.</summary>
        Public Enum Noe_SC
            List = 0
        End Enum

    End Class

End Namespace

' Stand-in for the maker's ESH.Public.User: the logged-in user, the shortcut/right objects and the rights check.
Namespace ESH.[Public]

    Public Class User

        ''' <summary>Security levels: a lower number sees more (records carry the level of who saved them).</summary>
        Public Enum ZS_User_Levle
            User_Rayane = 1
            User_Modir = 2
            User_Karbar = 3
            User_Mehman = 4
        End Enum

        ''' <summary>Kinds of user action, stored in User_Opr.Noe_SU in the order of Frm_ST_G_User's list.</summary>
        Public Enum ZS_User_Log
            ZS_Login = 0
            ZS_Exit = 1
            Zuser_View = 2
            Del = 3
            Delete = 3
            Delet_Data = 3
            Save = 4
            New_Edit = 7
            Edit = 8
            Mod_Setting = 8
        End Enum

        ''' <summary>The logged-in user.</summary>
        Public Class Z_User_Info
            Public Code_User As Long
            Public Name_User As String
            Public Pass_User As String
            Public Level_User As ZS_User_Levle
            Public Extention As Long
            Public Vahed As Long
            Public User_New As Boolean
            Public User_Edit As Boolean
            Public User_Delete As Boolean
            Public User_BGN As Boolean
            Public User_Short As Boolean
            Public User_SMS As Boolean
            Public User_SMS_Timer As Boolean
            Public User_Report As Boolean
            Public User_Report_Edit As Boolean
            Public User_Report_Save As Boolean
            Public MSH_Print As Boolean
            Public MSH_Export As Boolean
        End Class

        ''' <summary>One screen or right: its slot number (what the rights strings store), name and caption.</summary>
        Public Class Z_Short
            Public zID_Sc As Integer
            Public zName As String
            Public zCaption As String
            Public Visible As Boolean
        End Class

        Public Event MSG_Box(ByVal Message As String)

        Public z_User As New Z_User_Info
        ''' <summary>The user's granted slot numbers (filled by the program from the decrypted EN_* strings).</summary>
        Public SC_ZObU As String() = New String() {}

        Private ReadOnly Shorts As New Dictionary(Of Integer, Z_Short)

        ''' <summary>The shortcut/right object in a slot (made on first use).</summary>
        Public ReadOnly Property Short_z_Obj(ByVal Index As Integer) As Z_Short
            Get
                Dim S As Z_Short = Nothing
                If Not Shorts.TryGetValue(Index, S) Then
                    S = New Z_Short With {.zID_Sc = Index}
                    Shorts.Add(Index, S)
                End If
                Return S
            End Get
        End Property

        ''' <summary>Whether the user holds the right or may open the form with this name. A name is granted when it,
        ''' or the slot number of a shortcut object carrying it, is among SC_ZObU; a name no object carries is not
        ''' a controlled right and is allowed. When refused and IS_Msg, MSG_Box tells the user.</summary>
        Public Function Mdl_User_FormS(ByVal Name As String, Optional ByVal IS_Msg As Boolean = True) As Boolean
            Dim Granted As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
            For Each s As String In If(SC_ZObU, New String() {})
                If s IsNot Nothing AndAlso s.Trim <> "" Then Granted.Add(s.Trim)
            Next
            If Granted.Contains(Name) Then Return True
            Dim Caption As String = Nothing
            For Each S As Z_Short In Shorts.Values
                If String.Equals(S.zName, Name, StringComparison.OrdinalIgnoreCase) Then
                    If Granted.Contains(S.zID_Sc.ToString) Then Return True
                    If Caption Is Nothing Then Caption = If(S.zCaption, Name)
                End If
            Next
            If Caption Is Nothing Then Return True
            If IS_Msg Then RaiseEvent MSG_Box("شما مجوز دسترسی به «" & Caption & "» را ندارید")
            Return False
        End Function

        Private Function Z_Right(ByVal Has_Right As Boolean, ByVal Kar As String) As Boolean
            If Not Has_Right Then RaiseEvent MSG_Box("شما مجوز " & Kar & " را ندارید")
            Return Has_Right
        End Function

        Public Function Mdl_User_New() As Boolean
            Return Z_Right(z_User.User_New, "ثبت اطلاعات جدید")
        End Function

        Public Function Mdl_User_Edit() As Boolean
            Return Z_Right(z_User.User_Edit, "اصلاح اطلاعات")
        End Function

        Public Function Mdl_User_Delete() As Boolean
            Return Z_Right(z_User.User_Delete, "حذف اطلاعات")
        End Function

        ''' <summary>Fills a combo box with the security levels, in ZS_User_Levle order (item i is level i + 1).</summary>
        Public Sub Mdl_Lelvel_Local(ByVal Combo As Object, Optional ByVal IS_Clear As Boolean = True)
            If IS_Clear Then Combo.Items.Clear()
            Combo.Items.Add("سطح ۱ - مدیر سیستم")
            Combo.Items.Add("سطح ۲ - مدیر")
            Combo.Items.Add("سطح ۳ - کاربر")
            Combo.Items.Add("سطح ۴ - مهمان")
        End Sub

    End Class

End Namespace

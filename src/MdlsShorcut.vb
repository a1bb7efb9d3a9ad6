''' <summary>
''' Builds shortcut buttons and manages their storage. MDL_Short_Obj adds a flat button with a
''' stretched image to a form, taking its look and placement from a shortcut object, and
''' MDL_Short_Save_Data deletes a user's User_ShortCut rows.
''' </summary>
Module MdlsShorcut
    Public Const U_sc_Count As Integer = 550

    Structure ZE_Short_Form
        Dim zName As String
        Dim zCaption As String
        Dim zID_Sc As Integer
        Dim Visible As Boolean

    End Structure

    ''' <summary>
    ''' bShort is late-bound, so Name, cColor, cTop, cLeft, Caption, cWidth, cHeight and Pic are
    ''' looked up at run time, and a missing member throws MissingMemberException.
    ''' </summary>
    Public Sub MDL_Short_Obj(ByVal MeForm As Object, ByVal xMind As System.Windows.Forms.Button, ByVal bShort As Object)
        MeForm.Controls.Add(xMind)
        With xMind
            .Show()
            .Name = bShort.Name
            .UseVisualStyleBackColor = False
            .FlatStyle = Windows.Forms.FlatStyle.Flat
            .BackColor = bShort.cColor
            .Top = bShort.cTop
            .Left = bShort.cLeft
            .Text = bShort.Caption
            .Width = bShort.cWidth
            .Height = bShort.cHeight
            .BackgroundImage = bShort.Pic
            .BackgroundImageLayout = ImageLayout.Stretch
            .Tag = "..."

        End With
    End Sub

#Region "Save"
    Public Function MDL_Short_Save_Data(ByVal MeForm As System.Windows.Forms.Form, ByVal cUser As Long) As Boolean
        Dim wSQL As String = Nothing

        If E_Data.ExecuteNonquery(MeForm, "delete from User_ShortCut Where Code_User = '" & cUser & "'") Then

        End If

        If Not E_Data.ExecuteNonquery(MeForm, wSQL) Then Return False
        Return True
    End Function
#End Region

End Module

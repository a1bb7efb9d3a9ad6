' Runs a chat window between the signed-in desktop user and Android users, built on a Telerik
' RadChat control. On load, L_Data sets the desktop user's own author and fills ListView1 and
' Authors from Android_Users, one entry per row in the same order, so a list index is also an
' Authors index. Picking a user stores that index in A_Index, enables the date-range combo and
' calls Sub_Data, which reloads the conversation and marks that user's incoming messages as read.
' A text sent while the combo is enabled is stored by Save_Data.
Imports Telerik.WinControls.UI
Imports Telerik.WinControls

Public Class Frm_Android_Chat
    ''' <summary>
    ''' Kept in step with ListView1 rows; each Author's Data holds the Code_U_Android used by the
    ''' queries.
    ''' </summary>
    Dim Authors As New List(Of Author)
    Dim A_Index As Integer
    Public Sub New()
        Try
            InitializeComponent()
            ' RadChat1_TimeSeparatorAdding then decides each separator by its own one-hour rule.
            RadChat1.ChatElement.MessagesViewElement.TimeSeparatorInterval = TimeSpan.FromDays(1)
            Localization.LocalizationProvider(Of Telerik.WinControls.Localization.ChatLocalizationProvider).CurrentProvider = New MyEnglishChatLocalizationProvider()
            ' The "image" tag in UserData is what radChat1_ToolbarActionClicked matches on.
            Dim toolbarItem As ToolbarActionDataItem = New ToolbarActionDataItem(My.Resources.Atach, "تصاویر")
            toolbarItem.UserData = "image"
            RadChat1.ChatElement.ToolbarElement.AddToolbarAction(toolbarItem)
            RadChat1.ChatElement.ToolbarElement.MaxSize = New System.Drawing.Size(30, 30)
            ' Setting SelectedIndex raises TS_CM_Date_SelectedIndexChanged, which returns at once
            ' while the combo is disabled, so no query runs before a user is chosen.
            TS_CM_Date.Enabled = False
            TS_CM_Date.SelectedIndex = 0
        Catch ex As Exception
            MdlsPoblic.E_Error.Error_Box(ex)
        End Try
    End Sub

    Private Sub L_Data()
        Dim Image_Back As Image
        ' With no stored picture, the chat author falls back to the find_user resource.
        Image_Back = MdlsPoblic.E_Public.Z_Image_From_Byte(MdlsPoblic.E_Data.Find_Data(Me, "Select Pic_User From User_Setting Where Code_User =" & MdlUser.E_User.z_User.Code_User))
        If Image_Back Is Nothing Then
            RadChat1.Author = New Author(My.Resources.find_user, MdlUser.E_User.z_User.Name_User)
        Else
            RadChat1.Author = New Author(Image_Back, MdlUser.E_User.z_User.Name_User)
        End If
        ListView1.Items.Clear()

        Dim dt As New DataTable
        If MdlsPoblic.E_Data.Open_Data(Me, dt, "Select Code_U_Android,Name_U_Android,Pic_User from Android_Users Where BGN = 1", True) = False Then : Exit Sub : End If
        For i = 0 To dt.Rows.Count - 1
            Dim Image_User As Image
            Dim Author_View As Author
            Image_User = MdlsPoblic.E_Public.Z_Image_From_Byte(dt.Rows(i).Item("Pic_User"))
            If Image_User Is Nothing Then
                ' Users without a picture use image index 0, while those with one are keyed in
                ' ImageList1 by their code.
                ListView1.Items.Add(New ListViewItem(dt.Rows(i).Item("Name_U_Android").ToString(), 0))
                Author_View = New Author(My.Resources.nopic, dt.Rows(i).Item("Name_U_Android").ToString, dt.Rows(i).Item("Code_U_Android"))
                Authors.Add(Author_View)
            Else
                Author_View = New Author(Image_User, dt.Rows(i).Item("Name_U_Android").ToString, dt.Rows(i).Item("Code_U_Android"))
                Authors.Add(Author_View)
                ImageList1.Images.Add(dt.Rows(i).Item("Code_U_Android").ToString, Image_User)
                ListView1.Items.Add(New ListViewItem(dt.Rows(i).Item("Name_U_Android").ToString, dt.Rows(i).Item("Code_U_Android").ToString))
            End If
        Next
    End Sub

    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call L_Data()
    End Sub
    Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Close()
    End Sub
    Private Sub RadChat1_TimeSeparatorAdding(ByVal sender As Object, ByVal e As Telerik.WinControls.UI.TimeSeparatorEventArgs) Handles RadChat1.TimeSeparatorAdding
        ' The first message has no previous item, so the control's default is left in place.
        If Not e.Item Is Nothing AndAlso Not e.PreviousItem Is Nothing Then
            ' For example, messages at 10:00 and 11:30 are 1.5 hours apart and get a separator,
            ' while 10:00 and 10:45 do not.
            e.ShouldAddSeparator = (e.Item.Message.TimeStamp - e.PreviousItem.Message.TimeStamp) > New TimeSpan(1, 0, 0)
        End If
    End Sub


    Private Sub radChat1_ToolbarActionClicked(sender As Object, e As ToolbarActionEventArgs) Handles RadChat1.ToolbarActionClicked
        Dim command As ToolbarActionDataItem = e.DataItem
        ' Concatenating with "" turns a Nothing UserData into an empty string, so the comparison
        ' works.
        If command.UserData & "" = "image" Then
            Dim dialog As New OpenFileDialog()

            dialog.Title = "Open Image"
            dialog.Filter = "png files (*.png)|*.png"

            If dialog.ShowDialog() = DialogResult.OK Then
                Dim Chat_Image As Image
                Chat_Image = Image.FromFile(dialog.FileName)

                ' The image is only shown in the view at 300x200 under the current author; this
                ' handler does not call Save_Data.
                Dim imageMessage As ChatMediaMessage = New ChatMediaMessage(Chat_Image, New Size(300, 200), RadChat1.Author, DateTime.Now)

                ' Add the created message to the RadChatElement
                RadChat1.AddMessage(imageMessage)
            End If
            dialog.Dispose()

        End If
    End Sub
    Private Sub ListView1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListView1.SelectedIndexChanged
        If ListView1.SelectedItems.Count > 0 Then
            ' Sub_Data and Save_Data both read A_Index to find the selected Author.
            A_Index = ListView1.SelectedItems(0).Index
            TS_Name.Text = Authors.Item(A_Index).Name
            TS_CM_Date.Enabled = True 'افعال شدن نمایش تا
            Call Sub_Data()
        End If

    End Sub

    Private Sub TS_CM_Date_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TS_CM_Date.SelectedIndexChanged
        If TS_CM_Date.Enabled = False Then : Exit Sub : End If
        Sub_Data()
    End Sub
    Private Sub Sub_Data()
        RadChat1.ChatElement.MessagesViewElement.Items.Clear()
        Dim dt As New DataTable
        Dim DF As Integer ' رنج زمانی انتخاب شده
        ' The query keeps rows whose day difference from today is below DF: 1 keeps only today, 2
        ' keeps today and yesterday, and 7 keeps the last seven calendar days.
        Select Case TS_CM_Date.SelectedIndex
            Case 0 : DF = 1 'امروز
            Case 1 : DF = 2 'دیروز
            Case 2 : DF = 7 ' 7 روز قبل
            Case 3 : DF = 31 'یک ماه قبل
        End Select
        Dim E_P As New ESH.Data.Databank.ESH_ParametrCollection
        E_P.Add("@Code_User", SqlDbType.Int, MdlUser.E_User.z_User.Code_User, False, 0)
        E_P.Add("@Code_U_Android", SqlDbType.Int, Val(Authors(A_Index).Data), False, 0)
        E_P.Add("@DF", SqlDbType.Int, DF, False, 0)
        If MdlsPoblic.E_Data.Open_Data(Me, dt, "Select * from Android_Chat Where Code_User =@Code_User AND Code_U_Android=@Code_U_Android AND DATEDIFF(Day,Date_Create,GetDate()) < @DF", E_P.Params, True) = False Then : Exit Sub : End If
        If dt.Rows.Count = 0 Then : Exit Sub : End If
        For i = 0 To dt.Rows.Count - 1
            ' IS_U 0 marks a message from the Android user, shown under that user's Author; other
            ' values, such as the 1 that Save_Data writes, show under the desktop user.
            If dt.Rows(i).Item("IS_U") = 0 Then
                RadChat1.AddMessage(New ChatTextMessage(dt.Rows(i).Item("Matn_Message"), Authors(A_Index), dt.Rows(i).Item("Date_Create")))
            Else
                RadChat1.AddMessage(New ChatTextMessage(dt.Rows(i).Item("Matn_Message"), RadChat1.Author, dt.Rows(i).Item("Date_Create")))
            End If
        Next
        ' This reuses the same parameters and date range to set status 3 and the receive and read
        ' times on the incoming messages just shown; a failure is ignored.
        If MdlsPoblic.E_Data.ExecuteNonquery(Me, "Update Android_Chat Set Date_Recive = GetDate(),Date_Read = GetDate(),Status = 3 Where IS_U = 0 AND Code_User =@Code_User AND Code_U_Android=@Code_U_Android AND DATEDIFF(Day,Date_Create,GetDate()) < @DF", E_P, True) = False Then

        End If
    End Sub


    Private Sub RadChat1_SendMessage(ByVal sender As Object, ByVal e As Telerik.WinControls.UI.SendMessageEventArgs) Handles RadChat1.SendMessage
        ' TS_CM_Date is enabled only once a user has been chosen in the list.
        If TS_CM_Date.Enabled = False Then : Exit Sub : End If
        ' TryCast yields Nothing when the message is not a text message.
        Dim message As ChatTextMessage = TryCast(e.Message, ChatTextMessage)
        Call Save_Data(message.Message)
    End Sub
    ''' <summary>
    ''' Returns False when the insert fails; Date_Create is not supplied here, so its value is left
    ''' to the table.
    ''' </summary>
    Function Save_Data(ByVal Matn_Message As String) As Boolean
        Dim E_P As New ESH.Data.Databank.ESH_ParametrCollection
        E_P.Add("@Code_User", SqlDbType.Int, MdlUser.E_User.z_User.Code_User)
        E_P.Add("@Code_U_Android", SqlDbType.Int, Val(Authors(A_Index).Data))
        E_P.Add("@Matn_Message", SqlDbType.VarChar, Matn_Message)
        E_P.Add("@IS_U", SqlDbType.Bit, 1)
        If MdlsPoblic.E_Data.ExecuteNonquery(Me, "Insert into Android_Chat (Code_User,Code_U_Android,Matn_Message,IS_U) Values(@Code_User,@Code_U_Android,@Matn_Message,@IS_U) ", CommandType.Text, E_P.Params, True) = False Then Return False
        Return True
    End Function
End Class

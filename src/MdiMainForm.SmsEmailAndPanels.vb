' Opens SMS and email forms from the main MDI window's menu items and component events, logs email
' send results, and fills three dashboard grids. SMA reloads DGW_Erja, DGW_Note and DGW_Other in
' that order. Each loader asks E_Data.SMA to fill its grid, and only when that succeeds does it
' size columns and call SMA_Color. SMA_Color uses the hidden last column to colour each row, and
' re-runs after every sort. GR_Erja_MouseDown sets the shared fields xSize, xMove, xObj, xX and
' xY, and SMA_Color does nothing while xMove is True.
Imports ESH.Public
Imports ESH.Tools
Imports System.Windows.Forms
Imports ESH.SMS
Imports ESH.Email
Imports ESH.VOIP
Imports ESH.Dashboard

Partial Public Class MdiMainForm
    Inherits ESH.Tools.Form


#Region "SMS Send && Event && Setting Form همه چی"


    ''' <summary>
    ''' One handler serves menu items and Z_SMS1 events by switching on the late-bound sender.Name.
    ''' The "TS_…" literals match component senders, and a name that matches no case does nothing.
    ''' </summary>
    Private Sub Mt_SMS_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Mt_SMS_Setting.Click, Mt_SMS_Modem_Setting.Click, Mt_SMS_Setting_Send.Click, Mt_SMS_SendOne.Click, Mt_SMS_SendList.Click, Mt_SMS_SendBGN.Click, Mt_SMS_Recive.Click, Mt_SMS_Recive_List.Click, Mt_SMS_Send_List.Click, Mt_SMS_G_Send.Click, Mt_SMS_USSD.Click, Z_SMS1.Setting_Click, Z_SMS1.Send_Click, Z_SMS1.Recives_Click
        ' A one-element phone array built from Mdls_SMS._SMS_Tel, shared by the single-send call
        ' and both list forms.
        Dim xPhon(0) As Magic_SMS
        xPhon(0) = Mdls_SMS._SMS_Tel

        Select Case sender.name
            Case Mt_SMS_Setting_Send.Name
                MDL_Form_SMA(Me, Z_SH.Noe_SMA.S_SMS_Setting_Send, False, True, Nothing, 0, 0)
            Case Mt_SMS_Modem_Setting.Name, "TS_Modem"
                MDL_Form_Load(Me, New ESH.SMS.frm_SMS_Setting, True, True)
            Case Mt_SMS_Setting.Name, "TS_Setting"

                ' The settings form can raise Panel_SMA to ask this form for a panel code, which
                ' SMA_Panel supplies through its ByRef argument.
                Dim xForm As New ESH.SMS.frm_SMS_Internet(Z_SMS1)
                AddHandler xForm.Panel_SMA, AddressOf SMA_Panel
                MDL_Form_Load(Me, xForm, True, True)

            Case Mt_SMS_SendOne.Name, "TS_Send"
                Z_SMS1.One_Send(Me, xPhon, 0, Nothing, Nothing, 0, 0, 0)
            Case Mt_SMS_SendList.Name
                MDL_Form_Load(Me, New ESH.SMS.frm_SMS_Send_List(Z_SMS1), True, True)
            Case Mt_SMS_Recive.Name
                Z_SMS1.Recive_Internet(False)
            Case Mt_SMS_SendBGN.Name
                MDL_Form_Load(Me, New ESH.SMS.frm_SMS_Status(Z_SMS1), True, False)
            Case Mt_SMS_Recive_List.Name, "TS_Recives"
                ' The same list form shows either received messages (True here) or sent messages
                ' (False, below).
                MDL_Form_Load(Me, New ESH.SMS.frm_SMS_Recive_List(Z_SMS1, True, xPhon), True, True)
            Case Mt_SMS_Send_List.Name
                MDL_Form_Load(Me, New ESH.SMS.frm_SMS_Recive_List(Z_SMS1, False, xPhon), True, True)
            Case Mt_SMS_G_Send.Name
                Dim mSMS As New ESH.SMS.frm_SMS_G_Send
                ' The report handler is attached before the form is shown, so reports raised while
                ' it is open reach Mdls_SMS.SMS_Send_Report. The form is disposed once
                ' MDL_Form_Load returns.
                AddHandler mSMS.SMS_Send_Report, AddressOf Mdls_SMS.SMS_Send_Report
                MDL_Form_Load(Me, mSMS, True, True)
                mSMS.Dispose()
            Case Mt_SMS_USSD.Name
                Z_SMS1.Send_USSD()
        End Select
    End Sub

    ''' <summary>
    ''' Disables and disposes the raising object before connecting, so this handler runs only once
    ''' per sender.
    ''' </summary>
    Private Sub SMS_Time(ByVal sender As System.Object, ByVal e As System.EventArgs)
        sender.Enabled = False
        sender.Dispose()
        Z_SMS1.Connect(Me, 0)
    End Sub
    ''' <summary>
    ''' Returns the MDL_Form_SMA result to the raising form through xCode.
    ''' </summary>
    Private Sub SMA_Panel(ByVal Sender As Object, ByRef xCode As Int64)
        xCode = MDL_Form_SMA(Me, Z_SH.Noe_SMA.SMS_Panel, True, True, Nothing, 0, 0)
    End Sub


    Private Sub Mt_SMS_Send_All_Click(sender As Object, e As EventArgs) Handles Mt_SMS_Send_All.Click
        MDL_Form_Load(Me, New ESH.SMS.frm_SMS_Send_Excell(Z_SMS1), True, True)
    End Sub

#End Region

#Region "email"

    ''' <summary>
    ''' Uses the same Name-based dispatch as the SMS handler. The "TS_…" literals cover senders from
    ''' Z_Email1.
    ''' </summary>
    Private Sub Mt_Email_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Mt_Email_Setting.Click, Mt_Email_User.Click, Mt_Email_Recive.Click, Mt_Email_Send.Click, Mt_Email_Reciv_List.Click, Mt_Email_Send_List.Click, Z_Email1.Setting_Click, Z_Email1.Send_Click, Z_Email1.Recive_Click, Z_Email1.Recives_Click
        Select Case sender.name
            Case Mt_Email_Setting.Name
                MDL_Form_Load(Me, New ESH.Email.frm_Email_Setting, True, True)
            Case Mt_Email_User.Name, "TS_Setting"
                MDL_Form_Load(Me, New ESH.Email.frm_Email_User, True, True)
            Case Mt_Email_Send.Name, "TS_Send"
                Z_Email1.Send_One(Me, Nothing, Nothing, Nothing, Nothing)
            Case Mt_Email_Recive.Name, "TS_Recive"
                MDL_Form_Load(Me, New ESH.Email.frm_Email_Recive(Z_Email1), True, False)
            Case Mt_Email_Reciv_List.Name, "TS_Recives"
                ' True opens the received-mail list; False (next case) opens the sent-mail list.
                MDL_Form_Load(Me, New ESH.Email.frm_Email_Recive_List(Z_Email1, True), True, False)
            Case Mt_Email_Send_List.Name, "TS_Sends"
                MDL_Form_Load(Me, New ESH.Email.frm_Email_Recive_List(Z_Email1, False), True, False)
        End Select
    End Sub

    ''' <summary>
    ''' Both outcomes are logged under the same title with Sender.Mail_Fori as the last argument.
    ''' The error branch adds an error label first, then a dashed separator and Str_Error after the
    ''' subject and address. The time is not zero-padded, so 09:05:03 appears as "9:5:3".
    ''' </summary>
    Private Sub Z_Email1_Send_Complete(ByVal Sender As ESH.Email.EmailClass.ZE_Mail, ByVal Is_Error As Boolean, ByVal Str_Error As String) Handles Z_Email1.Send_Complete
        Select Case Is_Error
            Case False
                Mdls_Event.MDL_Event_Viwer("ارسال ایمیل", 0, Sender.Mail_Subject & vbCrLf & Sender.Mail_Add, MeDate & " " & Now.Hour & ":" & Now.Minute & ":" & Now.Second, Sender.Mail_Fori)
            Case True
                Mdls_Event.MDL_Event_Viwer("ارسال ایمیل", 0, "خطا در ارسال" & vbCrLf & Sender.Mail_Subject & vbCrLf & Sender.Mail_Add & vbCrLf & "----------------------------------------" & vbCrLf & Str_Error, MeDate & " " & Now.Hour & ":" & Now.Minute & ":" & Now.Second, Sender.Mail_Fori)
        End Select
    End Sub

    Private Sub Email_Erja(ByVal Code_Mail As Long, ByVal Email_Copy As String) Handles Z_Email1.Email_Erja
        ' Saves an Email_Recive event keyed by the mail code.
        Mdls_Event.Event_Save(Me, Event_Class.Event_Type.Email_Recive, Code_Mail)


    End Sub
#Region "->TL_AN_Recive_Click()"
    Private Sub Z_Email1_Email_Andikator(ByVal xMail As ESH.Email.EMail, ByRef IsSave As Boolean) Handles Z_Email1.Email_Andikator
        ' IsSave becomes True only when the dialog returns Yes; otherwise the caller's value is
        ' left as it was.
        If MDL_Form_Load(Me, New Frm_AN_Recive(xMail), True, True) = DialogResult.Yes Then
            IsSave = True
        End If
    End Sub

    ''' <summary>
    ''' Refreshes all three dashboard grids in a fixed order.
    ''' </summary>
    Public Sub SMA(ByVal first As Boolean)
        SMA_Erja(first)
        SMA_Note(first)
        SMA_Other(first)
    End Sub
#End Region
#End Region

#Region "DGW"


    ''' <summary>
    ''' The last column of each grid holds a level from 0 to 4 that selects the row background. The
    ''' column is shrunk and hidden, and values outside 0–4 leave the row's colour as it was.
    ''' </summary>
    Private Sub SMA_Color(ByVal DGW As DataGridView)
        If xMove Then Exit Sub
        With DGW
            .Columns(.Columns.Count - 1).Width = .Columns(.Columns.Count - 1).MinimumWidth
            .Columns(.Columns.Count - 1).Visible = False
            .RowHeadersVisible = False
            .ColumnHeadersHeight = 30
            .BackgroundColor = DGW.Parent.BackColor
            For i As Integer = 0 To .Rows.Count - 1
                Select Case Val(.Rows(i).Cells(.Columns.Count - 1).Value)
                    Case 0
                        .Rows(i).DefaultCellStyle.BackColor = Mdls_Event.Color_Fori_0
                    Case 1
                        .Rows(i).DefaultCellStyle.BackColor = Mdls_Event.Color_Fori_1
                    Case 2
                        .Rows(i).DefaultCellStyle.BackColor = Mdls_Event.Color_Fori_2
                    Case 3
                        .Rows(i).DefaultCellStyle.BackColor = Mdls_Event.Color_Fori_3
                    Case 4
                        .Rows(i).DefaultCellStyle.BackColor = Mdls_Event.Color_Fori_4
                End Select
            Next
        End With

    End Sub




    Private Sub DGW_Erja_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGW_Other.CellDoubleClick, DGW_Note.CellDoubleClick, DGW_Erja.CellDoubleClick
        ' Ignores double-clicks on the header row (RowIndex -1).
        If e.RowIndex < 0 Then Exit Sub
        ' Column 0 holds the record code in each query. DGW_Other matches no case below, so
        ' double-clicking it does nothing.
        Dim xCode As Long = Val(sender.Rows(e.RowIndex).Cells(0).Value)
        Select Case sender.name
            Case DGW_Erja.Name
                ' The offsets place the event popup relative to the grid or its group box.
                Mdls_Event.MDL_Event_Click(Me, Mdls_Event.Zen_Noe_Event.Erja, xCode, DGW_Erja.Top + 67, DGW_Erja.Right + 18, True, Nothing)
            Case DGW_Note.Name
                Mdls_Event.MDL_Event_Click(Me, Mdls_Event.Zen_Noe_Event.Note, xCode, GR_Note.Top - 50, GR_Note.Right + 11, True, Nothing)
        End Select
    End Sub
#Region "-> SMA Erja"
    Public Sub SMA_Erja(ByVal first As Boolean)
        On Error GoTo ErrorHandler
        ' Selects the current user's rows with BGN <= 2: code, date plus an unpadded H:M time,
        ' subject via dbo.Get_Child, text, and Fori_R_Erja last for SMA_Color. With a grid 600
        ' wide, the fourth column gets 600 - 270 = 330.
        If E_Data.SMA(Me, DGW_Erja, "SELECT Code_R_Erja as [كد],Date_R_Erja + '  ' + LTRIM(DATEPART(hh, Date_Update)) + ':' + LTRIM(DATEPART(mi, Date_Update))  as [تاريخ],dbo.Get_Child(Code_SL_Mozo) as [موضوع], Matn_R_Erja as [توضيحات],Fori_R_Erja FROM R_Erja Where BGN <= 2 AND Code_User = " & E_User.z_User.Code_User, -1, -1) Then
            With DGW_Erja
                .Columns(0).Width = 40
                .Columns(1).Width = 130
                .Columns(2).Width = 80
                .Columns(3).Width = .Width - 270
                SMA_Color(DGW_Erja)
            End With
        End If
        ' Keeps the normal path from falling into ErrorHandler.
        Exit Sub
ErrorHandler:
        ' Reports the failure with a tag built from the routine name and the form caption.
        E_Error.Error_Box(Err, Me, "SMA_Erja_" & Text, True, "")


    End Sub
#End Region

#Region "-> SMA Note"
    Public Sub SMA_Note(ByVal first As Boolean)
        On Error GoTo ErrorHandler
        ' Follows the SMA_Erja layout with one column fewer. With a grid 500 wide, the title
        ' column gets 500 - 190 = 310.
        If E_Data.SMA(Me, DGW_Note, "SELECT Code_R_Note as [كد],Date_R_Note + '  ' + LTRIM(DATEPART(hh, Time_R_Note)) + ':' + LTRIM(DATEPART(mi, Time_R_Note))  as [تاريخ], Onvan_R_Note as [عنوان],Fori_R_Note FROM R_Note Where BGN <= 2 And Code_User = " & E_User.z_User.Code_User, -1, -1) Then
            With DGW_Note
                .Columns(0).Width = 40
                .Columns(1).Width = 130
                .Columns(2).Width = .Width - 190
                SMA_Color(DGW_Note)
            End With
        End If
        Exit Sub
ErrorHandler:
        E_Error.Error_Box(Err, Me, "SMA_Note_" & Text, True, "")

    End Sub
#End Region

#Region "-> SMA Other"
    Public Sub SMA_Other(ByVal first As Boolean)
        ' Calls PR_SMA_Other with the user code and the date text. Single quotes are doubled so
        ' the text stays one SQL literal. There is no On Error here, so failures reach the caller.
        If E_Data.SMA(Me, DGW_Other, "PR_SMA_Other " & E_User.z_User.Code_User & ",'" & Replace(Z_Date1.Text, "'", "''") & "' ", -1, -1) Then

            SMA_Color(DGW_Other)

        End If
    End Sub

    Private Sub cmdRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefresh.Click
        SMA_Other(False)
    End Sub

    Private Sub Z_Date1_Z_KeyLost(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Z_Date1.Z_KeyLost
        SMA_Other(False)
        ' Returns focus to the date box after the reload so entry can continue there.
        Z_Date1.Focus()
    End Sub
#End Region


    Private Sub DGW_Erja_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DGW_Erja.MouseMove, DGW_Other.MouseMove, DGW_Note.MouseMove
        ' Clears any resize cursor over the grids, since GR_Erja_MouseDown reads Cursor to choose
        ' between resizing and moving.
        Cursor = Cursors.Default

    End Sub

    Private Sub DGW_Erja_Sorted(ByVal sender As Object, ByVal e As System.EventArgs) Handles DGW_Erja.Sorted, DGW_Other.Sorted, DGW_Note.Sorted
        ' Re-applies the row colours after each sort.
        SMA_Color(sender)
    End Sub


#End Region
#Region "Groupe"
    Private Sub GR_Erja_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GR_Erja.MouseDown, GR_Other.MouseDown, GR_Note.MouseDown

        ' Acts only on the left button, and only while TL_SMA_Short_Edit is disabled.
        If e.Button = Windows.Forms.MouseButtons.Left And Not TL_SMA_Short_Edit.Enabled Then
            ' A SizeNWSE cursor starts a resize. Any other cursor starts a move and records the
            ' grab point in xX and xY.
            If Cursor = Cursors.SizeNWSE Then
                xSize = True
                xObj = sender
            Else
                xMove = True
                xObj = sender
                xX = e.X
                xY = e.Y
            End If
        End If
    End Sub
#End Region
End Class

''' <summary>
''' Shows a small notification form that slides up into the bottom-right corner of the screen for
''' one event. The first constructor fills the labels from the text it is given. The second
''' constructor calls L_Data, which reads the R_Event row and sets Code_Asl and Noe_Event.
''' cmdContact_Click then uses those two fields to open the linked letter, note, SMS or email. For a
''' referral (Paraf), L_Data also fills the _G fields from the referring event, and the contact and
''' cmdParafs actions work on that event. Dragging the caption label moves the form, using the
''' shared xBool/xX/xY state.
''' </summary>
Public Class Frm_Event_Show
    ''' <summary>
    ''' Sum of the row's seven link-id columns; when only one of them is set, this is that record's
    ''' id.
    ''' </summary>
    Dim Code_Asl As Long
    Dim Code_Event As Long
    Dim Noe_Event As Event_Class.Event_Type
    ''' <summary>
    ''' Receives the referring event's Date_Event in the Paraf branch of L_Data.
    ''' </summary>
    Dim Time_Event_G
    Dim Code_Event_G As Long
    Dim Noe_Event_G As Event_Class.Event_Type
    ''' <summary>
    ''' True between mouse down and mouse up on the caption, so the form moves only during a drag.
    ''' </summary>
    Dim xBool As Boolean
    Dim xX
    Dim xY

    ''' <summary>
    ''' Fills the labels from the arguments instead of the database. Code_Event stays 0, and L_Data
    ''' is never called.
    ''' </summary>
    Public Sub New(ByVal Caption As String, ByVal xCode As Long, ByVal xText As String, ByVal xDate As String, ByVal xFori As Int32)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.Top = (Screen.PrimaryScreen.WorkingArea.Height) 'ارتفاع کل صفحه
        Me.Left = Screen.PrimaryScreen.WorkingArea.Width - Me.Width
        lblTitr.Text = Caption
        lblCaption.Text = lblTitr.Text
        lbldate.Text = xDate
        lblSubject.Text = xText
        lblCode.Text = xCode
        ' A zero code means there is no linked record, so every action except closing is disabled
        ' or hidden.
        If xCode = 0 Then
            cmdContact.Enabled = False
            cmdBGN.Visible = False
            cmdErja.Visible = False
            cmdParafs.Visible = False
        End If
        Me.Show(MdiMainForm)
    End Sub
    Public Sub New(ByVal Code_Event As Long, Optional ByVal IS_Sub_Paraf As Boolean = False, Optional ByVal xTop As Integer = 0, Optional ByVal xLeft As Integer = 0)
        ' This call is required by the designer.
        Me.Code_Event = Code_Event
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ''برای نمایش جزئیات پاراف‌های پایین پنجره دومی
        ''وسط صفحه نمایش داده شود
        If IS_Sub_Paraf Then
            Me.StartPosition = FormStartPosition.CenterScreen
        Else
            ' The integer sum is used as a Boolean, so any nonzero sum uses the given position.
            ' With the default 0,0, or a pair like 100 and -100, the sum is zero and the form goes
            ' to the bottom-right instead.
            If xTop + xLeft Then
                Me.Top = (xTop)
                Me.Left = (xLeft)
            Else
                Me.Top = (Screen.PrimaryScreen.WorkingArea.Height) 'ارتفاع کل صفحه
                Me.Left = Screen.PrimaryScreen.WorkingArea.Width - Me.Width
            End If
        End If
        ' Runs before Show, so the labels already hold the event's data when the form appears.
        L_Data()
        Me.Show(MdiMainForm)
    End Sub
    Enum Zen_Noe_Event
        Email = 10
        SMS = 11
    End Enum
    Private Sub PictureBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        ' Swaps the image before disposing, which gives the pressed look.
        PictureBox1.Image = My.Resources._3

        Me.Dispose()
    End Sub

    Private Sub PictureBox1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseEnter
        PictureBox1.Image = My.Resources._2
    End Sub

    Private Sub PictureBox1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseLeave
        PictureBox1.Image = My.Resources._1
    End Sub
    ''' <summary>
    ''' Raises the form 10 pixels per tick until its bottom edge reaches the working-area bottom.
    ''' For example, with a working height of 1040 and a form height of 200, it stops once Top is
    ''' 840 or less, after 20 moves.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Me.Top = Me.Top - 10
        If Me.Top <= (Screen.PrimaryScreen.WorkingArea.Height - Me.Height) Then Timer1.Enabled = False
    End Sub
    Private Sub Label1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblCaption.MouseDown
        xBool = True
        ' Grab point relative to the label; MouseMove uses it as the drag offset.
        xX = e.X
        xY = e.Y
    End Sub
    Private Sub Label1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblCaption.MouseMove
        If xBool = True And e.Button = MouseButtons.Left Then
            ' e.X is relative to the label, so the form moves by how far the pointer has left the
            ' grab point. Grabbed at 30 and now at 45, Left grows by 15.
            Me.Left = (Me.Left + e.X) - xX
            Me.Top = (Me.Top + e.Y) - xY
        End If
    End Sub

    Private Sub Label1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblCaption.MouseUp
        xBool = False
    End Sub

    Private Sub Frm_Event_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Timer1.Interval = 15
        ' The direct call makes the first 10-pixel step happen at once, before the timer's first
        ' interval.
        Timer1_Tick(Timer1, e)
        Timer1.Enabled = True
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Dispose()
    End Sub

    Private Sub cmdErja_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdErja.Click
        Dim OK As Boolean
        ' The form is closed only when OK is True after the referral form's constructor returns.
        Dim tmp As New Frm_R_Event_Paraf(Me, Code_Event, OK)
        If OK Then Me.Dispose()
    End Sub

    Private Sub cmdContact_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdContact.Click
        Dim Tmp_Noe_Event As Event_Class.Event_Type
        ' A referral is acted on as the type of the event it came from, which L_Data stored in
        ' Noe_Event_G.
        If Noe_Event = Event_Class.Event_Type.Paraf Then Tmp_Noe_Event = Noe_Event_G Else Tmp_Noe_Event = Noe_Event
        Dim tmp
        Select Case Tmp_Noe_Event
            Case Event_Class.Event_Type.Note
                Dim xTop As Integer = Me.Top - 200
                Dim xLeft As Integer = Me.Left - 200

                ' Opens the note editor 200 pixels up and to the left of this form.
                tmp = New Frm_E_Note(xTop, xLeft, Code_Asl)
                tmp.Show(Me)
            Case Event_Class.Event_Type.AN_Recive, Event_Class.Event_Type.AN_Recive_Copy
                MDL_Form_Load(MdiMainForm, New Frm_AN_Recive(Code_Asl, False), Code_Asl <> 0, True)
            Case Event_Class.Event_Type.AN_Send, Event_Class.Event_Type.AN_Send_E, Event_Class.Event_Type.AN_Send_Copy
                MDL_Form_Load(MdiMainForm, New Frm_AN_Send(Code_Asl, False), Code_Asl <> 0, True)
            Case Event_Class.Event_Type.SMS_Recive
                Dim Code_SMS As Long = 0
                Dim Mobile As String = Nothing
                ' As used here and in L_Data, the query's first column is the return value
                ' (discarded here), and the next columns fill Code_SMS and Mobile in order.
                E_Data.Find_Dual_Data(Me, "Select Matn_Rcv,Code_SMS,Mobile From SMS_Recive Where ID_RCV = " & Code_Asl, Code_SMS, Mobile, Nothing, Nothing, Nothing, Nothing)
                ' Starts an SMS to the sender's mobile, using that Code_SMS.
                Mdls_SMS.MDL_SMS_Send_Save(Me, 0, Z_SH.Noe_SMA.S_Tel, Code_SMS, Mobile, False, False)
            Case Event_Class.Event_Type.Email_Recive
                MdiMainForm.Z_Email1.Email_Recive_Show(Me, Code_Asl)
        End Select
    End Sub


    ''' <summary>
    ''' Loads the event, fills the title and subject for its type, then marks it received. It exits
    ''' silently if the query fails or finds no row.
    ''' </summary>
    Sub L_Data()
        Try
            Dim Tbl_Data As New DataTable
            If Not E_Data.Open_Data(Me, Tbl_Data, "Select * From R_Event Where ID_Event = " & Code_Event, True) OrElse Tbl_Data.Rows.Count = 0 Then Exit Sub
            ' Null_Load turns null columns into values that can be added, so the unused link
            ' columns don't break the sum.
            Code_Asl = E_Public.Null_Load(Tbl_Data.Rows(0)("Code_ANS")) + E_Public.Null_Load(Tbl_Data.Rows(0)("Code_ANR")) + E_Public.Null_Load(Tbl_Data.Rows(0)("Code_Mail")) + E_Public.Null_Load(Tbl_Data.Rows(0)("Code_R_Note")) + E_Public.Null_Load(Tbl_Data.Rows(0)("ID_RCV")) + E_Public.Null_Load(Tbl_Data.Rows(0)("ID_Send")) + E_Public.Null_Load(Tbl_Data.Rows(0)("Code_R_Paraf"))
            Noe_Event = Tbl_Data.Rows(0)("Noe_Event")
            lbldate.Text = Tbl_Data.Rows(0)("Date_Event")
            lblCode.Text = Code_Asl

            Dim Tmp_Data As String = Nothing
            Dim Space_Str As String = Chr(39) & "@" & Chr(36) & "@" & Chr(39)

            Select Case Noe_Event
                Case Event_Class.Event_Type.AN_Recive, Event_Class.Event_Type.AN_Recive_Copy
                    lblTitr.Text = "نامه رسیده"
                    Tmp_Data = E_Data.Find_Data(Me, "Select '" & "نامه به شماره" & " ' + lTrim(Code_Dabir)  + " _
                    & "' از طرف ' + dbo.Get_Name_Contact(Code_TC) + ' '+ " & Space_Str _
                    & "  + ' موضوع: ' + dbo.Get_Child(Code_SL_Mozo) + ' ' + " & Space_Str & " + KeyMatn From AN_Recive Where Code_ANR = " & Code_Asl)
                Case Event_Class.Event_Type.AN_Send, Event_Class.Event_Type.AN_Send_E, Event_Class.Event_Type.AN_Send_Copy
                    lblTitr.Text = "نامه ارسالی"
                    Tmp_Data = E_Data.Find_Data(Me, "Select '" & "نامه به شماره" & " ' + lTrim(Code_Dabir)  + " _
                    & "' به ' + dbo.Get_Name_Contact(Code_TC) + ' '+ " & Space_Str _
                    & " + ' موضوع: ' + dbo.Get_Child(Code_SL_Mozo) + ' ' + " & Space_Str & " + KeyMatn From AN_Send Where Code_ANS =" & Code_Asl)
                Case Event_Class.Event_Type.SMS_Recive
                    lblTitr.Text = "پیامک دریافتی"
                    Tmp_Data = E_Data.Find_Data(Me, "Select 'پیامک از شماره ' + lTrim(Mobile)  + isnull(' از طرف ' + dbo.Get_Name_SMS(Mobile),'') + ' '+ " & Space_Str & " + Matn_Rcv From SMS_Recive Where ID_RCV = " & Code_Asl)
                Case Event_Class.Event_Type.SMS_Send
                    lblTitr.Text = "پیامک ارسالی"
                    Tmp_Data = E_Data.Find_Data(Me, "Select 'پیامک به شماره ' + lTrim(Mobile)  + isnull(' به ' + dbo.Get_Name_SMS(Mobile),'') + ' '+ " & Space_Str & " + Matn_Rcv From SMS_Send Where ID_Send = " & Code_Asl)

                Case Event_Class.Event_Type.Email_Recive
                    lblTitr.Text = "ایمیل رسیده"
                    Tmp_Data = E_Data.Find_Data(Me, "Select 'ایمیل از طرف ' + From_Mail + ' ' + Name_Mail + " & Space_Str & " + ' برای: ' + To_Mail + " & Space_Str & " + ' موضوع: ' + Subject_Mail From Email_Recive Where Code_Mail = " & Code_Asl)
                Case Event_Class.Event_Type.Paraf
                    lblTitr.Text = "ارجاع"
                    Dim xData_Tmp As String = Nothing
                    ' Returns the referral text and puts the referring event's ID into
                    ' Code_Event_G. The next query then reads that event's type, its date and a
                    ' "referred by" line.
                    Tmp_Data = E_Data.Find_Dual_Data(Me, "Select Matn_Event,ID_Event_G From R_Event Where ID_Event =" & Code_Event, Code_Event_G, Nothing, Nothing, Nothing, Nothing, Nothing)
                    Noe_Event_G = E_Data.Find_Dual_Data(Me, "Select Noe_Event,Date_Event,'" & "ارجاع از :" & " ' + dbo.Get_Name_User(Code_User) From R_Event Where ID_Event =" & Code_Event_G, Time_Event_G, xData_Tmp, Nothing, Nothing, Nothing, Nothing)
                    'Xdata = ارجاع از : کاربر + تاریخ و ساعت ارجاع
                    'TMP_Data = متن ارجاع + مهلت انجام
                    Tmp_Data = Tmp_Data & vbCrLf & xData_Tmp
                    cmdParafs.Visible = True
                Case Event_Class.Event_Type.Note
                    lblTitr.Text = "یادداشت"
                    Tmp_Data = E_Data.Find_Data(Me, "Select Matn_R_Note From R_Note Where Code_R_Note = " & Code_Asl)
            End Select

            ' A null or empty result leaves the subject label as it was.
            If Tmp_Data <> Nothing Then lblSubject.Text = Tmp_Data.Replace("@$@", vbCrLf)
            ' Sets status 2 with the server time and this machine's name. The name is cut to 50
            ' characters, and its quotes are doubled so the SQL literal stays valid. This runs on
            ' every load, including views opened through cmdParafs.
            E_Data.ExecuteNonquery(Me, "Update R_Event Set Status_Event = 2 " & ",Date_Recive = GetDate(),SysRecive = '" & Mid(My.Computer.Name, 1, 50).Replace("'", "''") & "' Where ID_Event =" & Code_Event)
            ' Types with no Case keep the title label's existing text here.
            lblCaption.Text = lblTitr.Text
        Catch ex As Exception
            ' Reports the error, and the constructor still shows the form.
            E_Error.Error_Box(ex, Me, True, "", Nothing)
        End Try
    End Sub

    Private Sub cmdBGN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBGN.Click
        ' Sets status 10 and closes the form, without asking first.
        E_Data.ExecuteNonquery(Me, "Update R_Event Set Status_Event = 10 Where ID_Event =" & Code_Event)
        Me.Dispose()
    End Sub

    Private Sub cmdParafs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdParafs.Click
        ' The constructor shows the referring event itself, centred on screen, and also marks that
        ' event as received.
        Dim xEvent As New Frm_Event_Show(Code_Event_G, True)
    End Sub

End Class

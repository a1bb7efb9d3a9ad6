' Stand-in for the maker's ESH.SMS.Z_SMS: the SMS box of the main window. It sends messages (one, a list, or a list's
' rows through a template with "magic" fields), keeps SMS_Send and SMS_Recive, sends the outbox and takes received
' messages on a timer once connected. The gateway itself is the plain stand-in of Sms_Gateway (<program folder>/SMS).
' SMS_Send.BGN: 1 waiting in the outbox, 2 handed to the gateway, 3 delivered, 0 failed.
Imports System.IO
Imports ESH.Services

Namespace ESH.SMS

    Public Class Z_SMS
        Inherits UserControl

        Public Event Setting_Click(ByVal sender As Object, ByVal e As EventArgs)
        Public Event Send_Click(ByVal sender As Object, ByVal e As EventArgs)
        Public Event Recives_Click(ByVal sender As Object, ByVal e As EventArgs)
        ''' <summary>After each message given to the gateway (or refused).</summary>
        Public Event SMS_Send_Event(ByVal Message As String, ByVal Is_Error As Boolean, ByVal Str_Error As String)
        ''' <summary>Asks the program for the name (and title and code) that go with a number.</summary>
        Public Event Find_SMS_Name(ByVal MeForm As Form, ByVal Mobile As String, ByRef Name_SMS As String, ByRef Onvan As String, ByRef Code_SMS As Long)
        ''' <summary>The user asks to see the contact of a number.</summary>
        Public Event Z_Contact(ByVal MeForm As Form, ByVal Mobile As String)
        ''' <summary>The user asks to record a contact (تماس) with a number.</summary>
        Public Event Z_Tamas(ByVal MeForm As Form, ByVal Mobile As String)

        ''' <summary>The query that lists the users (code, name) for the screens' user filter.</summary>
        Public Property SQL_User_List As String

        Private ReadOnly TS As New ToolStrip With {.Dock = DockStyle.Top, .GripStyle = ToolStripGripStyle.Hidden, .RightToLeft = RightToLeft.Yes}
        Private ReadOnly Lbl_Status As New Label With {.Dock = DockStyle.Top, .Height = 22, .TextAlign = ContentAlignment.MiddleRight, .Text = "پیامک: متصل نیست"}
        Private ReadOnly Lbl_Count As New Label With {.Dock = DockStyle.Top, .Height = 22, .TextAlign = ContentAlignment.MiddleRight}
        Private ReadOnly Prg As New ProgressBar With {.Dock = DockStyle.Bottom, .Height = 12, .Visible = False}
        Private WithEvents Tim As New Timer
        Private Busy As Boolean

        Public Sub New()
            RightToLeft = RightToLeft.Yes
            BorderStyle = BorderStyle.FixedSingle
            Size = New Size(318, 120)
            For Each B In {New String() {"TS_Setting", "تنظیمات"}, New String() {"TS_Modem", "مودم"},
                           New String() {"TS_Send", "ارسال"}, New String() {"TS_Recives", "دریافتی"}}
                Dim Item As New ToolStripButton(B(1)) With {.Name = B(0)}
                AddHandler Item.Click, AddressOf TS_Click
                TS.Items.Add(Item)
            Next
            Controls.AddRange(New Control() {Prg, Lbl_Count, Lbl_Status, TS})
        End Sub

        Private Sub TS_Click(ByVal sender As Object, ByVal e As EventArgs)
            Select Case CType(sender, ToolStripItem).Name
                Case "TS_Setting", "TS_Modem" : RaiseEvent Setting_Click(sender, e)
                Case "TS_Send" : RaiseEvent Send_Click(sender, e)
                Case "TS_Recives" : RaiseEvent Recives_Click(sender, e)
            End Select
        End Sub

        ''' <summary>The progress of a sending (0-100); -1 hides the bar.</summary>
        Public Property Z_Progress_Value As Integer
            Get
                Return If(Prg.Visible, Prg.Value, -1)
            End Get
            Set(ByVal value As Integer)
                Prg.Visible = value >= 0
                Prg.Value = Math.Max(0, Math.Min(100, value))
            End Set
        End Property

        Public Sub _New(ByVal E_Data As ESH.Data.Databank, ByVal E_Error As ESH.Error.ESH_Error, ByVal E_Public As ESH.Public.Poblic,
                        ByVal E_User As ESH.Public.User, ByVal E_Date As ESH.Public._Date)
            Host.E_Data = E_Data : Host.E_Error = E_Error : Host.E_Public = E_Public : Host.E_User = E_User : Host.E_Date = E_Date
            Host.Z_SMS = Me
        End Sub

#Region "Settings of the line"
        Friend Shared ReadOnly Property Setting_File As String
            Get
                Return Path.Combine(Sms_Gateway.Folder, "Setting.ini")
            End Get
        End Property

        Friend Shared Function Setting(ByVal Key As String, Optional ByVal Def As String = "") As String
            Return Host.Z_Ini(Setting_File, Key, Def)
        End Function

        ''' <summary>The sending line of the chosen way: the modem's number or the active panel's line.</summary>
        Friend Shared Function Z_Line() As String
            If Setting("Noe") = "1" Then Return Setting("Modem_Line")
            Return Setting("Panel_" & Setting("Code_IPn", "0") & "_Line")
        End Function
#End Region

        ''' <summary>Connects to the gateway of the settings and starts the timer that sends the outbox and takes
        ''' received messages (Interval seconds, 0 = off).</summary>
        Public Sub Connect(ByVal MeForm As Form, ByVal Noe As Integer)
            Tim.Enabled = False
            Dim Line As String = Z_Line()
            If Line = "" Then
                Lbl_Status.Text = "پیامک: خط ارسال تعریف نشده است"
                Exit Sub
            End If
            Lbl_Status.Text = "پیامک: متصل - " & If(Setting("Noe") = "1", "مودم ", "سامانه ") & Line
            Dim Sec As Integer = CInt(Val(Setting("Interval", "60")))
            If Sec > 0 AndAlso Host.E_Data IsNot Nothing Then
                Tim.Interval = Sec * 1000
                Tim.Enabled = True
            End If
        End Sub

        Private Sub Tim_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Tim.Tick
            If Busy Then Exit Sub
            Busy = True
            Try
                Send_Queue(Nothing)
                Recive_Internet(True)
            Finally
                Busy = False
            End Try
        End Sub

#Region "Sending"
        ''' <summary>Gives one message to the gateway and writes its SMS_Send row. False (and SMS_Send_Event) when refused.</summary>
        Friend Function Send_Message(ByVal Mobile As String, ByVal Matn As String, Optional ByVal Code_SMS As Long = 0, Optional ByVal Noe_Form As Integer = 0,
                                     Optional ByVal Noe_CRM As Integer = 0, Optional ByVal Onvan As String = "") As Boolean
            Dim Message As String = "به " & Mobile & ": " & Matn
            Try
                Dim Ref As String = Sms_Gateway.Send(Z_Line(), Mobile, Matn)
                If Host.E_Data IsNot Nothing Then
                    Dim P As New ESH.Data.Databank.ESH_ParametrCollection
                    P.Add("@Code_User", SqlDbType.Int, Host.Z_Code_User())
                    P.Add("@Code_SMS", SqlDbType.BigInt, Code_SMS)
                    P.Add("@Noe_CRM", SqlDbType.Int, Noe_CRM)
                    P.Add("@Onvan", SqlDbType.NVarChar, If(Onvan, ""))
                    P.Add("@Mobile", SqlDbType.VarChar, Sms_Gateway.Z_Number(Mobile))
                    P.Add("@Matn_Send", SqlDbType.NVarChar, Matn)
                    P.Add("@Noe_Form", SqlDbType.Int, Noe_Form)
                    P.Add("@Refrence", SqlDbType.VarChar, Ref)
                    Host.E_Data.ExecuteNonquery(Me, "INSERT INTO SMS_Send (Code_User,Code_SMS,Noe_CRM,Onvan,Mobile,Matn_Send,Date_Send,Noe_Form,Refrence,BGN) " &
                                                "VALUES (@Code_User,@Code_SMS,@Noe_CRM,@Onvan,@Mobile,@Matn_Send,GETDATE(),@Noe_Form,@Refrence,2)", CommandType.Text, P.Params, False)
                End If
                RaiseEvent SMS_Send_Event(Message, False, "")
                Return True
            Catch ex As Exception
                RaiseEvent SMS_Send_Event(Message, True, ex.Message)
                Return False
            End Try
        End Function

        ''' <summary>A template with each magic caption replaced by the row's value of its field (a column of the
        ''' row, or the column M_i that the list's query computed for magic i). Z_Magic_SMS puts a field as a word of its
        ''' own, so a caption inside a word (نام in نامه) is the user's text and stays.</summary>
        Friend Shared Function Replace_Row(ByVal Matn As String, ByVal Magic As ESH.Public.Magic_SMS(), ByVal Row As DataRow) As String
            If Magic Is Nothing OrElse Matn Is Nothing Then Return Matn
            For i As Integer = 0 To Magic.Length - 1
                Dim M As ESH.Public.Magic_SMS = Magic(i)
                If M Is Nothing OrElse String.IsNullOrEmpty(M.Z_Caption) Then Continue For
                Dim Col As String = If(M.Z_Filde IsNot Nothing AndAlso Row.Table.Columns.Contains(M.Z_Filde), M.Z_Filde, "M_" & i)
                If Row.Table.Columns.Contains(Col) Then Matn = Field_Of(M).Replace(Matn, Function(X) Convert.ToString(Row(Col)).Trim)
            Next
            Return Matn
        End Function

        ''' <summary>A field's caption where it stands as a word of its own (no letter or zero-width non-joiner touches it).</summary>
        Private Shared Function Field_Of(ByVal M As ESH.Public.Magic_SMS) As System.Text.RegularExpressions.Regex
            Return New System.Text.RegularExpressions.Regex("(?<![\w\u200C])" & System.Text.RegularExpressions.Regex.Escape(M.Z_Caption) & "(?![\w\u200C])")
        End Function

        ''' <summary>Sends the template to every row of a list: the number from Col_Mobile, the text with the row's
        ''' values in place of the magic fields; Code_SMS, Onvan, Noe_Form and Noe_CRM are taken when the list has them.
        ''' Returns how many were sent.</summary>
        Public Function Send_Table(ByVal MeForm As Form, ByVal DT As DataTable, ByVal Magic As ESH.Public.Magic_SMS(), ByVal Matn As String,
                                   Optional ByVal Col_Mobile As String = "Mobile") As Integer
            Dim Sent As Integer = 0
            Dim Get_Val = Function(R As DataRow, C As String) As Object
                              If Not DT.Columns.Contains(C) OrElse IsDBNull(R(C)) Then Return Nothing
                              Return R(C)
                          End Function
            Try
                For i As Integer = 0 To DT.Rows.Count - 1
                    Dim R As DataRow = DT.Rows(i)
                    Z_Progress_Value = CInt(100 * i / DT.Rows.Count)
                    Application.DoEvents()
                    If Send_Message(Convert.ToString(Get_Val(R, Col_Mobile)), Replace_Row(Matn, Magic, R), CLng(Val(Get_Val(R, "Code_SMS"))),
                                    CInt(Val(Get_Val(R, "Noe_Form"))), CInt(Val(Get_Val(R, "Noe_CRM"))), Convert.ToString(Get_Val(R, "Onvan"))) Then Sent += 1
                Next
            Finally
                Z_Progress_Value = -1
            End Try
            Return Sent
        End Function

        ''' <summary>Sends the outbox (SMS_Send rows with BGN 1).</summary>
        Friend Function Send_Queue(ByVal MeForm As Form) As Integer
            If Host.E_Data Is Nothing Then Return 0
            Dim DT As New DataTable
            If Not Host.E_Data.Open_Data(MeForm, DT, "SELECT ID_Send,Mobile,Matn_Send FROM SMS_Send WHERE BGN = 1 ORDER BY ID_Send", MeForm IsNot Nothing) Then Return 0
            Dim Sent As Integer = 0
            For Each R As DataRow In DT.Rows
                Dim P As New ESH.Data.Databank.ESH_ParametrCollection
                P.Add("@ID_Send", SqlDbType.Int, R("ID_Send"))
                Dim Message As String = "به " & R("Mobile").ToString & ": " & R("Matn_Send").ToString
                Try
                    P.Add("@Refrence", SqlDbType.VarChar, Sms_Gateway.Send(Z_Line(), R("Mobile").ToString, R("Matn_Send").ToString))
                    Host.E_Data.ExecuteNonquery(MeForm, "UPDATE SMS_Send SET BGN = 2,Refrence = @Refrence,Date_Send = GETDATE() WHERE ID_Send = @ID_Send", CommandType.Text, P.Params, False)
                    Sent += 1
                    RaiseEvent SMS_Send_Event(Message, False, "")
                Catch ex As Exception
                    Host.E_Data.ExecuteNonquery(MeForm, "UPDATE SMS_Send SET BGN = 0 WHERE ID_Send = @ID_Send", CommandType.Text, P.Params, False)
                    RaiseEvent SMS_Send_Event(Message, True, ex.Message)
                End Try
            Next
            Return Sent
        End Function

        ''' <summary>A message written by hand: opens the send box (numbers, text, the magic fields Magic of a number's
        ''' row: Mobile, Name_SMS, Onvan, Code_SMS as Find_SMS_Name gives them). With IS_Auto &lt;&gt; 0 the text goes at
        ''' once to Mobile without the box.</summary>
        Public Sub One_Send(ByVal MeForm As Form, ByVal Magic As ESH.Public.Magic_SMS(), ByVal Code_SMS As Long, ByVal Mobile As String,
                            ByVal Matn As String, ByVal Noe_Form As Integer, ByVal Noe_CRM As Integer, ByVal IS_Auto As Integer)
            If IS_Auto <> 0 Then
                Send_Table(MeForm, Number_Rows(MeForm, {Mobile}, Code_SMS, Noe_Form, Noe_CRM), Magic, Matn)
                Exit Sub
            End If
            Using F As New Frm_SMS_One(Me, Magic, Code_SMS, Mobile, Matn, Noe_Form, Noe_CRM)
                F.ShowDialog(MeForm)
            End Using
        End Sub

        ''' <summary>The rows of numbers written by hand, with what the program knows of each (Find_SMS_Name).</summary>
        Friend Function Number_Rows(ByVal MeForm As Form, ByVal Numbers As String(), ByVal Code_SMS As Long, ByVal Noe_Form As Integer, ByVal Noe_CRM As Integer) As DataTable
            Dim DT As New DataTable
            For Each C In {"Mobile", "Name_SMS", "Onvan"}
                DT.Columns.Add(C)
            Next
            For Each C In {"Code_SMS", "Noe_Form", "Noe_CRM"}
                DT.Columns.Add(C, GetType(Long))
            Next
            For Each N In Numbers
                Dim Name As String = "", Onvan As String = "", Code As Long = 0
                RaiseEvent Find_SMS_Name(MeForm, N, Name, Onvan, Code)
                DT.Rows.Add(N, Name, Onvan, If(Numbers.Length = 1 AndAlso Code_SMS > 0, Code_SMS, Code), Noe_Form, Noe_CRM)
            Next
            Return DT
        End Function

        ''' <summary>The preview of a template: the text, its length and SMS parts, and the magic fields it uses.</summary>
        Public Function Replcae_SMS_Find(ByVal Magic As ESH.Public.Magic_SMS(), ByVal Matn As String) As String
            Matn = If(Matn, "")
            Dim Used As New List(Of String)
            If Magic IsNot Nothing Then
                For Each M In Magic
                    If M IsNot Nothing AndAlso Not String.IsNullOrEmpty(M.Z_Caption) AndAlso Field_Of(M).IsMatch(Matn) Then Used.Add(M.Z_Caption)
                Next
            End If
            Return Matn & vbCrLf & "----------------------------------------" & vbCrLf &
                   "تعداد حروف: " & Matn.Length & "  -  تعداد پیامک: " & Sms_Gateway.Z_Parts(Matn) & vbCrLf &
                   "فیلدهای متن: " & If(Used.Count = 0, "ندارد", String.Join("، ", Used)) &
                   If(Used.Count > 0, vbCrLf & "(هر فیلد هنگام ارسال با مقدار آن برای هر گیرنده جایگزین می شود)", "")
        End Function

        ''' <summary>Gives a USSD command to the modem.</summary>
        Public Sub Send_USSD()
            Dim Code As String = If(Host.E_Error IsNot Nothing, Host.E_Error.Input_Box("فرمان USSD (مانند *140#):", "ارسال فرمان USSD به مودم", "", False, True),
                                    InputBox("فرمان USSD (مانند *140#):", "ارسال فرمان USSD به مودم"))
            If String.IsNullOrEmpty(Code) Then Exit Sub
            Sms_Gateway.USSD(Z_Line(), Code.Trim)
            Host.Z_Msg("فرمان " & Code.Trim & " به مودم داده شد")
        End Sub
#End Region

#Region "Receiving"
        ''' <summary>Takes the messages waiting at the gateway into SMS_Recive. IS_Auto: from the timer, without a message.</summary>
        Public Sub Recive_Internet(ByVal IS_Auto As Boolean)
            If Host.E_Data Is Nothing Then Exit Sub
            Dim N As Integer = 0
            For Each M As Object() In Sms_Gateway.Recive()
                Dim Name As String = "", Onvan As String = "", Code As Long = 0
                RaiseEvent Find_SMS_Name(FindForm(), CStr(M(1)), Name, Onvan, Code)
                Dim P As New ESH.Data.Databank.ESH_ParametrCollection
                P.Add("@Code_SMS", SqlDbType.BigInt, Code)
                P.Add("@Mobile", SqlDbType.VarChar, M(1))
                P.Add("@Matn_Rcv", SqlDbType.NVarChar, M(2))
                P.Add("@Date_Recive", SqlDbType.DateTime, M(0))
                If Host.E_Data.ExecuteNonquery(Me, "INSERT INTO SMS_Recive (Mobile,Matn_Rcv,Code_SMS,Date_Recive,Noe_Form) VALUES (@Mobile,@Matn_Rcv,@Code_SMS,@Date_Recive,0)",
                                               CommandType.Text, P.Params, Not IS_Auto) Then N += 1
            Next
            If N > 0 Then Lbl_Count.Text = "پیامک دریافتی جدید: " & N & "  (" & Now.ToString("HH:mm") & ")"
            If Not IS_Auto Then Host.Z_Msg(If(N = 0, "پیامک جدیدی در سامانه نیست", N & " پیامک دریافت شد"))
        End Sub

        ''' <summary>The name the program gives for a number (through Find_SMS_Name).</summary>
        Friend Function Name_Of(ByVal MeForm As Form, ByVal Mobile As String) As String
            Dim Name As String = "", Onvan As String = "", Code As Long = 0
            RaiseEvent Find_SMS_Name(MeForm, Mobile, Name, Onvan, Code)
            Return Trim(Onvan & " " & Name)
        End Function

        Friend Sub Show_Contact(ByVal MeForm As Form, ByVal Mobile As String)
            RaiseEvent Z_Contact(MeForm, Mobile)
        End Sub

        Friend Sub Save_Tamas(ByVal MeForm As Form, ByVal Mobile As String)
            RaiseEvent Z_Tamas(MeForm, Mobile)
        End Sub
#End Region

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then Tim.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace

''' <summary>
''' The users' events: a note, a letter, an email or a paraf is recorded in R_Event for each user it
''' concerns (Status_Event 1, new), each user's new events pop up on his desktop (Frm_Event_Show marks
''' them seen), and the desktop's lists open their items.
''' </summary>
Public Module Mdls_Event

    ''' <summary>The items of the desktop's lists.</summary>
    Public Enum Zen_Noe_Event
        Note = 1
        Erja = 2
        Paraf = 3
        Tamas = 4
    End Enum

    ''' <summary>The rows of the desktop's lists by their urgency (Fori 0, ordinary, to 4, most urgent).</summary>
    Public Color_Fori_0 As Color = Color.White
    Public Color_Fori_1 As Color = Color.LightYellow
    Public Color_Fori_2 As Color = Color.Khaki
    Public Color_Fori_3 As Color = Color.LightSalmon
    Public Color_Fori_4 As Color = Color.LightCoral

    ''' <summary>The events already popped up in this run.</summary>
    Private ReadOnly Shown As New List(Of Long)

    ''' <summary>
    ''' Records the event of an item (Code) for the users it concerns: a note for its addressee, a
    ''' letter for the users it is referred to and its copies' users, an email for the user, a paraf for
    ''' the author of the note or referral it answers. False when the record fails.
    ''' </summary>
    Public Function Event_Save(ByVal Meform As Object, ByVal Noe As Event_Class.Event_Type, ByVal Code As Long) As Boolean
        Dim Ins As String = "INSERT INTO R_Event (Code_User, Noe_Event, Status_Event, Date_Event, Fori_Event, "
        Dim Sql As String
        Select Case Noe
            Case Event_Class.Event_Type.Note
                Sql = Ins & "Code_R_Note) SELECT Code_User, @Noe, 1, GETDATE(), Fori_R_Note, Code_R_Note FROM R_Note WHERE Code_R_Note = @Code AND Code_User > 0"
            Case Event_Class.Event_Type.AN_Recive
                Sql = Ins & "Code_ANR) SELECT Code_User_D, @Noe, 1, GETDATE(), Foriat_ANR, Code_ANR FROM AN_Recive WHERE Code_ANR = @Code AND Code_User_D > 0; " &
                      Ins & "Code_ANR) SELECT C.Code_User, " & CInt(Event_Class.Event_Type.AN_Recive_Copy) & ", 1, GETDATE(), R.Foriat_ANR, R.Code_ANR FROM AN_Copy C INNER JOIN AN_Recive R ON C.Code_ANR = R.Code_ANR WHERE R.Code_ANR = @Code AND C.Code_User > 0"
            Case Event_Class.Event_Type.AN_Send
                Sql = Ins & "Code_ANS) SELECT Code_User_D, @Noe, 1, GETDATE(), Foriat_ANS, Code_ANS FROM AN_Send WHERE Code_ANS = @Code AND Code_User_D > 0; " &
                      Ins & "Code_ANS) SELECT Code_User_E, " & CInt(Event_Class.Event_Type.AN_Send_E) & ", 1, GETDATE(), Foriat_ANS, Code_ANS FROM AN_Send WHERE Code_ANS = @Code AND Code_User_E > 0; " &
                      Ins & "Code_ANS) SELECT C.Code_User, " & CInt(Event_Class.Event_Type.AN_Send_Copy) & ", 1, GETDATE(), S.Foriat_ANS, S.Code_ANS FROM AN_Copy C INNER JOIN AN_Send S ON C.Code_ANS = S.Code_ANS WHERE S.Code_ANS = @Code AND C.Code_User > 0"
            Case Event_Class.Event_Type.Email_Recive
                Sql = Ins & "Code_Mail) VALUES (@Code_User, @Noe, 1, GETDATE(), 0, @Code)"
            Case Event_Class.Event_Type.Paraf
                Sql = Ins & "Code_R_Paraf, Matn_Event) SELECT N.Code_User_Note, @Noe, 1, GETDATE(), N.Fori_R_Note, P.Code_R_Paraf, P.Matn_R_Paraf FROM R_Paraf P INNER JOIN R_Note N ON P.Code_R_Note = N.Code_R_Note WHERE P.Code_R_Paraf = @Code AND N.Code_User_Note > 0; " &
                      Ins & "Code_R_Paraf, Matn_Event) SELECT E.Code_User_Erja, @Noe, 1, GETDATE(), E.Fori_R_Erja, P.Code_R_Paraf, P.Matn_R_Paraf FROM R_Paraf P INNER JOIN R_Erja E ON P.Code_Erja = E.Code_R_Erja WHERE P.Code_R_Paraf = @Code AND E.Code_User_Erja > 0"
            Case Else
                Return False
        End Select
        Dim Params As New ESH.Data.Databank.ESH_ParametrCollection
        Params.Add("@Noe", SqlDbType.Int, CInt(Noe))
        Params.Add("@Code", SqlDbType.BigInt, Code)
        Params.Add("@Code_User", SqlDbType.Int, E_User.z_User.Code_User)
        Return E_Data.ExecuteNonquery(Meform, Sql, CommandType.Text, Params.Params, True, 0)
    End Function

    ''' <summary>
    ''' Pops up once each event of the user neither received yet (no Date_Recive: an event forwarded by
    ''' Frm_R_Event_Paraf keeps the status of the one it forwards) nor archived (the timer of the main
    ''' window calls it).
    ''' </summary>
    Public Sub MDL_Event_Load(ByVal Meform As Form)
        Dim DT As New DataTable
        Dim Params As New ESH.Data.Databank.ESH_ParametrCollection
        Params.Add("@Code_User", SqlDbType.Int, E_User.z_User.Code_User)
        If Not E_Data.Open_Data(Meform, DT, "SELECT ID_Event FROM R_Event WHERE Code_User = @Code_User AND Date_Recive IS NULL AND Status_Event < 10 ORDER BY ID_Event", Params.Params, False) Then Exit Sub
        For Each Row As DataRow In DT.Rows
            Dim ID_Event As Long = CLng(Row(0))
            If Shown.Contains(ID_Event) Then Continue For
            Shown.Add(ID_Event)
            Dim Frm As New Frm_Event_Show(ID_Event)
        Next
    End Sub

    ''' <summary>Pops up a notice that is not recorded (an email or an SMS sent, or its error).</summary>
    Public Sub MDL_Event_Viwer(ByVal Caption As String, ByVal Code As Long, ByVal Matn As String, ByVal xDate As String, ByVal Fori As Integer)
        Dim Frm As New Frm_Event_Show(Caption, Code, Matn, xDate, Fori)
    End Sub

    ''' <summary>
    ''' Opens an item of the desktop beside where it was clicked: a note, a referral or a call by its
    ''' code, or the parafs that SQL_String (" AND Code_R_Note = ...") chooses. IS_Modal waits for it.
    ''' </summary>
    Public Sub MDL_Event_Click(ByVal Meform As Form, ByVal Noe As Zen_Noe_Event, ByVal Code As Long, ByVal xTop As Integer, ByVal xLeft As Integer, ByVal IS_Modal As Boolean, ByVal SQL_String As String)
        Dim Frm As Form
        Select Case Noe
            Case Zen_Noe_Event.Note : Frm = New Frm_E_Note(xTop, xLeft, Code)
            Case Zen_Noe_Event.Erja : Frm = New Frm_E_Erja(xTop, xLeft, Code)
            Case Zen_Noe_Event.Tamas : Frm = New Frm_E_Tamas(xTop, xLeft, Code)
            Case Else : Frm = New Frm_E_Paraf(xTop, xLeft, SQL_String)
        End Select
        If IS_Modal Then
            Frm.ShowDialog(Meform)
            Frm.Dispose()
        Else
            Frm.Show(Meform)
        End If
    End Sub

    ''' <summary>Signs off a note or a referral (Frm_R_Paraf); True when the paraf was saved.</summary>
    Public Function MDL_Paraf(ByVal Meform As Form, ByVal Noe As Zen_Noe_Event, ByVal Code As Long) As Boolean
        Using Frm As New Frm_R_Paraf(Noe, Code)
            Return Frm.ShowDialog(Meform) = DialogResult.Yes
        End Using
    End Function

End Module

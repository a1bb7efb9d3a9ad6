Imports System.ComponentModel
Imports System.Windows.Forms

''' <summary>
''' The look-up box of the forms: one record of a kind (Noe_Form), its code typed into the box or
''' picked from the Frm_MSH list of that kind. The record's name is Name_Name of Name_Table where
''' Name_Code is the code; MDL_SH.Z_SH_List_Create gives each kind its three names.
''' </summary>
Public Class Z_SH

    ''' <summary>
    ''' The kinds of list the program knows. The numbers are stored (SMS_Setting_Send.Noe_Form,
    ''' K_Naghd.Noe_Naghd, the Noe_Form of the SMS lists, V_Tel.Noe_CRM), so they stay as they are:
    ''' K_Sandogh to M_Doctor carry the codes of Noe_Layer_CRM, the donor kinds K_Naghd to K_Tahod_M
    ''' those of Noe_Komak, and M_Naghd to M_Darman those of the aid to the needy.
    ''' </summary>
    Public Enum Noe_SMA
        K_Sandogh = 1
        K_Khayer = 2
        M_Madad = 3
        S_Tahsildar = 4
        M_Doctor = 5
        K_Khayer_KM = 6
        K_Khayer_A = 7
        AN_Contact = 8
        User_Setting = 9
        User_List = 10
        S_Tamas = 11
        S_Tel = 12
        KD_Daste = 13
        KD_Ghabz = 14
        K_Naghd = 15
        K_Takhlie = 16
        K_Khadamat = 17
        K_Havale = 18
        K_Tahod = 19
        K_Other = 20
        K_Taj = 21
        K_Aytam = 22
        K_Tahod_H = 23
        K_Zebh = 24
        K_Ghabz = 25
        K_Tahod_M = 26
        AN_Send = 31
        AN_Recive = 32
        S_Note = 33
        H_Hamayesh = 34
        ST_Taghvim = 35
        K_Kol = 40
        M_Afrad = 100
        M_Paziresh = 101
        M_Sabad = 102
        M_Transfer = 103
        M_Transfer_Get = 104
        M_Amozeshgah = 105
        M_Class = 106
        M_Class_Attendance = 107
        M_Naghd = 110
        M_Havale = 111
        M_Mosavabe = 112
        M_Darkhast = 113
        M_Other = 114
        M_Darman = 115
        M_Madarek = 116
        M_HG_Avamel = 117
        M_HG_Kasr = 118
        M_HG_Zakhire = 119
        M_HG_Fish = 120
        M_Tahghigh = 121
        M_Tahsili = 122
        M_Vam = 123
        M_Vam_Zamaen = 124
        M_Vam_Ghest = 125
        M_Vam_Kasr = 126
        S_Hesab = 200
        S_Shobe = 201
        S_Shobe_List = 202
        S_Sandogh = 203
        S_Bank = 204
        S_Dore = 205
        S_Personel = 206
        S_Anbar = 207
        S_Kala = 208
        S_Khadamat_List = 209
        S_Khadamat_DTL = 210
        S_Pardakht = 211
        S_Pardakht_Check = 212
        S_Maly_Check = 213
        S_Check_Daste = 214
        S_Check = 216
        S_Check_VV = 217
        S_Check_VS = 218
        S_Sync_Maly = 219
        S_Sync_KH = 220
        S_Sync_MH = 221
        S_Costume_View = 222
        S_SMS_Setting_Send = 223
        SMS_Panel = 300
        FTP_Server = 301
        Android_Users = 302
        Android_User_Login = 303
        Android_User_Invalid = 304
    End Enum

    ''' <summary>The record changed; with IS_Tekrar also when the user enters the same code again.</summary>
    Public Event Z_Change(ByVal sender As Object)
    ''' <summary>Enter was pressed in the code box and the code was taken.</summary>
    Public Event Z_KeyLost(ByVal sender As Object, ByVal e As KeyPressEventArgs)

    Private _Noe_Form As Noe_SMA
    Private _ID As String = "0"
    Private _Found As Boolean

    Public Property Name_Code As String
    Public Property Name_Name As String
    Public Property Name_Table As String
    ''' <summary>A filter such as " AND BGN = 1", for the list and for a typed code.</summary>
    Public Property SQL As String
    ''' <summary>When set, the branch filter used instead of Filter_Shobe(Name_Table).</summary>
    Public Property SQL_Shobe As String
    Public Property IS_Shobe_Filter As Boolean = True
    Public Property IS_Sub_Data As Boolean
    Public Property IS_Tekrar As Boolean = True
    Public Property IS_NextFocus As Boolean = True
    ''' <summary>The starting filter of the list (for M_Afrad: 0 all, 1 heads, 2 members).</summary>
    Public Property NoeCode As Long
    ''' <summary>The Z_Kala_Sel.Noe_Faktor of the goods picker, for the S_Kala kind.</summary>
    Public Property Kala_NoeCode As Long

    Public Property Caption As String
        Get
            Return lblCaption.Text
        End Get
        Set(ByVal value As String)
            lblCaption.Text = value
        End Set
    End Property

    ''' <summary>Setting the kind gives the box that kind's table, code and name columns.</summary>
    Public Property Noe_Form As Noe_SMA
        Get
            Return _Noe_Form
        End Get
        Set(ByVal value As Noe_SMA)
            _Noe_Form = value
            Dim XSH As Z_SH = Me
            MDL_SH.Z_SH_List_Create(XSH)
            L_Name()
        End Set
    End Property

    Public Sub Set_SMA(ByVal Noe As Noe_SMA)
        Noe_Form = Noe
    End Sub

    ''' <summary>The code, "0" when none.</summary>
    Public Property ID As Object
        Get
            Return _ID
        End Get
        Set(ByVal value As Object)
            Take_ID(value, False)
        End Set
    End Property

    ''' <summary>The code of the record found, 0 when none.</summary>
    Public Property Value As Object
        Get
            Return Val_ID()
        End Get
        Set(ByVal value As Object)
            Take_ID(value, False)
        End Set
    End Property

    ''' <summary>The record's name (a form may show its own text there).</summary>
    <Browsable(True)> _
    Public Overrides Property Text As String
        Get
            If lblName Is Nothing Then Return MyBase.Text
            Return lblName.Text
        End Get
        Set(ByVal value As String)
            If lblName Is Nothing Then MyBase.Text = value : Exit Property
            lblName.Text = value
        End Set
    End Property

    ''' <summary>The code when its record exists (the kinds without a table take the code as it is); else 0.</summary>
    Public Function Val_ID() As Long
        If Not _Found AndAlso Not String.IsNullOrEmpty(Name_Table) Then Return 0
        Return CLng(Val(_ID))
    End Function

    ''' <summary>Val_ID for a parameter: DBNull when no record is chosen.</summary>
    Public Function ID_Null() As Object
        If Val_ID() = 0 Then Return DBNull.Value
        Return Val_ID()
    End Function

    Public Sub Clear()
        Take_ID("0", False)
    End Sub

    Public Shadows Function Focus() As Boolean
        Return txtCode.Focus()
    End Function

    ''' <summary>False (and the user is told) when the box is enabled and holds no existing record.</summary>
    Public Function Check_Validate() As Boolean
        If Not Enabled Then Return True
        If Val(_ID) = 0 Then
            E_Error.EmptyError(txtCode, Caption.Replace(":", ""), "")
            Return False
        End If
        If Val_ID() = 0 Then
            E_Error.MDL_MsgBox(Caption.Replace(":", "") & " با کد " & _ID & " یافت نشد", ESH.Error.ESH_Error.Noe_Msgbox.Warning, "")
            txtCode.Focus()
            Return False
        End If
        Return True
    End Function

    Private Sub Take_ID(ByVal Value As Object, ByVal IS_User As Boolean)
        Dim New_ID As String = ""
        If Value IsNot Nothing AndAlso Not IsDBNull(Value) Then New_ID = Z_Date.Latin_Digits(CStr(Value).Trim)
        If New_ID = "" OrElse (IsNumeric(New_ID) AndAlso Val(New_ID) = 0) Then New_ID = "0"
        Dim IS_Changed As Boolean = (New_ID <> _ID)
        _ID = New_ID
        txtCode.Text = If(New_ID = "0", "", New_ID)
        L_Name()
        If IS_Changed OrElse (IS_User AndAlso IS_Tekrar) Then RaiseEvent Z_Change(Me)
    End Sub

    ''' <summary>Reads the name of the record, with the box's filter, the branch filter and the unit filter of the kind.</summary>
    Private Sub L_Name()
        _Found = False
        lblName.Text = ""
        If _ID = "0" OrElse String.IsNullOrEmpty(Name_Table) OrElse String.IsNullOrEmpty(Name_Code) Then Exit Sub
        Dim P As New ESH.Data.Databank.ESH_ParametrCollection
        If IsNumeric(_ID) Then P.Add("@Code", SqlDbType.BigInt, Val(_ID)) Else P.Add("@Code", SqlDbType.NVarChar, _ID)
        Dim Sql_Name As String = "SELECT " & If(String.IsNullOrEmpty(Name_Name), Name_Code, Name_Name) & " FROM " & Name_Table & " WHERE " & Name_Code & " = @Code "
        Dim Filter As String = " " & SQL & " "
        If IS_Shobe_Filter Then Filter &= If(String.IsNullOrEmpty(SQL_Shobe), Mdls_Amval.Filter_Shobe(Name_Table), SQL_Shobe)
        If IS_Sub_Data Then Filter &= Mdls_Amval.Filter_User_Vahed(Name_Table)
        Dim DT As New DataTable
        ' The filter is written for the list of Frm_MSH and may name a table that the list joins; the
        ' code is then looked up in its own table alone.
        If Not E_Data.Open_Data(FindForm(), DT, Sql_Name & Filter, P.Params, False) Then
            If Not E_Data.Open_Data(FindForm(), DT, Sql_Name, P.Params, True) Then Exit Sub
        End If
        If DT.Rows.Count = 0 Then Exit Sub
        _Found = True
        lblName.Text = Convert.ToString(E_Public.Null_Load(DT.Rows(0)(0)))
    End Sub

    ''' <summary>Opens the list of the kind (filtered by a code that has no record) and takes the code picked.</summary>
    Private Function Open_List(ByVal xCode_Data As Long) As Boolean
        Dim Code As Long
        If _Noe_Form = Noe_SMA.S_Kala Then
            Code = MDL_A_Kala_Select(FindForm(), -1, Kala_NoeCode, True, 0, "")
        Else
            Code = MDL_Form_SMA(FindForm(), _Noe_Form, True, True, If(String.IsNullOrEmpty(SQL), Nothing, " " & SQL), NoeCode, xCode_Data)
        End If
        If Code = 0 Then Return False
        Take_ID(Code, True)
        Return True
    End Function

    ''' <summary>Takes the typed code; a code with no record opens the list filtered by it.</summary>
    Private Function Take_Code() As Boolean
        Take_ID(txtCode.Text, True)
        If _ID = "0" OrElse Val_ID() > 0 Then Return True
        Return Open_List(CLng(Val(_ID)))
    End Function

    Private Sub cmdList_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdList.Click
        If Open_List(0) Then txtCode.Focus()
    End Sub

    Private Sub txtCode_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtCode.KeyPress
        If e.KeyChar <> ChrW(Keys.Enter) Then Exit Sub
        e.Handled = True
        If Not Take_Code() Then Exit Sub
        RaiseEvent Z_KeyLost(Me, e)
        If IS_NextFocus AndAlso FindForm() IsNot Nothing Then FindForm().SelectNextControl(Me, True, True, True, True)
    End Sub

    Private Sub txtCode_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtCode.KeyDown
        If e.KeyCode = Keys.F4 Then cmdList_Click(cmdList, e)
    End Sub

    Private Sub txtCode_Validating(ByVal sender As Object, ByVal e As CancelEventArgs) Handles txtCode.Validating
        ' Leaving the box takes what was typed without opening the list.
        If txtCode.Text.Trim <> If(_ID = "0", "", _ID) Then Take_ID(txtCode.Text, True)
    End Sub

End Class

Imports System.ComponentModel
Imports System.Windows.Forms

''' <summary>
''' A picker of one entry of a base list (cities, titles, occasions...). The entries of a list are the
''' rows of ST_Child whose Code_ST_GH is the list's code (Noe_Form); ID is the entry's Code_ST_Child,
''' the code the forms store in their Code_SL_ columns and dbo.Get_Child names. A name typed that is not
''' in the list is added to it when the user agrees.
''' </summary>
Public Class Z_Select

    ''' <summary>The base lists: each value is the code of the list's row in ST_Child.</summary>
    Public Enum Noe_SMA
        K_Moaref = 101
        K_Noe_Komak = 102
        K_Eftekhar_Noe = 103
        K_Sandogh_Noe = 104
        K_Sandogh_Mohal = 105
        K_Sandogh_Jazb = 106
        K_Mohal = 107
        K_Zebh_Noe = 109
        K_Zebh_Mohal = 110
        K_Zebh_Ghasab = 112
        K_Noe_Marasam = 113
        K_Noe_Moarefi = 114
        K_Noe_Sefaresh = 115
        K_Noe_Tahod = 116
        K_Noe_Takhlie = 117
        K_Tamas = 118
        H_Noe = 135
        H_Davat = 136
        M_Sahm = 200
        M_Bime = 201
        M_Bime_Takmili = 202
        M_Darkhast = 203
        M_Din = 204
        M_Tahgig_Mohageg = 205
        M_Tahgig_Natije = 206
        M_Elat = 207
        M_Khadamat = 208
        M_Maskan = 209
        M_Meliat = 210
        M_Nesbat = 211
        M_Poshesh = 212
        M_Salamati = 213
        M_Tahol = 214
        M_Tahsil_V = 215
        M_Vaziat = 216
        M_Vaziat_MA = 217
        M_D_Takhasos = 220
        M_Darkhast_Noe = 222
        M_Noe_Komak = 223
        M_A_Paye_Tahsil = 224
        M_A_Reshte_Tahsil = 225
        M_Darkhast_Mozo = 227
        M_Class_Type = 228
        M_Hosbital = 229
        M_S_Noe_Madrak = 250
        M_S_Mohal_Madrak = 251
        M_Tahgig_Mafogh = 255
        M_Tahgig_Noe = 256
        M_Tahgig_Elat = 257
        M_HG_Kasr = 260
        M_Transfer_Type = 270
        Z_Onvan = 300
        Z_BGN = 301
        Z_Jop = 302
        Z_Tahsilat = 303
        Z_City = 304
        Z_Masir = 305
        Z_Vahed = 306
        Z_Monasebat = 308
        Z_Bank = 309
        Z_Shive = 311
        z_NoeKala = 312
        AN_Noe_Send = 350
        AN_Mozo = 351
        AN_Mohal = 352
        A_Noe_Contact = 353
        AN_Jalase_Noe = 357
        AN_Note_Mozo = 357
    End Enum

    ''' <summary>Enter was pressed and the entry was taken.</summary>
    Public Event Z_KeyLost(ByVal sender As Object, ByVal e As KeyPressEventArgs)

    Private _Noe_Form As Noe_SMA
    Private _SQL_Filter As String
    Private _ID As Long
    Private Codes As New List(Of Long)
    Private IS_Loaded As Boolean

    ''' <summary>An entry must be chosen for Check_Validate to pass.</summary>
    Public Property IS_Check As Boolean
    Public Property IS_NextFocus As Boolean = True

    Public Property Caption As String
        Get
            Return lblCaption.Text
        End Get
        Set(ByVal value As String)
            lblCaption.Text = value
        End Set
    End Property

    Public Property Caption_Visible As Boolean
        Get
            Return lblCaption.Visible
        End Get
        Set(ByVal value As Boolean)
            lblCaption.Visible = value
        End Set
    End Property

    Public Property Noe_Form As Noe_SMA
        Get
            Return _Noe_Form
        End Get
        Set(ByVal value As Noe_SMA)
            _Noe_Form = value
            IS_Loaded = False
        End Set
    End Property

    ''' <summary>A condition on ST_Child such as " AND Code_ST_Child <> 5".</summary>
    Public Property SQL_Filter As String
        Get
            Return _SQL_Filter
        End Get
        Set(ByVal value As String)
            _SQL_Filter = value
            IS_Loaded = False
        End Set
    End Property

    ''' <summary>A table to list instead of a base list: its first two columns of SQL_Select are the code and the name.</summary>
    Public Property Name_Table As String = ""
    Public Property SQL_Select As String = "*"
    Public Property Name_Color As String
    Private Col_Code As String, Col_Name As String

    ''' <summary>The Code_ST_Child of the entry.</summary>
    Public Property ID As Object
        Get
            Return _ID
        End Get
        Set(ByVal value As Object)
            _ID = CLng(Val(Convert.ToString(value)))
            If IS_Loaded OrElse IsHandleCreated Then Show_ID()
        End Set
    End Property

    Public Property Value As Object
        Get
            Return ID
        End Get
        Set(ByVal value As Object)
            ID = value
        End Set
    End Property

    ''' <summary>ID for a parameter: DBNull when no entry of the list is chosen.</summary>
    Public ReadOnly Property ID_Null As Object
        Get
            Items_Load()
            If Not Codes.Contains(_ID) Then Return DBNull.Value
            Return _ID
        End Get
    End Property

    ''' <summary>The entry's place in its list, from 1 (0 when none); setting it chooses that entry.</summary>
    Public Property Code As Long
        Get
            Items_Load()
            Return Codes.IndexOf(_ID) + 1
        End Get
        Set(ByVal value As Long)
            If value <= 0 Then Exit Property
            Items_Load()
            If value <= Codes.Count Then ID = Codes(CInt(value) - 1)
        End Set
    End Property

    Public Sub Clear()
        ID = 0
    End Sub

    Public Shadows Function Focus() As Boolean
        Return cmbList.Focus()
    End Function

    ''' <summary>Takes what was typed; with IS_Check, False (and the user is told) when no entry is chosen.</summary>
    Public Function Check_Validate() As Boolean
        If Not Enabled Then Return True
        If Not Take_Text() Then Return False
        If IS_Check AndAlso Not Codes.Contains(_ID) Then
            E_Error.EmptyError(cmbList, Caption.Replace(":", ""), "")
            Return False
        End If
        Return True
    End Function

    ''' <summary>The active entries of a base list (Code_ST_Child, Name_ST_Child), in code order.</summary>
    Friend Shared Function List_Items(ByVal Meform As Object, ByVal Code_GH As Long, ByVal SQL_Filter As String) As DataTable
        Dim DT As New DataTable
        Dim P As New ESH.Data.Databank.ESH_ParametrCollection
        P.Add("@GH", SqlDbType.BigInt, Code_GH)
        If Not E_Data.Open_Data(Meform, DT, "SELECT Code_ST_Child, Name_ST_Child FROM ST_Child WHERE Code_ST_GH = @GH AND ISNULL(BGN, 1) = 1 " & SQL_Filter & " ORDER BY Code_ST_Child", P.Params, True) Then Return New DataTable
        Return DT
    End Function

    Private Sub Items_Load()
        If IS_Loaded Then Exit Sub
        IS_Loaded = True
        Dim Typed As String = cmbList.Text
        Dim DT As DataTable
        If Name_Table <> "" Then
            DT = New DataTable
            E_Data.Open_Data(FindForm(), DT, "SELECT " & SQL_Select & " FROM " & Name_Table & " WHERE 1 = 1 " & _SQL_Filter & " ORDER BY 1", True)
            If DT.Columns.Count > 1 Then Col_Code = DT.Columns(0).ColumnName : Col_Name = DT.Columns(1).ColumnName
        Else
            DT = List_Items(FindForm(), _Noe_Form, _SQL_Filter)
        End If
        Codes.Clear()
        cmbList.Items.Clear()
        For Each Row As DataRow In DT.Rows
            Codes.Add(CLng(Row(0)))
            cmbList.Items.Add(Convert.ToString(E_Public.Null_Load(Row(1))))
        Next
        ' A name typed before the list was read stays for Check_Validate to take.
        If Typed = "" Then cmbList.SelectedIndex = Codes.IndexOf(_ID) Else cmbList.Text = Typed
    End Sub

    Private Sub Show_ID()
        Items_Load()
        cmbList.SelectedIndex = Codes.IndexOf(_ID)
        If cmbList.SelectedIndex < 0 Then cmbList.Text = ""
    End Sub

    ''' <summary>The entry named by the text; a new name is added to the list when the user agrees. False when refused.</summary>
    Private Function Take_Text() As Boolean
        Items_Load()
        Dim Name As String = cmbList.Text.Trim
        If Name = "" Then _ID = 0 : cmbList.SelectedIndex = -1 : Return True
        Dim Index As Integer = cmbList.FindStringExact(Name)
        If Index >= 0 Then _ID = Codes(Index) : cmbList.SelectedIndex = Index : Return True
        If E_Error.MDL_MsgBox("«" & Name & "» در فهرست " & Caption.Replace(":", "") & " نیست؛ اضافه شود؟", ESH.Error.ESH_Error.Noe_Msgbox.Yes_No, "") <> MsgBoxResult.Yes Then
            Show_ID()
            Return False
        End If
        Dim P As New ESH.Data.Databank.ESH_ParametrCollection
        If Name_Table <> "" Then
            Dim Code_T As Long = E_Data.Max_Data(FindForm(), Name_Table, Col_Code, 1)
            P.Add("@Code", SqlDbType.BigInt, Code_T)
            P.Add("@Name", SqlDbType.NVarChar, Name)
            If Not E_Data.ExecuteNonquery(FindForm(), "INSERT INTO " & Name_Table & " (" & Col_Code & ", " & Col_Name & ") VALUES (@Code, @Name)", CommandType.Text, P.Params, True) Then Return False
            IS_Loaded = False
            ID = Code_T
            Return True
        End If
        Dim New_Code As Long = E_Data.Max_Data(FindForm(), "ST_Child", "Code_ST_Child", 1)
        P.Add("@Code", SqlDbType.BigInt, New_Code)
        P.Add("@Name", SqlDbType.NVarChar, Name)
        P.Add("@GH", SqlDbType.BigInt, CLng(_Noe_Form))
        P.Add("@NG", SqlDbType.VarChar, CLng(_Noe_Form) & "-" & New_Code)
        If Not E_Data.ExecuteNonquery(FindForm(), "INSERT INTO ST_Child (Code_ST_Child, Name_ST_Child, Code_ST_GH, NG, BGN) VALUES (@Code, @Name, @GH, @NG, 1)", CommandType.Text, P.Params, True) Then Return False
        IS_Loaded = False
        ID = New_Code
        Return True
    End Function

    Private Sub Z_Select_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Show_ID()
    End Sub

    Private Sub cmbList_SelectionChangeCommitted(ByVal sender As Object, ByVal e As EventArgs) Handles cmbList.SelectionChangeCommitted
        If cmbList.SelectedIndex >= 0 Then _ID = Codes(cmbList.SelectedIndex)
    End Sub

    Private Sub cmbList_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles cmbList.KeyPress
        If e.KeyChar <> ChrW(Keys.Enter) Then Exit Sub
        e.Handled = True
        If Not Take_Text() Then Exit Sub
        RaiseEvent Z_KeyLost(Me, e)
        If IS_NextFocus AndAlso FindForm() IsNot Nothing Then FindForm().SelectNextControl(Me, True, True, True, True)
    End Sub

    Private Sub cmbList_Validating(ByVal sender As Object, ByVal e As CancelEventArgs) Handles cmbList.Validating
        Dim Index As Integer = Codes.IndexOf(_ID)
        If cmbList.Text.Trim <> If(Index >= 0, CStr(cmbList.Items(Index)), "") Then Take_Text()
    End Sub

End Class

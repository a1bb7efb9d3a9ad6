Imports System.Globalization
Imports System.Windows.Forms

''' <summary>
''' An address: the area picked from the address tree (ST_ADD; its code is the record's ADD_Code), the
''' rest of the address, the plate and the unit, and the place on the map (the record's Location,
''' 'POINT (longitude latitude)'). dbo.Get_ADD writes the four back as one text.
''' </summary>
Public Class Z_ADD

    Private _ID As Long
    Private _Noe_List As Integer
    Private _Location As String
    Private ReadOnly Codes As New List(Of Long)
    Private IS_Loaded As Boolean

    ''' <summary>The map layer (Noe_Layer of V_Map) shown around the address when its place is picked.</summary>
    Public Property Noe_Map As Z_SH.Noe_SMA

    ''' <summary>When above 0, only the areas directly under that node of the address tree.</summary>
    Public Property Noe_List As Integer
        Get
            Return _Noe_List
        End Get
        Set(ByVal value As Integer)
            _Noe_List = value
            IS_Loaded = False
        End Set
    End Property

    ''' <summary>The area's Code_ST_ADD, 0 when none.</summary>
    Public Property ID As Object
        Get
            Return _ID
        End Get
        Set(ByVal value As Object)
            _ID = CLng(Val(Convert.ToString(value)))
            If IS_Loaded OrElse IsHandleCreated Then Show_ID()
        End Set
    End Property

    Public Property ADD_Desc As Object
        Get
            Return txtDesc.Text
        End Get
        Set(ByVal value As Object)
            txtDesc.Text = Convert.ToString(value)
        End Set
    End Property

    Public Property ADD_Pelak As Object
        Get
            Return Val(txtPelak.Text)
        End Get
        Set(ByVal value As Object)
            txtPelak.Text = If(Val(Convert.ToString(value)) = 0, "", Convert.ToString(value))
        End Set
    End Property

    Public Property ADD_Vahed As Object
        Get
            Return CLng(Val(txtVahed.Text))
        End Get
        Set(ByVal value As Object)
            txtVahed.Text = If(Val(Convert.ToString(value)) = 0, "", Convert.ToString(value))
        End Set
    End Property

    ''' <summary>The place stored with the record (its Location).</summary>
    Public Sub L_Data(ByVal Location As Object)
        _Location = If(Location Is Nothing OrElse IsDBNull(Location), Nothing, Location.ToString.Trim)
        cmdMap.BackColor = If(String.IsNullOrEmpty(_Location), SystemColors.Control, Color.LightGreen)
    End Sub

    ''' <summary>Adds @Location (NULL when no place was picked) to the parameters of a save.</summary>
    Public Sub Save_Location(ByVal Params As Object)
        Params.Add("@Location", SqlDbType.VarChar, If(String.IsNullOrEmpty(_Location), Nothing, _Location), True, 0)
    End Sub

    ''' <summary>False (and the user is told) for an area that is not in the tree, or an address without its area.</summary>
    Public Function Check_Validate() As Boolean
        Items_Load()
        Dim Name As String = cmbADD.Text.Trim
        If Name = "" Then
            _ID = 0
        ElseIf cmbADD.FindStringExact(Name) >= 0 Then
            _ID = Codes(cmbADD.FindStringExact(Name))
        Else
            E_Error.MDL_MsgBox("«" & Name & "» در فهرست آدرسها نیست", ESH.Error.ESH_Error.Noe_Msgbox.Warning, "")
            cmbADD.Focus()
            Return False
        End If
        If _ID = 0 AndAlso (txtDesc.Text.Trim <> "" OrElse Val(txtPelak.Text) <> 0 OrElse Val(txtVahed.Text) <> 0) Then
            E_Error.EmptyError(cmbADD, "منطقه", "")
            Return False
        End If
        Return True
    End Function

    Private Sub Items_Load()
        If IS_Loaded Then Exit Sub
        IS_Loaded = True
        Dim Typed As String = cmbADD.Text
        Dim DT As New DataTable
        Dim P As New ESH.Data.Databank.ESH_ParametrCollection
        P.Add("@GH", SqlDbType.Int, _Noe_List)
        E_Data.Open_Data(FindForm(), DT, "SELECT A.Code_ST_ADD, ISNULL(G.Name_ST_ADD + ' - ', '') + A.Name_ST_ADD FROM ST_ADD A LEFT JOIN ST_ADD G ON G.Code_ST_ADD = A.Code_ST_GH AND G.Code_ST_ADD > 0 " &
                         "WHERE A.Code_ST_ADD > 0 AND (@GH = 0 OR A.Code_ST_GH = @GH) ORDER BY 2", P.Params, True)
        Codes.Clear()
        cmbADD.Items.Clear()
        For Each Row As DataRow In DT.Rows
            Codes.Add(CLng(Row(0)))
            cmbADD.Items.Add(Convert.ToString(E_Public.Null_Load(Row(1))))
        Next
        ' A name typed before the list was read stays for Check_Validate to take.
        If Typed = "" Then cmbADD.SelectedIndex = Codes.IndexOf(_ID) Else cmbADD.Text = Typed
    End Sub

    Private Sub Show_ID()
        Items_Load()
        cmbADD.SelectedIndex = Codes.IndexOf(_ID)
        If cmbADD.SelectedIndex < 0 Then cmbADD.Text = ""
    End Sub

    Private Sub Z_ADD_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Show_ID()
    End Sub

    Private Sub cmbADD_SelectionChangeCommitted(ByVal sender As Object, ByVal e As EventArgs) Handles cmbADD.SelectionChangeCommitted
        If cmbADD.SelectedIndex >= 0 Then _ID = Codes(cmbADD.SelectedIndex)
    End Sub

    Private Sub cmbADD_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmbADD.Validating
        Dim Index As Integer = cmbADD.FindStringExact(cmbADD.Text.Trim)
        If Index >= 0 Then _ID = Codes(Index) Else If cmbADD.Text.Trim = "" Then _ID = 0
    End Sub

    Private Sub Box_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles cmbADD.KeyPress, txtDesc.KeyPress, txtPelak.KeyPress, txtVahed.KeyPress
        If e.KeyChar <> ChrW(Keys.Enter) Then Exit Sub
        e.Handled = True
        SelectNextControl(CType(sender, Control), True, True, False, False)
    End Sub

    Private Sub cmdMap_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdMap.Click
        ' The map (under its licence) shows the other places of the layer and hands back the place picked.
        Dim Point As ESH.GIS.GIS_Z_Point = Nothing
        If Not MDL_Map.Map_Form_Show(FindForm(), False, Point, " AND Noe_Layer = " & CInt(Noe_Map)) OrElse Point Is Nothing Then Exit Sub
        L_Data(String.Format(CultureInfo.InvariantCulture, "POINT ({0} {1})", Point.Longitude, Point.Latitude))
    End Sub

End Class

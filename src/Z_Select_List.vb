Imports System.Windows.Forms

''' <summary>
''' Several entries of a base list (the invitees' groups of a meeting), ticked in a list dropped under
''' the box. ID_Full, the text the forms store, is the entries' names; ID is their codes.
''' </summary>
Public Class Z_Select_List

    Private ReadOnly Lst As Z_Select_Check
    Private _Noe_Form As Z_Select.Noe_SMA
    Private _Noe_SC As Long

    Public Sub New()
        InitializeComponent()
        Lst = New Z_Select_Check(Me)
        Lst.On_Close = Sub() txtList.Text = Lst.Names_Text()
    End Sub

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

    Public Property Noe_Form As Z_Select.Noe_SMA
        Get
            Return _Noe_Form
        End Get
        Set(ByVal value As Z_Select.Noe_SMA)
            _Noe_Form = value
            If _Noe_SC = 0 Then Lst.Code_GH = value
        End Set
    End Property

    ''' <summary>When above 0, the code of the list used instead of Noe_Form's.</summary>
    Public Property Noe_SC As Long
        Get
            Return _Noe_SC
        End Get
        Set(ByVal value As Long)
            _Noe_SC = value
            Lst.Code_GH = If(value > 0, value, CLng(_Noe_Form))
        End Set
    End Property

    ''' <summary>The codes ticked, as "12,15".</summary>
    Public Property ID As String
        Get
            If Lst.Checked.Count = 0 Then Return ""
            Return Lst.Codes_Text().Trim("("c, ")"c)
        End Get
        Set(ByVal value As String)
            Lst.Set_Codes(value)
            txtList.Text = Lst.Names_Text()
        End Set
    End Property

    ''' <summary>The names ticked, the text a form stores and shows.</summary>
    Public Property ID_Full As String
        Get
            Return Lst.Names_Text()
        End Get
        Set(ByVal value As String)
            Lst.Set_Names(value)
            txtList.Text = Lst.Names_Text()
        End Set
    End Property

    Public Property Value As String
        Get
            Return ID_Full
        End Get
        Set(ByVal value As String)
            ID_Full = value
        End Set
    End Property

    ''' <summary>False (and the user is told) when the box is enabled and nothing is ticked.</summary>
    Public Function Check_Validate() As Boolean
        If Not Enabled OrElse Lst.Checked.Count > 0 Then Return True
        E_Error.EmptyError(txtList, Caption.Replace(":", ""), "")
        Return False
    End Function

    Private Sub cmdList_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdList.Click, txtList.Click
        Lst.Show()
    End Sub

    Private Sub txtList_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtList.KeyDown
        Select Case e.KeyCode
            Case Keys.Space, Keys.F4, Keys.Down
                Lst.Show()
            Case Keys.Enter
                If FindForm() IsNot Nothing Then FindForm().SelectNextControl(Me, True, True, True, True)
        End Select
    End Sub

End Class

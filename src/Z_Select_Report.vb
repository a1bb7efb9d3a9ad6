Imports System.Windows.Forms

''' <summary>
''' The filter picker of the report forms: any number of entries of a base list (Noe_Form), ticked in
''' a list dropped under the box. ID gives them as "(12,15)" for an IN of the report's query, "(0)"
''' when none is ticked.
''' </summary>
Public Class Z_Select_Report

    Private ReadOnly Lst As Z_Select_Check
    Private _Noe_Form As Z_Select.Noe_SMA

    Public Property IS_NextFocus As Boolean = True

    Public Sub New()
        InitializeComponent()
        Lst = New Z_Select_Check(Me)
        Lst.On_Close = AddressOf Show_Names
    End Sub

    Public Property Caption As String
        Get
            Return lblCaption.Text
        End Get
        Set(ByVal value As String)
            lblCaption.Text = value
        End Set
    End Property

    Public Property Noe_Form As Z_Select.Noe_SMA
        Get
            Return _Noe_Form
        End Get
        Set(ByVal value As Z_Select.Noe_SMA)
            _Noe_Form = value
            Lst.Code_GH = value
        End Set
    End Property

    Public Property SQL_Filter As String
        Get
            Return Lst.SQL_Filter
        End Get
        Set(ByVal value As String)
            Lst.SQL_Filter = value
        End Set
    End Property

    ''' <summary>The codes ticked as "(12,15)", each between Quote; "(0)" when none.</summary>
    Public Function ID(Optional ByVal Quote As String = "") As String
        Return Lst.Codes_Text(Quote)
    End Function

    ''' <summary>The value a form stores for the ticked entries (read back by L_data).</summary>
    Public ReadOnly Property Save_Data As String
        Get
            Return ID()
        End Get
    End Property

    ''' <summary>Ticks the entries of a stored list such as "(12,15)".</summary>
    Public Sub L_data(ByVal List As Object)
        Lst.Set_Codes(List)
        Show_Names()
    End Sub

    ''' <summary>False (and the user is told) when the box is enabled and nothing is ticked.</summary>
    Public Function Check_Validate() As Boolean
        If Not Enabled OrElse Lst.Checked.Count > 0 Then Return True
        E_Error.EmptyError(txtList, Caption.Replace(":", ""), "")
        Return False
    End Function

    Private Sub Show_Names()
        txtList.Text = Lst.Names_Text()
    End Sub

    Private Sub cmdList_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdList.Click, txtList.Click
        Lst.Show()
    End Sub

    Private Sub txtList_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtList.KeyDown
        Select Case e.KeyCode
            Case Keys.Space, Keys.F4, Keys.Down
                Lst.Show()
            Case Keys.Enter
                If IS_NextFocus AndAlso FindForm() IsNot Nothing Then FindForm().SelectNextControl(Me, True, True, True, True)
        End Select
    End Sub

End Class

''' <summary>
''' The checked list that Z_Select_Report and Z_Select_List drop under themselves: the entries of a
''' base list (ST_Child rows of Code_GH), any of which can be ticked.
''' </summary>
Friend Class Z_Select_Check

    Private ReadOnly Owner As Control
    Private WithEvents Drop As New ToolStripDropDown
    Private ReadOnly CLB As New CheckedListBox
    Private ReadOnly Codes As New List(Of Long)
    Private ReadOnly Names As New List(Of String)
    Private Loaded_Key As String

    Public Code_GH As Long
    Public SQL_Filter As String
    ''' <summary>The codes ticked.</summary>
    Public ReadOnly Checked As New List(Of Long)
    ''' <summary>Run when the dropped list closes.</summary>
    Public On_Close As Action

    Public Sub New(ByVal Owner As Control)
        Me.Owner = Owner
        CLB.CheckOnClick = True
        CLB.BorderStyle = BorderStyle.None
        CLB.IntegralHeight = False
        CLB.RightToLeft = RightToLeft.Yes
        Drop.Padding = Padding.Empty
        Drop.Items.Add(New ToolStripControlHost(CLB) With {.Margin = Padding.Empty, .Padding = Padding.Empty, .AutoSize = False})
        AddHandler Owner.Disposed, Sub() Drop.Dispose()
    End Sub

    Private Sub Items_Load()
        Dim Key As String = Code_GH & "|" & SQL_Filter
        If Key = Loaded_Key Then Exit Sub
        Loaded_Key = Key
        Codes.Clear()
        Names.Clear()
        For Each Row As DataRow In Z_Select.List_Items(Owner.FindForm(), Code_GH, SQL_Filter).Rows
            Codes.Add(CLng(Row(0)))
            Names.Add(Convert.ToString(E_Public.Null_Load(Row(1))))
        Next
    End Sub

    Public Sub Show()
        Items_Load()
        CLB.Items.Clear()
        For i As Integer = 0 To Codes.Count - 1
            CLB.Items.Add(Names(i), Checked.Contains(Codes(i)))
        Next
        CLB.Font = Owner.Font
        Drop.Items(0).Size = New Size(Math.Max(Owner.Width, 150), Math.Min(300, Math.Max(60, Codes.Count * CLB.ItemHeight + 8)))
        Drop.Show(Owner, New Point(0, Owner.Height))
        CLB.Focus()
    End Sub

    Private Sub Drop_Closed(ByVal sender As Object, ByVal e As ToolStripDropDownClosedEventArgs) Handles Drop.Closed
        Checked.Clear()
        For Each i As Integer In CLB.CheckedIndices
            Checked.Add(Codes(i))
        Next
        If On_Close IsNot Nothing Then On_Close()
    End Sub

    ''' <summary>The names ticked, joined as dbo.Get_List_Full joins them.</summary>
    Public Function Names_Text() As String
        If Checked.Count = 0 Then Return ""
        Items_Load()
        Dim L As New List(Of String)
        For i As Integer = 0 To Codes.Count - 1
            If Checked.Contains(Codes(i)) Then L.Add(Names(i))
        Next
        Return String.Join("، ", L)
    End Function

    ''' <summary>Ticks the codes of a list such as "(12,15)" or "12,15".</summary>
    Public Sub Set_Codes(ByVal List As Object)
        Checked.Clear()
        For Each S As String In Convert.ToString(List).Split("(),; ".ToCharArray, StringSplitOptions.RemoveEmptyEntries)
            Dim Code As Long = CLng(Val(S))
            If Code > 0 AndAlso Not Checked.Contains(Code) Then Checked.Add(Code)
        Next
    End Sub

    ''' <summary>Ticks the entries named in a text made by Names_Text.</summary>
    Public Sub Set_Names(ByVal Text As Object)
        Checked.Clear()
        If Convert.ToString(Text).Trim = "" Then Exit Sub
        Items_Load()
        For Each S As String In Convert.ToString(Text).Split(New String() {"،", ","}, StringSplitOptions.RemoveEmptyEntries)
            Dim i As Integer = Names.IndexOf(S.Trim)
            If i >= 0 AndAlso Not Checked.Contains(Codes(i)) Then Checked.Add(Codes(i))
        Next
    End Sub

    ''' <summary>The codes ticked as "(12,15)", each between Quote; "(0)" when none, so the text can always follow IN.</summary>
    Public Function Codes_Text(Optional ByVal Quote As String = "") As String
        If Checked.Count = 0 Then Return "(" & Quote & "0" & Quote & ")"
        Dim L As New List(Of String)
        For Each Code As Long In Checked
            L.Add(Quote & Code & Quote)
        Next
        Return "(" & String.Join(",", L) & ")"
    End Function

End Class

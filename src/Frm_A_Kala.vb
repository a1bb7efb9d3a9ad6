''' <summary>
''' Lists the items of one period from dbo.V_T_Kala in the MSH grid, filtered by the group chosen in
''' the TRV tree and by the name typed in txtFind, and can hand one item code back to the caller. On
''' Load a root group row is seeded if the group view is empty, then G_SMA and SubList build the
''' tree and Filter_L_Data fills the grid. Changing the tree selection, the CheckBox1 tick, the find
''' button or leaving txtFind re-runs Filter_L_Data. Selecting stores the code in Code_Select and
''' returns DialogResult.Yes. New, Edit and Delete first check E_User rights and reload the grid
''' only when the child dialog or the delete call succeeds.
''' </summary>
Public Class Frm_A_Kala
    Private TableCode As Long
    Private TableName As String
    Private cCode_F As Long
    ''' <summary>
    ''' Date passed to dbo.A_Mojody when the stock column is shown; its single quotes are doubled
    ''' before it goes into the SQL.
    ''' </summary>
    Private cDate_F As String
    Private cNoeFaktor As Integer


    ''' <summary>
    ''' Warehouse code passed as the second argument of dbo.A_Mojody.
    ''' </summary>
    Private cCode_Anbar As Long
    Private NoeFaktor As Z_Kala_Sel.Noe_Faktor
    ''' <summary>
    ''' Filters both the group query and the item query, and picks the database prefix through
    ''' A_Data_Base.
    ''' </summary>
    Private Code_Dore As Long

    Public Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' A period of -1 is replaced by Code_Dore_Asl before anything else, and that replaced value
    ''' decides the button visibility below. New, Edit and Delete stay visible only when the
    ''' resulting period is 0 and ST_IS_Editable is True.
    ''' </summary>
    Public Sub New(ByVal Code_Dore As Long, ByVal NoeFaktor As Z_Kala_Sel.Noe_Faktor, ByVal isSelect As Boolean, Optional ByVal Code_Anbar As Long = 0, Optional ByVal Code_F As Long = 0, Optional ByVal Date_F As String = Nothing)
        If Code_Dore = -1 Then Code_Dore = Code_Dore_Asl
        Me.Code_Dore = Code_Dore
        Me.NoeFaktor = NoeFaktor
        Me.cCode_F = Code_F
        Me.cDate_F = Date_F
        Me.cCode_Anbar = Code_Anbar
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        CmdSelect.Visible = isSelect
        ' The grid gets its connection here, before Load calls Filter_L_Data.
        Me.MSH.xCon = E_Data.Con
        If Code_Dore <> 0 Then
            Me.cmdDelete.Visible = False
            Me.CmdEdit.Visible = False
            Me.CmdNew.Visible = False
        End If
        If ST_IS_Editable = False Then
            Me.CmdEdit.Visible = False
            Me.CmdNew.Visible = False
            Me.cmdDelete.Visible = False
        End If
    End Sub


    Private Sub Frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' If the group view has no rows, one row of zeros is inserted so that G_SMA has a root
        ' whose code equals its parent, both 0.
        If Val(E_Data.Find_Data(Me, "Select Count(*) From dbo.V_T_Groh")) = 0 Then
            E_Data.ExecuteNonquery(Me, "Insert into dbo.A_T_Groh Values(0,'گروهها',0,'0-0')")
        End If
        ' The tree is built before filtering because Filter_L_Data reads the selected node's Tag.
        G_SMA()
        TRV.ExpandAll()

        Filter_L_Data()
        Me.MSH.Focus()
    End Sub

    Public Sub CmdSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSelect.Click
        ' Keyboard and double-click handlers call this directly, so the visibility and enabled
        ' checks are repeated here.
        If CmdSelect.Visible = False Or CmdSelect.Enabled = False Then Exit Sub
        If MSH.RowCount <= 0 Then Exit Sub
        ' Only a positive code in the first column is returned; otherwise the form stays open.
        If Val(MSH.CurrentValue(0)) > 0 Then
            Code_Select = Val(MSH.CurrentValue(0))
            DialogResult = Windows.Forms.DialogResult.Yes
        End If
    End Sub

    Private Sub DGW_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MSH.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Both branches end in CmdSelect_Click, which itself exits when the button is hidden
            ' or disabled.
            If e.Control Then
                CmdSelect_Click(CmdSelect, Nothing)
            Else
                If CmdSelect.Visible Then CmdSelect_Click(CmdSelect, Nothing)
            End If
        End If
    End Sub

    Private Sub DGW_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles MSH.DoubleClick
        If CmdSelect.Visible Then
            CmdSelect_Click(CmdSelect, Nothing)
        End If
    End Sub

    Private Sub TreeView1_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TRV.AfterSelect
        Filter_L_Data()
    End Sub

    Private Sub G_SMA()
        Dim dt_SMA As New DataTable
        Dim db_View As New DataView
        If Not E_Data.Open_Data(Me, dt_SMA, "Select * from dbo.V_T_Groh Where Code_Dore = " & Code_Dore & " Order by Code_A_T_Groh", True) Then Exit Sub
        db_View = dt_SMA.DefaultView
        ' The root is the row whose own code equals its parent code and whose parent is 0; column
        ' 2 gives its text.
        db_View.RowFilter = "Code_A_T_Groh  = Code_A_GH AND Code_A_GH = 0"
        TRV.Nodes.Clear()
        If dt_SMA.Rows.Count = 0 Then Exit Sub
        TRV.Nodes.Add(db_View(0).Row(2))
        TRV.Nodes(0).Tag = 0
        SubList(0, TRV.Nodes(0), db_View, True)
    End Sub
    ''' <summary>
    ''' Adds the children of cCode_H under pNode, tagging each with its NG value and recursing with
    ''' the child's column 1 code. For example, the root call passes 0, and a child with code 5
    ''' leads to a call that filters Code_A_GH = 5. The DataView is shared, so each recursive call
    ''' overwrites RowFilter, and the filter for cCode_H is set again after the call returns.
    ''' </summary>
    Private Sub SubList(ByVal cCode_H As String, ByRef pNode As TreeNode, ByVal db_View As DataView, ByVal isFirst As Boolean)
        Dim nod_I As TreeNode = Nothing
        db_View.RowFilter = " Code_A_T_Groh <> Code_A_GH AND Code_A_GH = " & cCode_H
        With db_View
            For I As Integer = 0 To .Count - 1
                nod_I = New TreeNode(CStr(.Item(I).Row(2)))
                nod_I.Tag = .Item(I).Row("NG")
                pNode.Nodes.Add(nod_I)
                SubList(CStr(.Item(I).Row(1)), nod_I, db_View, False)
                db_View.RowFilter = " Code_A_T_Groh <> Code_A_GH AND Code_A_GH = " & cCode_H
            Next I
        End With
    End Sub

    Private Sub Filter_L_Data()
        Dim Where_Grh As Object = Nothing

        Dim cNew_Grh As String = ""
        Dim sql As String
        ' Group and name filters apply only when the tree shows nodes; otherwise every item of the
        ' period is listed.
        If TRV.VisibleCount > 0 Then
            If TRV.SelectedNode Is Nothing Then Exit Sub
            On Error Resume Next
            ' Set first so that, with errors resumed, a Tag that cannot be read leaves "0".
            cNew_Grh = "0"
            cNew_Grh = TRV.SelectedNode.Tag.ToString.Trim()
            ' Keeps rows whose NG starts with the node's Tag, for example Tag "0-5" gives
            ' left(NG,3) = '0-5'.
            Where_Grh &= " AND left(NG," & cNew_Grh.ToString.Length & ") = '" & TRV.SelectedNode.Tag.ToString.Replace("'", "''") & "' "
            Where_Grh &= " AND Name_K like '%" & txtFind.Text.Replace("'", "''") & "%'"
        End If

        sql = "Select Code_K as [كد كالا],Name_K as [نام كالا],Name_VH as [واحد سنجش], Name_A_KNoe as [نوع كالا],Name_A_T_Groh as [گروه کالا],"
        ' When unticked, a Null column keeps the same six visible columns, so the widths and
        ' column 5 format still line up.
        If CheckBox1.Checked Then
            sql &= " " & A_Data_Base(Code_Dore) & "dbo.A_Mojody(Code_K," & cCode_Anbar & "," & 0 & ",'" & Replace(cDate_F, "'", "''") & "') as [موجودي],0 as ID_FF "
        Else
            sql &= " Null as [موجودي],0 as ID_FF "
        End If

        sql &= " From dbo.V_T_Kala "

        sql &= " Where Code_Dore = " & Code_Dore & " " & Where_Grh & " Group By Code_K,Name_K,Name_VH, Name_A_KNoe,Name_A_T_Groh Order By Code_K"

        MSH.Initialize(sql, False, "", "", "", -1, Nothing, "")
        MSH.Resize_Grid("100,200,100,100,100,100", "")
        MSH.Columns("ID_FF").Visible = False
        ' Column 5 is the stock column, shown with up to four decimals.
        MSH.Columns(5).FormatString = "##########.####"
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        Filter_L_Data()
    End Sub

    Public Sub cmdFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFind.Click
        Filter_L_Data()
    End Sub

    Private Sub txtFind_Z_Keylost(ByVal Sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFind.Z_Keylost
        Filter_L_Data()
    End Sub

    Public Sub CmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdNew.Click
        Dim Code_G As Long = 0
        'موضوع دسترسی
        If E_User.Mdl_User_New = False Then Exit Sub
        Dim aa() As String
        On Error Resume Next
        ' With errors resumed, a missing selected node leaves Code_G at 0. The last dash-separated
        ' part of the Tag is used, for example "0-5-12" gives 12.
        If TRV.SelectedNode.IsSelected Then
            aa = Split(TRV.SelectedNode.Tag.ToString.Trim, "-")
            Code_G = aa(aa.Length - 1)
        End If
        ' The grid is reloaded only when the item form returns Yes.
        If MDL_Form_Load(Me, New Frm_A_T_Kala(Code_G, 0), True, True) = System.Windows.Forms.DialogResult.Yes Then
            Filter_L_Data()
        End If
    End Sub

    Public Sub CmdEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdEdit.Click
        'موضوع دسترسی
        If E_User.Mdl_User_Edit = False Then Exit Sub
        ' An Edit call passes 0 as the first argument and the current row's code as the second,
        ' unlike New.
        If MDL_Form_Load(Me, New Frm_A_T_Kala(0, Val(MSH.CurrentValue(0))), True, True) = System.Windows.Forms.DialogResult.Yes Then
            Filter_L_Data()
        End If
    End Sub

    Public Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        'موضوع دسترسی
        If E_User.Mdl_User_Delete = False Then Exit Sub
        ' Deletes the current row's Code_K from A_T_Kala through MsgBox_Delete, and reloads the
        ' grid only when that returns True.
        If E_Data.MsgBox_Delete(Me, "A_T_Kala", "Code_K", Val(MSH.CurrentValue(0)), "", "", True, False) Then
            Filter_L_Data()
        End If
    End Sub

End Class

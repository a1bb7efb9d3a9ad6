' Stand-in for the maker's ESH.SMS.frm_SMS_All (send a template to the recipients of a list view or table) and its
' send box (Z_SMS.One_Send). The messages go through Z_SMS to the stand-in gateway.
Imports ESH.Services

Namespace ESH.SMS

    Public Class frm_SMS_All
        Inherits Form

        Private ReadOnly Table_Name As String
        Private ReadOnly Z As Z_SMS
        Private ReadOnly Magic As ESH.Public.Magic_SMS()
        Private ReadOnly DT As New DataTable
        Private ReadOnly Templates As New DataTable
        Private ReadOnly Grid As DataGridView
        Private ReadOnly txt_Matn As New TextBox With {.Multiline = True, .ScrollBars = ScrollBars.Vertical}
        Private ReadOnly Cmb_Template As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
        Private ReadOnly Lbl_Info As New Label With {.AutoSize = True}
        Private ReadOnly Lbl_Pish As New Label With {.AutoSize = False, .Height = 40}

        ''' <summary>Table_Name: a view or table with the columns Mobile (number), Code_SMS, Onvan, Name_SMS, Code_SMS2,
        ''' Noe_Form; Magic: the fields the template may use (Z_Filde a column of the list or an expression over them).</summary>
        Public Sub New(ByVal Table_Name As String, ByVal Z As Z_SMS, ByVal Magic As ESH.Public.Magic_SMS(),
                       Optional ByVal Title As String = Nothing, Optional ByVal Matn As String = Nothing)
            Me.Table_Name = Table_Name
            Me.Z = If(Z, Host.Z_SMS)
            Me.Magic = If(Magic, New ESH.Public.Magic_SMS() {})
            Dim T As TableLayoutPanel = Host.Z_Form(Me, "frm_SMS_All", "ارسال پیامک" & If(String.IsNullOrEmpty(Title), "", " - " & Title), 900, 600)
            Host.Z_Field(T, "متن آماده:", Cmb_Template)
            Host.Z_Field(T, "متن پیامک:", txt_Matn, 90)
            Host.Z_Field(T, "", Lbl_Info)
            Host.Z_Field(T, "پیش نمایش:", Lbl_Pish)
            txt_Matn.Text = If(Matn, "")
            Dim M As New Z_Magic_SMS With {.Dock = DockStyle.Right}
            Grid = Host.Z_Grid(Me)
            Grid.ReadOnly = False
            Controls.Add(M)
            M.Z_Magic_SMS_Load(txt_Matn, Me.Magic)
            Host.Z_Buttons(Me, "ارسال به انتخاب شده ها", New EventHandler(AddressOf Cmd_Send_Click),
                           "انتخاب همه", New EventHandler(Sub(s, e) Z_Check(True)), "حذف انتخاب", New EventHandler(Sub(s, e) Z_Check(False)),
                           "بستن", New EventHandler(Sub(s, e) Close()))
            AddHandler txt_Matn.TextChanged, Sub(s, e) Z_Pish()
            AddHandler Grid.CurrentCellChanged, Sub(s, e) Z_Pish()
            AddHandler Cmb_Template.SelectedIndexChanged, Sub(s, e) If Cmb_Template.SelectedIndex > 0 Then txt_Matn.Text = Templates.Rows(Cmb_Template.SelectedIndex - 1)("Matn_SMS").ToString
        End Sub

        Private Sub frm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
            If Host.E_Data Is Nothing Then Exit Sub
            ' A magic field that is not a column of the list is an expression over its columns, computed as M_i.
            Dim Cols As New DataTable
            If Not Host.E_Data.Open_Data(Me, Cols, "SELECT TOP 0 * FROM " & Z_Name(Table_Name)) Then Exit Sub
            Dim Sql As String = "SELECT *"
            For i As Integer = 0 To Magic.Length - 1
                If Magic(i) IsNot Nothing AndAlso Not String.IsNullOrEmpty(Magic(i).Z_Filde) AndAlso Not Cols.Columns.Contains(Magic(i).Z_Filde) Then Sql &= ",(" & Magic(i).Z_Filde & ") AS M_" & i
            Next
            If Not Host.E_Data.Open_Data(Me, DT, Sql & " FROM " & Z_Name(Table_Name)) Then Exit Sub
            Dim Chk As DataColumn = DT.Columns.Add("انتخاب", GetType(Boolean))
            Chk.SetOrdinal(0)
            For Each R As DataRow In DT.Rows
                R(0) = True
            Next
            Grid.DataSource = DT
            Dim Heads As New Dictionary(Of String, String) From {{"Code_SMS", "کد"}, {"Onvan", "عنوان"}, {"Name_SMS", "نام"}, {"Mobile", "همراه"}}
            For Each C As DataGridViewColumn In Grid.Columns
                C.ReadOnly = C.Index > 0
                If Heads.ContainsKey(C.Name) Then C.HeaderText = Heads(C.Name)
                C.Visible = Not (C.Name.StartsWith("M_") OrElse C.Name = "Code_SMS2" OrElse C.Name = "Noe_Form" OrElse C.Name = "Noe_CRM")
            Next
            ' The saved templates (SMS_Setting_Send) for the kind of list this is.
            Cmb_Template.Items.Add("(متن دلخواه)")
            If DT.Columns.Contains("Noe_Form") AndAlso DT.Rows.Count > 0 Then
                Dim P As New ESH.Data.Databank.ESH_ParametrCollection
                P.Add("@Noe_Form", SqlDbType.Int, CInt(Val(DT.Rows(0)("Noe_Form"))))
                If Host.E_Data.Open_Data(Me, Templates, "SELECT Name_SS,Matn_SMS FROM SMS_Setting_Send WHERE BGN = 1 AND Noe_Form = @Noe_Form", P.Params, False) Then
                    For Each R As DataRow In Templates.Rows
                        Cmb_Template.Items.Add(R("Name_SS").ToString)
                    Next
                End If
            End If
            Cmb_Template.SelectedIndex = 0
            Z_Pish()
        End Sub

        Private Shared Function Z_Name(ByVal Name As String) As String
            Return String.Join(".", Name.Split("."c).Select(Function(P) "[" & P.Trim("["c, "]"c).Replace("]", "]]") & "]"))
        End Function

        Private Sub Z_Check(ByVal Value As Boolean)
            Grid.EndEdit()
            For Each R As DataRow In DT.Rows
                R(0) = Value
            Next
        End Sub

        Private Sub Z_Pish()
            Dim N As Integer = DT.Rows.Count
            Lbl_Info.Text = "گیرندگان: " & N & "  -  تعداد حروف: " & txt_Matn.TextLength & "  -  تعداد پیامک هر گیرنده: " & Sms_Gateway.Z_Parts(txt_Matn.Text)
            If Grid.CurrentRow IsNot Nothing AndAlso Grid.CurrentRow.Index < N Then
                Lbl_Pish.Text = Z_SMS.Replace_Row(txt_Matn.Text, Magic, DT.Rows(Grid.CurrentRow.Index))
            End If
        End Sub

        Private Sub Cmd_Send_Click(ByVal sender As Object, ByVal e As EventArgs)
            Grid.EndEdit()
            If txt_Matn.Text.Trim = "" Then Host.Z_Msg("متن پیامک را وارد کنید", True) : Exit Sub
            Dim Rows As DataTable = DT.Clone
            For Each R As DataRow In DT.Rows
                If R(0) IsNot DBNull.Value AndAlso CBool(R(0)) Then Rows.ImportRow(R)
            Next
            If Rows.Rows.Count = 0 Then Host.Z_Msg("گیرنده ای انتخاب نشده است", True) : Exit Sub
            If Not Host.Z_Ask("پیامک برای " & Rows.Rows.Count & " گیرنده ارسال شود؟") Then Exit Sub
            Dim Sent As Integer = Z.Send_Table(Me, Rows, Magic, txt_Matn.Text)
            Host.Z_Msg(Sent & " پیامک ارسال شد" & If(Sent < Rows.Rows.Count, vbCrLf & (Rows.Rows.Count - Sent) & " پیامک ارسال نشد (شماره نامعتبر یا خطا)", ""), Sent < Rows.Rows.Count)
            If Sent > 0 Then DialogResult = DialogResult.Yes
        End Sub
    End Class

    ''' <summary>The send box of Z_SMS.One_Send: numbers (one a line or separated by commas), the text and its magic fields.</summary>
    Friend Class Frm_SMS_One
        Inherits Form

        Private ReadOnly Z As Z_SMS
        Private ReadOnly Magic As ESH.Public.Magic_SMS()
        Private ReadOnly Code_SMS As Long, Noe_Form As Integer, Noe_CRM As Integer
        Private ReadOnly txt_Mobile As New TextBox With {.Multiline = True, .ScrollBars = ScrollBars.Vertical, .RightToLeft = RightToLeft.No}
        Private ReadOnly txt_Matn As New TextBox With {.Multiline = True, .ScrollBars = ScrollBars.Vertical}
        Private ReadOnly Lbl_Info As New Label With {.AutoSize = True}

        Friend Sub New(ByVal Z As Z_SMS, ByVal Magic As ESH.Public.Magic_SMS(), ByVal Code_SMS As Long, ByVal Mobile As String, ByVal Matn As String,
                       ByVal Noe_Form As Integer, ByVal Noe_CRM As Integer)
            Me.Z = Z : Me.Magic = Magic : Me.Code_SMS = Code_SMS : Me.Noe_Form = Noe_Form : Me.Noe_CRM = Noe_CRM
            Dim T As TableLayoutPanel = Host.Z_Form(Me, "Frm_SMS_One", "ارسال پیامک", 600, 330)
            Host.Z_Field(T, "خط ارسال:", New Label With {.Text = Z_SMS.Z_Line(), .AutoSize = True})
            Host.Z_Field(T, "شماره همراه:", txt_Mobile, 60)
            Host.Z_Field(T, "متن پیامک:", txt_Matn, 120)
            Host.Z_Field(T, "", Lbl_Info)
            Dim M As New Z_Magic_SMS With {.Dock = DockStyle.Right, .Width = 150}
            Controls.Add(M)
            M.Z_Magic_SMS_Load(txt_Matn, Magic)
            txt_Mobile.Text = If(Mobile, "")
            txt_Matn.Text = If(Matn, "")
            AddHandler txt_Matn.TextChanged, Sub(s, e) Lbl_Info.Text = "تعداد حروف: " & txt_Matn.TextLength & "  -  تعداد پیامک: " & Sms_Gateway.Z_Parts(txt_Matn.Text)
            Host.Z_Buttons(Me, "ارسال", New EventHandler(AddressOf Cmd_Send_Click), "انصراف", New EventHandler(Sub(s, e) Close()))
        End Sub

        Private Sub Cmd_Send_Click(ByVal sender As Object, ByVal e As EventArgs)
            Dim Numbers As String() = txt_Mobile.Text.Split(New Char() {","c, "،"c, ";"c, ControlChars.Cr, ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries).
                                      Select(Function(N) N.Trim).Where(Function(N) N <> "").ToArray
            If Numbers.Length = 0 Then Host.Z_Msg("شماره همراه را وارد کنید", True) : Exit Sub
            If txt_Matn.Text.Trim = "" Then Host.Z_Msg("متن پیامک را وارد کنید", True) : Exit Sub
            Dim Sent As Integer = Z.Send_Table(Me, Z.Number_Rows(Me, Numbers, Code_SMS, Noe_Form, Noe_CRM), Magic, txt_Matn.Text)
            If Sent < Numbers.Length Then Host.Z_Msg((Numbers.Length - Sent) & " پیامک ارسال نشد (شماره نامعتبر یا خطا)", True) : Exit Sub
            Host.Z_Msg("پیامک ارسال شد")
            DialogResult = DialogResult.Yes
        End Sub
    End Class

End Namespace

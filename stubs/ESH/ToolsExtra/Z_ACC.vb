' Stand-in for the maker's ESH.Tools.Z_ACC: the link of a record to an account of the accounting system: the account's
' code, and its name as the database function Name_Function gives it for the code and the period Code_Dore.

Namespace ESH.Tools

    Public Class Z_ACC
        Inherits UserControl

        Private ReadOnly lblCaption As Label
        Private WithEvents Txt As New System.Windows.Forms.TextBox With {.Dock = DockStyle.Right, .Width = 150, .RightToLeft = RightToLeft.No}
        Private ReadOnly lblName As New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleRight}

        Public Property Code_Dore As String = ""
        ''' <summary>The database function (account code, period) that gives an account's name, e.g. "dbo.H_Name_Hesab".</summary>
        Public Property Name_Function As String = ""

        Public Sub New()
            Controls.Add(lblName)
            Controls.Add(Txt)
            lblCaption = Z_Caption(Me)
            Size = New Size(500, 36)
        End Sub

        Public Property Caption As String
            Get
                Return lblCaption.Text
            End Get
            Set(ByVal value As String)
                lblCaption.Text = value
            End Set
        End Property

        ''' <summary>The account's code ("" when there is no link).</summary>
        Public Property ID As String
            Get
                Return Txt.Text.Trim
            End Get
            Set(ByVal value As String)
                Txt.Text = If(value, "").Trim
                Z_Show_Name()
            End Set
        End Property

        Private Sub Z_Show_Name()
            lblName.Text = ""
            If ID = "" OrElse E_Data Is Nothing OrElse String.IsNullOrEmpty(Name_Function) Then Exit Sub
            Dim DT As DataTable = Z_Table(FindForm, "SELECT " & Z_Name(Name_Function) & "(@ACC, @Dore)", "@ACC", ID, "@Dore", CInt(Val(Code_Dore)))
            If DT.Rows.Count > 0 Then lblName.Text = Convert.ToString(DT.Rows(0)(0))
            If lblName.Text = "" Then lblName.Text = "(حساب یافت نشد)"
        End Sub

        Private Sub Txt_Validated(ByVal sender As Object, ByVal e As EventArgs) Handles Txt.Validated
            Z_Show_Name()
        End Sub

    End Class

End Namespace

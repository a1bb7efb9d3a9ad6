' Edits one button, xBTN, which a caller prepares before showing the form. On load, the form lists
' the visible, captioned entries of E_User.Short_z_Obj as targets and fills the key list. L_Data
' then places the button as a preview below PicDir and copies its size, text, color, key and
' target into the controls. The text boxes, color button and image picker change xBTN live. Saving
' writes the chosen target's zName into Tag and the key into ShortKey, and sets DialogResult to
' Yes; Exit sets No.
Option Strict Off
Option Explicit On

Public Class Frm_ST_Shotcut
    Inherits ESH.Tools.Form


    Public TableName As String
    Public TableCode As Long
    Dim EditMode As Boolean = False
    Public WithEvents xBTN As New Button
    Dim Color_DLG As New ColorDialog

    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "مديريت ميانبرها"
        ComboBox1.Items.Clear()
        ComboBox2.Items.Clear()
        ' The loop runs to U_sc_Count inclusive. Skipped entries make ComboBox1 indexes differ
        ' from array indexes, so other code matches targets by caption instead.
        For i As Integer = 0 To U_sc_Count
            If E_User.Short_z_Obj(i).zCaption <> "" And E_User.Short_z_Obj(i).Visible Then ComboBox1.Items.Add(E_User.Short_z_Obj(i).zCaption)
        Next
        With ComboBox2.Items
            .Add("1")
            .Add("2")
            .Add("3")
            .Add("4")
            .Add("5")
            .Add("6")
            .Add("7")
            .Add("8")
            .Add("9")
            .Add("0")
            .Add("ا")
            .Add("ل")
            .Add("ب")
            .Add("ی")
            .Add("س")
            .Add("ش")
            .Add("ض")
            .Add("ص")
            .Add("ث")
            .Add("ق")
            .Add("ف")
            .Add("غ")
            .Add("ع")
            .Add("ه")
            .Add("خ")
            .Add("ح")
            .Add("ج")
            .Add("چ")
            .Add("گ")
            .Add("ک")
            .Add("م")
            .Add("ن")
            .Add("ت")
            .Add("د")
            .Add("ذ")
            .Add("ر")
            .Add("ز")
            .Add("ط")
            .Add("ظ")
        End With
        ' This runs last, so ComboBox2 already holds its items when L_Data sets its text from
        ' ShortKey.
        L_Data()
    End Sub

    Public Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.DialogResult = Windows.Forms.DialogResult.No
        Me.Close()
    End Sub

    Public Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click

        ' CmdSave_Click is public, so a direct call does nothing while the button is hidden or
        ' disabled.
        If CmdSave.Visible = False Or CmdSave.Enabled = False Then Exit Sub

        ' An empty string equals Nothing in Visual Basic, so blank text raises the error.
        If TextBox1.Text = Nothing Then
            E_Error.EmptyError(TextBox1, Label1.Text, "")
        ElseIf TextBox2.Text = Nothing Then
            E_Error.EmptyError(TextBox2, Label2.Text, "")
        Else
            If Save_Data() Then Me.Close()
        End If
    End Sub
    Public Sub L_Data()

        xBTN.Top = PicDir.Top + PicDir.Height + 20
        xBTN.Left = (Me.Width - xBTN.Width) / 2
        ' The button is hosted here as a preview; a control has one parent, so adding it to
        ' MdiMainForm later moves it there.
        Me.Controls.Add(xBTN)

        ' Setting these boxes fires their TextChanged handlers, which write the same values back
        ' to xBTN.
        TextBox1.Text = xBTN.Width
        TextBox2.Text = xBTN.Height
        TextBox3.Text = xBTN.Text
        VcmdColor1.BackColor = xBTN.BackColor
        ComboBox2.Text = xBTN.ShortKey
        For i As Integer = 0 To U_sc_Count
            ' When several entries share a zName, the last match wins; when none matches, the
            ' selection stays as it was.
            If xBTN.Tag = E_User.Short_z_Obj(i).zName Then ComboBox1.SelectedItem = E_User.Short_z_Obj(i).zCaption
        Next


    End Sub
    Private Function Save_Data() As Boolean
        For i As Integer = 0 To U_sc_Count
            ' The first entry with a matching caption wins; with nothing selected, Tag keeps its
            ' old value.
            If ComboBox1.SelectedItem = E_User.Short_z_Obj(i).zCaption Then
                xBTN.Tag = E_User.Short_z_Obj(i).zName
                Exit For
            End If
        Next
        xBTN.ShortKey = ComboBox2.Text
        ' For a Long, Nothing is 0, so this branch runs when TableCode is unset.
        If TableCode = Nothing Then
            AddHandler xBTN.Click, AddressOf MdiMainForm.xBTn_Click
            AddHandler xBTN.MouseUp, AddressOf MdiMainForm.xBTn_MouseUp
            AddHandler xBTN.MouseDown, AddressOf MdiMainForm.xBTn_MouseDown
            AddHandler xBTN.MouseMove, AddressOf MdiMainForm.xBTn_MouseMove
            xBTN.Visible = True
            ' Val reads a numeric Name; for example, Name "3" gives 400 + 3 * 50 = 550, while a
            ' non-numeric Name gives 400.
            xBTN.Left = 400 + Val(xBTN.Name) * 50
            xBTN.Top = 400 + Val(xBTN.Name) * 50
            MdiMainForm.Controls.Add(xBTN)
        Else
        End If

        ' Every path returns True, so CmdSave_Click always closes the form after saving.
        Save_Data = True
        Me.DialogResult = Windows.Forms.DialogResult.Yes
    End Function
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        OpenFileDialog1.InitialDirectory = My.Application.Info.DirectoryPath()
        OpenFileDialog1.Filter = "Picture Image (*.JPG,*.BMP,*.GIF,*.ICO)|*.jpg;*.bmp;*.gif;*.Ico|All files (*.*)|*.*"
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            PicDir.Text = OpenFileDialog1.FileName
            Mdl_PicLoading(xBTN, OpenFileDialog1.FileName)
        Else
            xBTN.BackgroundImage = Nothing
        End If
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        ' Values of 20 or less are ignored, so "15" or "abc" (Val gives 0) leave the width
        ' unchanged; heights need more than 10.
        If Val(sender.Text.Trim()) > 20 Then xBTN.Width = Val(sender.Text.Trim())
    End Sub
    Private Sub TextBox2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged
        If Val(sender.Text.Trim()) > 10 Then xBTN.Height = Val(sender.Text.Trim())
    End Sub
    Private Sub TextBox3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox3.TextChanged
        xBTN.Text = sender.text
    End Sub
    Private Sub TextBox4_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        xBTN.Tag = sender.text
    End Sub

    Private Sub VcmdColor1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VcmdColor1.Click
        ' The return value of ShowDialog is not checked, so both the swatch and xBTN take
        ' Color_DLG.Color whichever way the dialog closes.
        Color_DLG.ShowDialog()
        sender.BackColor = Color_DLG.Color
        xBTN.BackColor = Color_DLG.Color
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Choosing a target copies its caption into TextBox3, whose handler then sets the button
        ' text.
        TextBox3.Text = ComboBox1.Text
    End Sub
End Class

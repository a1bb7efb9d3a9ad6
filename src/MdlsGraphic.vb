' Shared form helpers: loading background pictures, attaching a hot-key handler and an
' Office-style adorner, framing borderless forms, drawing straight and elbow lines between
' controls, and turning byte arrays or server-side image files into Bitmaps. The line and frame
' helpers draw once through CreateGraphics, so a later repaint erases what they drew unless they
' run from a Paint handler.
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports System.IO


Module MdlsGraphic
    ''' <summary>
    ''' These are copied from the settings once, when the module initializes, so later settings
    ''' changes do not reach these fields.
    ''' </summary>
    Public G_Settings As New My.MySettings
    Public G_Cmd_BackColor As Color = G_Settings.Cmd_BackColor
    Public G_Form_BackColor As Color = G_Settings.Form_BackColor
    Public Taghvim_BackColor As Color = G_Settings.Taghvim_BackColor

    Public Graphic_Enabled As Boolean
    Public Graphic_SetFocus As Boolean
    Public Graphic_Color_Sel As Color
    Public Graphic_Color_DGW As Color
    Public Graphic_Color_FTitr As Color
    Public Graphic_Color_Back As Color
    Public Graphic_Color_Titr As Color
    Public Graphic_Color_CMD As Color
    Public Graphic_Opacity As Integer
    Public Graphic_PicDir As String

    Public frmGraphic_DGW As DataGridView
    Public Gr_Form As Form
    Public Gr_Name As String
    ''' <summary>
    ''' Prefix for MDL_Load_Image paths; SQL Server opens the file through OPENROWSET, so the path
    ''' must exist on the database server.
    ''' </summary>
    Private Dir_Pic_ As String = "D:\Renbeno\Pic\"
    Public Sub Mdl_PicLoading(ByVal MeForm As Object, ByVal StrDir As String)
        ' Errors are ignored, so a file that fails to load leaves the form with no background,
        ' since it was cleared first.
        On Error Resume Next
        MeForm.BackgroundImage = Nothing
        MeForm.BackgroundImage = Image.FromFile(StrDir)


    End Sub
    Public Function Mdl_PicLoading(ByVal StrDir As String) As Image
        ' If FromFile throws, the Return is skipped and Nothing is returned.
        On Error Resume Next
        Return Image.FromFile(StrDir)
    End Function

    Public Sub Mdl_GraphicLoad(ByVal MeForm As Form, ByVal MeName As String, Optional ByVal Noe_Top As Integer = 0)
        ' Each call adds another KeyDown handler, so loading one form twice runs MDL_Hot_key twice
        ' per key.
        AddHandler MeForm.KeyDown, AddressOf MouseKeybord.MDL_Hot_key
        Dim xOfficeFormAdorner1 As New Janus.Windows.Ribbon.OfficeFormAdorner()
        xOfficeFormAdorner1.OfficeColorScheme = Janus.Windows.Ribbon.OfficeColorScheme.Black
        xOfficeFormAdorner1.OfficeCustomColor = Color.FromArgb(&H40, &H40, &H40)
        xOfficeFormAdorner1.Form = MeForm
    End Sub
    Public Sub Zmind_TextChanged(ByVal Sender As Object, ByVal e As System.EventArgs)
        If Sender.Controls.IndexOfKey("xMind") <> -1 Then Exit Sub
        Sender.xMind.Caption = Sender.text
    End Sub
    Public Sub zMind_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim g As System.Drawing.Graphics, p As Pen
        Dim rect As Rectangle
        Dim RectC As Color = Color.Black
        ' The frame uses the BackColor of a child control keyed "xMind" when there is one,
        ' otherwise black.
        If sender.Controls.IndexOfKey("xMind") <> -1 Then
            RectC = sender.Controls("xMind").BackColor
        End If
        If sender.FormBorderStyle <> FormBorderStyle.None Then Exit Sub
        g = sender.CreateGraphics
        rect.X = 0
        rect.Y = 0
        ' Subtracting one keeps the right and bottom edges inside the form: a 300-pixel-wide form
        ' gets x from 0 to 299.
        rect.Height = sender.Height - 1
        rect.Width = sender.Width - 1
        p = New Pen(RectC, 5)
        g.DrawRectangle(p, rect)
    End Sub
    Public winHide As Integer = &H10000
    Public winBlend As Integer = &H80000
    Public Declare Function AnimateWindow Lib "user32" (ByVal hwnd As Integer, ByVal dwTime As Integer, ByVal dwFlags As Integer) As Boolean
    ''' <summary>
    ''' Draws the same frame as zMind_Paint, with a color and pen width chosen by the caller.
    ''' </summary>
    Public Sub Mdl_Graphic(ByRef Meform As Form, ByVal Rangh As Color, ByVal Kolofty As Integer)
        If Meform.FormBorderStyle <> FormBorderStyle.None Then Exit Sub
        Dim g As System.Drawing.Graphics
        Dim p As Pen
        Dim rect As Rectangle
        g = Meform.CreateGraphics
        rect.X = 0
        rect.Y = 0
        rect.Height = Meform.Height - 1
        rect.Width = Meform.Width - 1
        p = New Pen(Rangh, Kolofty)
        g.DrawRectangle(p, rect)
    End Sub
    Public Sub Mdl_Graphic_Line(ByRef Meform As Object, ByVal cColor As Color, ByVal LenPen As Integer, ByVal X1 As Single, ByVal Y1 As Single, ByVal X2 As Single, ByVal Y2 As Single)
        Dim g As System.Drawing.Graphics
        Dim p As Pen
        g = Meform.CreateGraphics
        p = New Pen(cColor, LenPen)
        g.DrawLine(p, X1, Y1, X2, Y2)
    End Sub
    Public Sub Mdl_Graphic_OBJtoOBJ(ByVal sender As Object, ByVal Obj1 As Object, ByVal Obj2 As Object, ByVal Gz_Color As Color, ByVal Gz_Pen As Integer, Optional ByVal Xjame As Double = 0, Optional ByVal Yjame As Double = 0)
        Dim j1, j2 As Object
        ' The signs of j1 and j2 choose the side of the vertical segment that gets the half-pen
        ' offset; Xjame and Yjame shift only Obj2's end.
        j1 = Obj2.left - Obj1.Left + Obj1.Width
        j2 = Obj2.Top + Obj2.Height - Obj1.Top
        Dim X1, Y1, X2, Y2 As Object
        X1 = Obj1.Width / 2 + Obj1.Left
        Y1 = Obj1.Height / 2 + Obj1.Top
        X2 = Obj2.Width / 2 + Obj2.Left + Xjame
        Y2 = Obj2.Height / 2 + Obj2.Top + Yjame
        ' Example: Obj1 at (0,100) sized 50x20 and Obj2 at (200,0) sized 40x30 give j1 = 250 and
        ' j2 = -70, so a line runs from (25,110) to (220,110), then a vertical one goes to y 15.
        ' When both values are zero, this branch and the next both run.
        If j1 >= 0 And j2 <= 0 Then
            Mdl_Graphic_Line(sender, Gz_Color, Gz_Pen, X1, Y1, X2, Y1)
            Mdl_Graphic_Line(sender, Gz_Color, Gz_Pen, X2 - (Gz_Pen / 2), Y1 + (Gz_Pen / 2), X2 - (Gz_Pen / 2), Y2 + (Gz_Pen / 2))
        End If
        If j1 <= 0 And j2 >= 0 Then
            Mdl_Graphic_Line(sender, Gz_Color, Gz_Pen, X1, Y1, X2, Y1)
            Mdl_Graphic_Line(sender, Gz_Color, Gz_Pen, X2 + (Gz_Pen / 2), Y1 + (Gz_Pen / 2), X2 + (Gz_Pen / 2), Y2 + (Gz_Pen / 2))
        End If
        If j1 > 0 And j2 > 0 Then
            Mdl_Graphic_Line(sender, Gz_Color, Gz_Pen, X1, Y1, X2, Y1)
            Mdl_Graphic_Line(sender, Gz_Color, Gz_Pen, X2 - (Gz_Pen / 2), Y1 - (Gz_Pen / 2), X2 - (Gz_Pen / 2), Y2 - (Gz_Pen / 2))
        End If
        If j1 < 0 And j2 < 0 Then
            Mdl_Graphic_Line(sender, Gz_Color, Gz_Pen, X1, Y1, X2, Y1)
            Mdl_Graphic_Line(sender, Gz_Color, Gz_Pen, X2 + (Gz_Pen / 2), Y1 + (Gz_Pen / 2), X2 + (Gz_Pen / 2), Y2 + (Gz_Pen / 2))
        End If
    End Sub
    Public Function MDL_Load_Image(ByVal cData As Object) As Image
        If IsDBNull(cData) = True Then Return Nothing
        Dim xImage As Byte() = cData
        If cData Is Nothing = True Then Return Nothing
        If xImage.Length > 0 Then
            Using ms As New MemoryStream(xImage, True)
                ms.Write(xImage, 0, xImage.Length)
                ' Copying into a new Bitmap makes the result independent of the stream, which the
                ' Using blocks dispose.
                Using Tmp As New Bitmap(ms)
                    Return New Bitmap(Tmp)
                End Using
            End Using
        Else
            Return Nothing
        End If
    End Function
    Public Function MDL_Load_Image(ByVal Meform As Form, ByVal Dir_Pic As String, ByVal Code_Data As Int64) As Image

        Dim myTable As New System.Data.DataTable

        Dim MyTmp As Object
        Dim myimage() As Byte
        Dim ms As MemoryStream
        Dim DirPic As String
        MDL_Load_Image = Nothing
        ' VB treats "" as equal to Nothing, so an empty folder name also returns Nothing.
        If Dir_Pic = Nothing Then Exit Function
        ' Example: Dir_Pic "A" and Code_Data 42 give the prefix followed by A\42.jpg.
        DirPic = Dir_Pic_ & Dir_Pic & "\" & Code_Data & ".jpg"
        ' SINGLE_BLOB returns the whole file as one row with one binary column; doubling single
        ' quotes keeps the path a valid SQL literal.
        If MdlsPoblic.E_Data.Open_Data(Meform, myTable, "Select * FROM OPENROWSET(BULK '" & Replace(DirPic, "'", "''") & "', SINGLE_BLOB) image ", False) = False Then
            MDL_Load_Image = Nothing
            Exit Function
        End If
        If myTable.Rows.Count = 0 Then
            MDL_Load_Image = Nothing
            Exit Function
        End If
        MyTmp = myTable.Rows(0).Item(0)
        myimage = MyTmp
        If MyTmp Is Nothing = True Then Exit Function
        ' An empty blob falls through with the Nothing set at the start.
        If myimage.Length > 0 Then
            ms = New MemoryStream(myimage, True)
            ms.Write(myimage, 0, myimage.Length)
            Dim xBitmap As Image
            Using Tmp As New Bitmap(ms)
                xBitmap = New Bitmap(Tmp)
            End Using
            ms.Close()
            Return xBitmap
        End If

    End Function
End Module

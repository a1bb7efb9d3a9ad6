' Stand-in for the maker's ESH.GIS map (frm_Map, GIS_MAP, GIS_Z_Point). The map server is a plain stand-in: no map
' tiles, the window plots the points it is given on a plain panel (a colour a layer, names and descriptions on
' hover, wheel to zoom) and a click picks a place when the caller asks for one.
Namespace ESH.GIS

    Public Class GIS_Z_Point
        Public Property Latitude As Double
        Public Property Longitude As Double

        Public Sub New()
        End Sub

        Public Sub New(ByVal Latitude As Double, ByVal Longitude As Double)
            Me.Latitude = Latitude
            Me.Longitude = Longitude
        End Sub
    End Class

    ''' <summary>The points to show: rows with Noe_Layer, Name_Layer, Code_Point, Name_Point, Description, Lat, Long;
    ''' Zoom_Location: a place to centre on (may be Nothing).</summary>
    Public Class GIS_MAP
        Friend ReadOnly Tbl_Map As DataTable
        Friend ReadOnly Zoom_Location As GIS_Z_Point

        Public Sub New(ByVal Tbl_Map As DataTable, Optional ByVal Zoom_Location As GIS_Z_Point = Nothing)
            Me.Tbl_Map = If(Tbl_Map, New DataTable)
            Me.Zoom_Location = Zoom_Location
        End Sub
    End Class

    Public Class frm_Map
        Inherits Form

        Private Class Z_Point
            Public Lat, Lng As Double, Layer As Integer, Name, Desc As String
        End Class

        Private ReadOnly E_Error As ESH.Error.ESH_Error
        Private ReadOnly Points As New List(Of Z_Point)
        Private ReadOnly Layers As New CheckedListBox With {.Dock = DockStyle.Right, .Width = 150, .CheckOnClick = True}
        Private ReadOnly Map As New Panel With {.Dock = DockStyle.Fill, .BackColor = Color.FromArgb(235, 240, 230)}
        Private ReadOnly Lbl As New Label With {.Dock = DockStyle.Bottom, .Height = 22, .TextAlign = ContentAlignment.MiddleRight}
        Private ReadOnly Tip As New ToolTip
        Private ReadOnly Btn_Ok As New Button With {.Text = "تایید محل", .Dock = DockStyle.Left, .Width = 90}
        Private Layer_Ids As New List(Of Integer)
        Private C_Lat, C_Lng, Span As Double
        Private Picked As GIS_Z_Point
        Private IS_Pick As Boolean
        Private Shared ReadOnly Colors As Color() = {Color.Red, Color.Blue, Color.Green, Color.DarkOrange, Color.Purple, Color.Brown, Color.Teal, Color.Black}

        Public Sub New(ByVal E_Error As ESH.Error.ESH_Error, ByVal E_Public As ESH.Public.Poblic)
            Me.E_Error = E_Error
            Name = "frm_Map" : Text = "نقشه" : RightToLeft = RightToLeft.Yes : RightToLeftLayout = True
            Size = New Size(900, 620) : StartPosition = FormStartPosition.CenterScreen
            Lbl.Controls.Add(Btn_Ok)
            Controls.AddRange(New Control() {Map, Layers, Lbl})
            GetType(Panel).GetProperty("DoubleBuffered", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).SetValue(Map, True, Nothing)
            AddHandler Map.Paint, AddressOf Map_Paint
            AddHandler Map.MouseClick, AddressOf Map_Click
            AddHandler Map.MouseMove, AddressOf Map_Move
            AddHandler Map.MouseWheel, Sub(s, e)
                                           Span *= If(e.Delta > 0, 0.8, 1.25)
                                           Map.Invalidate()
                                       End Sub
            AddHandler Map.MouseEnter, Sub(s, e) Map.Focus()
            AddHandler Map.Resize, Sub(s, e) Map.Invalidate()
            AddHandler Layers.ItemCheck, Sub(s, e) If IsHandleCreated Then BeginInvoke(New MethodInvoker(AddressOf Map.Invalidate))
            AddHandler Btn_Ok.Click, Sub(s, e) DialogResult = DialogResult.OK
            AddHandler FormClosing, AddressOf frm_Closing
        End Sub

        ''' <summary>The window is kept for the next call: closing it only hides it.</summary>
        Private Sub frm_Closing(ByVal sender As Object, ByVal e As FormClosingEventArgs)
            If e.CloseReason <> CloseReason.UserClosing OrElse Modal Then Exit Sub
            e.Cancel = True
            Hide()
        End Sub

        ''' <summary>Shows the map's points. IS_All: only to look (shown without waiting); otherwise the user picks a
        ''' place (ADD_Location1 gets it, 0,0 when none) around ADD_Location, and True means confirmed.</summary>
        Public Function SET_New(ByVal MapClass As GIS_MAP, ByVal Is_New As Boolean, ByVal IS_All As Boolean,
                                Optional ByRef ADD_Location1 As GIS_Z_Point = Nothing, Optional ByRef ADD_Location As GIS_Z_Point = Nothing) As Boolean
            Points.Clear()
            Layer_Ids = New List(Of Integer)
            Layers.Items.Clear()
            Dim T As DataTable = MapClass.Tbl_Map
            For Each R As DataRow In T.Rows
                If Not T.Columns.Contains("Lat") OrElse IsDBNull(R("Lat")) OrElse IsDBNull(R("Long")) Then Continue For
                Dim P As New Z_Point With {.Lat = CDbl(R("Lat")), .Lng = CDbl(R("Long")), .Layer = CInt(Val(Convert.ToString(R("Noe_Layer")))),
                                           .Name = Convert.ToString(R("Name_Point")), .Desc = If(T.Columns.Contains("Description"), Convert.ToString(R("Description")), "")}
                If Not Layer_Ids.Contains(P.Layer) Then Layer_Ids.Add(P.Layer) : Layers.Items.Add(Convert.ToString(R("Name_Layer")), True)
                Points.Add(P)
            Next
            Picked = If(ADD_Location IsNot Nothing AndAlso ADD_Location.Latitude + ADD_Location.Longitude <> 0, New GIS_Z_Point(ADD_Location.Latitude, ADD_Location.Longitude), Nothing)
            Dim Center As GIS_Z_Point = If(MapClass.Zoom_Location, Picked)
            If Points.Count > 0 Then
                C_Lat = (Points.Min(Function(x) x.Lat) + Points.Max(Function(x) x.Lat)) / 2
                C_Lng = (Points.Min(Function(x) x.Lng) + Points.Max(Function(x) x.Lng)) / 2
                Span = Math.Max(0.01, 1.2 * Math.Max(Points.Max(Function(x) x.Lat) - Points.Min(Function(x) x.Lat), Points.Max(Function(x) x.Lng) - Points.Min(Function(x) x.Lng)))
            Else
                Span = 0.05
            End If
            If Center IsNot Nothing AndAlso Center.Latitude + Center.Longitude <> 0 Then C_Lat = Center.Latitude : C_Lng = Center.Longitude : Span = Math.Min(Span, 0.05)
            IS_Pick = Not IS_All
            Btn_Ok.Visible = IS_Pick
            Lbl.Text = Points.Count & " نقطه" & If(IS_Pick, " - برای انتخاب محل روی نقشه کلیک کنید", "")
            Map.Invalidate()
            If IS_All Then
                Show()
                Activate()
                Return True
            End If
            If Visible Then Hide()
            If ShowDialog() <> DialogResult.OK Then Return False
            ADD_Location1 = If(Picked, New GIS_Z_Point(0, 0))
            Return True
        End Function

        ''' <summary>Screen place of a point (equirectangular around the centre).</summary>
        Private Function Z_Screen(ByVal Lat As Double, ByVal Lng As Double) As PointF
            Dim K As Double = Math.Min(Map.Width, Map.Height) / Span
            Dim CosL As Double = Math.Cos(C_Lat * Math.PI / 180)
            Return New PointF(CSng(Map.Width / 2 + (Lng - C_Lng) * CosL * K), CSng(Map.Height / 2 - (Lat - C_Lat) * K))
        End Function

        Private Sub Map_Paint(ByVal sender As Object, ByVal e As PaintEventArgs)
            Dim G As Graphics = e.Graphics
            G.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            Using F As New Font("Tahoma", 8)
                For Each P In Points
                    Dim Li As Integer = Layer_Ids.IndexOf(P.Layer)
                    If Not Layers.GetItemChecked(Li) Then Continue For
                    Dim S As PointF = Z_Screen(P.Lat, P.Lng)
                    Using B As New SolidBrush(Colors(Li Mod Colors.Length))
                        G.FillEllipse(B, S.X - 5, S.Y - 5, 10, 10)
                        G.DrawString(P.Name, F, B, S.X + 7, S.Y - 7)
                    End Using
                Next
            End Using
            If Picked IsNot Nothing Then
                Dim S As PointF = Z_Screen(Picked.Latitude, Picked.Longitude)
                Using Pn As New Pen(Color.Red, 2)
                    G.DrawLine(Pn, S.X - 8, S.Y - 8, S.X + 8, S.Y + 8)
                    G.DrawLine(Pn, S.X - 8, S.Y + 8, S.X + 8, S.Y - 8)
                End Using
            End If
        End Sub

        Private Function Z_Near(ByVal Loc As Point) As Z_Point
            Return Points.Where(Function(P) Layers.GetItemChecked(Layer_Ids.IndexOf(P.Layer))).
                          FirstOrDefault(Function(P)
                                             Dim S As PointF = Z_Screen(P.Lat, P.Lng)
                                             Return Math.Abs(S.X - Loc.X) < 7 AndAlso Math.Abs(S.Y - Loc.Y) < 7
                                         End Function)
        End Function

        Private Sub Map_Move(ByVal sender As Object, ByVal e As MouseEventArgs)
            Dim P As Z_Point = Z_Near(e.Location)
            Dim Txt As String = If(P Is Nothing, "", P.Name & If(P.Desc <> "", vbCrLf & P.Desc, ""))
            If Tip.GetToolTip(Map) <> Txt Then Tip.SetToolTip(Map, Txt)
        End Sub

        Private Sub Map_Click(ByVal sender As Object, ByVal e As MouseEventArgs)
            If Not IS_Pick Then Exit Sub
            Dim K As Double = Math.Min(Map.Width, Map.Height) / Span
            Picked = New GIS_Z_Point(C_Lat - (e.Y - Map.Height / 2) / K, C_Lng + (e.X - Map.Width / 2) / (K * Math.Cos(C_Lat * Math.PI / 180)))
            Lbl.Text = "محل انتخاب شده: " & Picked.Latitude.ToString("0.000000") & " , " & Picked.Longitude.ToString("0.000000")
            Map.Invalidate()
        End Sub
    End Class

End Namespace

Imports System.Windows.Forms

''' <summary>
''' A bar chart drawn with GDI+: for each label (a month, a kind...) one bar per series, the first label
''' at the right as Persian is read. Charting shows on the desktop the income and the expense of this
''' year's months; MDL_Chart_Load gives it the groups of a report.
''' </summary>
Public Class Z_Chart

    ''' <summary>
    ''' Series take these colours in turn by index, so a fifth series wraps back to SeaGreen (4 Mod
    ''' 4 = 0).
    ''' </summary>
    Private Shared ReadOnly Colors() As Color = {Color.SeaGreen, Color.IndianRed, Color.SteelBlue, Color.Goldenrod}
    Private Titr As String = ""
    Private Series() As String = {}
    Private Labels As New List(Of String)
    Private Values As New List(Of Double())

    Public Sub New()
        InitializeComponent()
        ' With UserPaint and double buffering OnPaint draws the whole control, and ResizeRedraw
        ' repaints it on every resize so the bars follow Width and Height.
        SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint Or ControlStyles.ResizeRedraw, True)
    End Sub

    ''' <summary>The chart's title, its series, its labels and for each label a value of each series.</summary>
    Friend Sub Set_Data(ByVal Titr As String, ByVal Series() As String, ByVal Labels As List(Of String), ByVal Values As List(Of Double()))
        Me.Titr = Titr
        Me.Series = Series
        Me.Labels = Labels
        ' Values must hold one array per label, in the order of Labels, because OnPaint reads
        ' Values(i) for each label i.
        Me.Values = Values
        Invalidate()
    End Sub

    ''' <summary>The donors' aid received and the aid paid to the needy in each month of this year.</summary>
    Public Sub Charting()
        ' The year is the first four characters of the date, e.g. '1403/05/03' gives '1403';
        ' today's Persian date is taken when MeDate is empty.
        Dim Sal As String = Strings.Left(If(String.IsNullOrEmpty(MeDate), E_Date.Mdl_Date_Load(Now), MeDate), 4)
        Dim P As New ESH.Data.Databank.ESH_ParametrCollection
        P.Add("@Sal", SqlDbType.VarChar, Sal)
        Dim DT As New DataTable
        ' The Noe column chooses the series: 0 for aid received (V_K_Komak), 1 for aid paid
        ' (V_M_Komak). Price is summed as bigint so a month's total cannot overflow int. When the
        ' query fails the chart keeps its earlier data.
        If Not E_Data.Open_Data(FindForm(), DT, "SELECT LEFT(Date_Komak, 7) AS Mah, SUM(CAST(Price AS bigint)) AS Price, 0 AS Noe FROM V_K_Komak WHERE LEFT(Date_Komak, 4) = @Sal GROUP BY LEFT(Date_Komak, 7) " &
                                "UNION ALL SELECT LEFT(Date_Komak, 7), SUM(CAST(Price AS bigint)), 1 FROM V_M_Komak WHERE LEFT(Date_Komak, 4) = @Sal GROUP BY LEFT(Date_Komak, 7)", P.Params, False) Then Exit Sub
        Dim xLabels As New List(Of String)
        Dim xValues As New List(Of Double())
        ' Every month gets a label and a pair of zeros, so a month without rows still shows an
        ' empty slot.
        For Mah As Integer = 1 To 12
            xLabels.Add(E_Date.Mdl_Date_Mah(Mah))
            xValues.Add(New Double() {0, 0})
        Next
        For Each Row As DataRow In DT.Rows
            ' Mah is 'yyyy/mm', so characters 6 and 7 are the month: '1403/05' gives 5, which adds
            ' to xValues(4).
            Dim Mah As Integer = CInt(Val(Mid(Convert.ToString(Row("Mah")), 6, 2)))
            If Mah >= 1 AndAlso Mah <= 12 Then xValues(Mah - 1)(CInt(Row("Noe"))) += Val(Convert.ToString(Row("Price")))
        Next
        Set_Data("کمکهای دریافتی و پرداختی سال " & Sal, New String() {"کمکهای دریافتی", "کمکهای پرداختی"}, xLabels, xValues)
        Visible = True
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        Dim G As Graphics = e.Graphics
        Dim H_Text As Single = G.MeasureString("1", Font).Height
        Using SF As New StringFormat With {.Alignment = StringAlignment.Center, .Trimming = StringTrimming.EllipsisCharacter, .FormatFlags = StringFormatFlags.NoWrap}
            G.DrawString(Titr, Font, Brushes.Black, New RectangleF(0, 0, Width, H_Text), SF)
            ' The legend, from the right.
            Dim X_Legend As Single = Width - 10
            For s As Integer = 0 To Series.Length - 1
                Dim W As Single = G.MeasureString(Series(s), Font).Width
                Using B As New SolidBrush(Colors(s Mod Colors.Length))
                    G.FillRectangle(B, X_Legend - 12, H_Text + 4, 10, 10)
                End Using
                G.DrawString(Series(s), Font, Brushes.Black, X_Legend - 16 - W, H_Text)
                X_Legend -= W + 30
            Next
            ' The title and legend are drawn even when there is nothing to chart.
            If Labels.Count = 0 Then Exit Sub
            ' Max starts at 1, so all-zero data does not divide by zero; bar heights are scaled to
            ' the largest value.
            Dim Max As Double = 1
            For Each V As Double() In Values
                For Each x As Double In V
                    Max = Math.Max(Max, x)
                Next
            Next
            ' Two text lines are kept above the bars for the title and legend, and one below for
            ' the labels.
            Dim Area As New RectangleF(10, H_Text * 2 + 4, Width - 20, Height - H_Text * 3 - 8)
            If Area.Height <= 0 Then Exit Sub
            G.DrawString(E_Public.Mdl_Price_Format(Max), Font, Brushes.Gray, Area.Left, H_Text)
            ' Each label gets an equal slot and its bars share 80% of it: a 400-pixel area with 12
            ' labels gives 33.3-pixel slots, and two series give bars about 13.3 pixels wide.
            Dim Slot As Single = Area.Width / Labels.Count
            Dim Bar As Single = Slot * 0.8F / Math.Max(Series.Length, 1)
            For i As Integer = 0 To Labels.Count - 1
                ' Label i sits i+1 slots left of the right edge, so the first month is the
                ' rightmost.
                Dim X As Single = Area.Right - (i + 1) * Slot
                For s As Integer = 0 To Math.Min(Series.Length, Values(i).Length) - 1
                    ' A negative value is drawn with zero height.
                    Dim H As Single = CSng(Math.Max(Values(i)(s), 0) / Max * Area.Height)
                    Using B As New SolidBrush(Colors(s Mod Colors.Length))
                        G.FillRectangle(B, X + Slot * 0.1F + s * Bar, Area.Bottom - H, Math.Max(Bar - 1, 1), H)
                    End Using
                Next
                G.DrawString(Labels(i), Font, Brushes.Black, New RectangleF(X, Area.Bottom + 2, Slot, H_Text), SF)
            Next
            G.DrawLine(Pens.Gray, Area.Left, Area.Bottom, Area.Right, Area.Bottom)
        End Using
    End Sub

End Class

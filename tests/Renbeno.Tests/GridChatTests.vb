Imports System.Data
Imports ESH.Tools
Imports Janus.Windows.GridEX
Imports Telerik.WinControls.UI
Imports Xunit

''' <summary>
''' DisableParallelization keeps this collection from running alongside other collections.
''' </summary>
<CollectionDefinition("UI", DisableParallelization:=True)>
Public Class UICollection
End Class

''' <summary>The MSH grid as the reports set it up, and the chat of Frm_Android_Chat.</summary>
<Collection("UI")>
Public Class GridChatTests

    ''' <summary>A warehouse card as Frm_Prv.SMA_S_Anbar_Kartex shows it: in/out counts and amounts, running balances.</summary>
    Private Shared Function Kartex() As DataTable
        Dim T As New DataTable
        For Each N In {"ردیف", "تاریخ", "شرح", "مانده قبل", "وارده", "صادره", "مانده", "وارده ریالی", "صادره ریالی", "مانده ریالی"}
            ' Date and description are text, and every other column is Long so it can be summed.
            T.Columns.Add(N, If(N = "تاریخ" Or N = "شرح", GetType(String), GetType(Long)))
        Next
        ' Balances run 0+10=10, then 10−14=−4, then −4+6=2; in money, 1000000−1400000=−400000,
        ' then +600000=200000. Only the second row goes negative.
        T.Rows.Add(1, "1403/01/05", "رسید", 0, 10, 0, 10, 1000000, 0, 1000000)
        T.Rows.Add(2, "1403/01/09", "حواله", 10, 0, 14, -4, 0, 1400000, -400000)
        T.Rows.Add(3, "1403/02/01", "رسید", -4, 6, 0, 2, 600000, 0, 200000)
        Return T
    End Function

    Private Shared Function Total(ByVal MSH As ESHDataGridView, ByVal Col As Integer) As Object
        ' Totals live in row 0 of the child grid named "TotalRow".
        Return CType(MSH.Grid.Controls("TotalRow"), DataGridView).Rows(0).Cells(Col).Value
    End Function

    <Fact>
    Public Sub Report_Sums_Money_Columns_And_Styles_Negative_Balances()
        Using F As New Form, MSH As New ESHDataGridView
            F.Controls.Add(MSH)
            ' By the asserts below, column 4 totals 10+0+6=16, column 8 totals 1400000, and
            ' running-balance column 6 gets no total.
            MSH.Initialize("", True, "4,7", "5,8", "", -1, Kartex(), "3,6,9")
            ' Only the row at index 1 (−4 and −400000) meets LessThan 0 and turns red.
            MSH.Row_Style(6, ConditionOperator.LessThan, 0, 0, 6, Color.Red, Nothing)
            MSH.Row_Style(9, ConditionOperator.LessThan, 0, 0, 9, Color.Red, Nothing)
            MSH.Format_Number(6, "Titr", CType(0, AggregateFunction), Nothing)
            MSH.Format_Number(9, "Titr", CType(0, AggregateFunction), Nothing)

            Assert.Equal(3, MSH.RowCount)
            Assert.Equal(16D, Total(MSH, 4))
            Assert.Equal(1400000D, Total(MSH, 8))
            Assert.Null(Total(MSH, 6))                              ' a running balance is not summed
            Assert.Equal("#,##0", MSH.Columns(7).FormatString)
            Dim V = MSH.Grid.View
            Assert.Equal(Color.Red, V.Rows(1).DefaultCellStyle.BackColor)
            Assert.True(V.Rows(0).DefaultCellStyle.BackColor.IsEmpty)
            Assert.True(V.Rows(2).DefaultCellStyle.BackColor.IsEmpty)

            ' A fore colour only (SMA_S_Maly_All), and a count where SMA_K_Havale_Kala sums column 6.
            MSH.Row_Style(9, ConditionOperator.GreaterThan, 0, 0, 9, Nothing, Color.Blue)
            ' Column 9 is above 0 in rows 0 and 2, and row 1 keeps its red back colour.
            Assert.Equal(Color.Blue, V.Rows(0).DefaultCellStyle.ForeColor)
            Assert.Equal(Color.Red, V.Rows(1).DefaultCellStyle.BackColor)
            MSH.Format_Number(6, "Titr", CType(2, AggregateFunction), Nothing)
            ' 10 + (−4) + 2 = 8, the sum of column 6.
            Assert.Equal(8D, Total(MSH, 6))

            ' A combo in the filter row (SMA_Users) lists the column's values; choosing one filters the
            ' rows, and the totals follow.
            MSH.Grid.FilterRow.Cells(2).Column.FilterEditType = CType(3, FilterEditType)
            Dim FR = CType(MSH.Grid.Controls("FilterRow"), DataGridView)
            Dim Combo = CType(FR.Columns(2), DataGridViewComboBoxColumn)
            ' The combo lists an empty item and then each distinct description once.
            Assert.Equal({"", "حواله", "رسید"}, Combo.Items.Cast(Of String).ToArray())
            FR.Rows(0).Cells(2).Value = "رسید"
            ' Filtering on رسید keeps rows 0 and 2: column 4 gives 10+6=16 and column 5 gives 0.
            Assert.Equal(2, MSH.RowCount)
            Assert.Equal(16D, Total(MSH, 4))
            Assert.Equal(0D, Total(MSH, 5))
            ' The empty value clears the filter, and all three rows return.
            FR.Rows(0).Cells(2).Value = ""
            Assert.Equal(3, MSH.RowCount)
        End Using
    End Sub

    <Fact>
    Public Sub CheckBox_Column_Selects_Rows_For_GetCheckedInGrid()
        Using F As New Form, MSH As New ESHDataGridView
            F.Controls.Add(MSH)
            Dim T As New DataTable
            T.Columns.Add("انتخاب", GetType(Integer)) : T.Columns.Add("رسید", GetType(Long)) : T.Columns.Add("مبلغ", GetType(Long))
            T.Rows.Add(0, 11, 500) : T.Rows.Add(1, 12, 700) : T.Rows.Add(1, 13, 900)
            MSH.Initialize("", True, "2", "", "", 1, T, "")
            MSH.Columns(0).ColumnType = ColumnType.CheckBox
            MSH.ReadOnly(0) = False
            MSH.Columns(0).ActAsSelector = True
            Assert.IsType(Of DataGridViewCheckBoxColumn)(MSH.Grid.View.Columns(0))
            Dim N As Long
            ' Rows 2 and 3 carry 1 in the selector, so their codes join as "12,13" and N becomes
            ' 2. Their amounts give 700 + 900 = 1600.
            Assert.Equal("12,13", MSH.GetCheckedInGrid("رسید", N))
            Assert.Equal(2L, N)
            Assert.Equal(1600.0, MSH.GetCheckedInGrid_SUM("مبلغ", N))
            ' Row 2 is the third row, whose code is 13.
            MSH.Grid.Row = 2
            Assert.Equal(13L, MSH.CurrentValue("رسید"))
            Assert.Equal(13L, MSH.CurrentDataRow(1))
        End Using
    End Sub

    <Fact>
    Public Sub Chat_Send_Raises_SendMessage_With_The_Typed_Text()
        Using F As New Form With {.RightToLeft = RightToLeft.Yes}, Chat As New RadChat With {.Dock = DockStyle.Fill}
            F.Controls.Add(Chat)
            Dim Me_ As New Author(Nothing, "کارشناس"), Other As New Author(Nothing, "کاربر", 7)
            Chat.Author = Me_
            ' The sent message is stamped well after this date, which is why it gets a separator.
            Chat.AddMessage(New ChatTextMessage("سلام", Other, New Date(2024, 5, 1, 9, 0, 0)))
            Dim Sent As ChatTextMessage = Nothing
            AddHandler Chat.SendMessage, Sub(s, e) Sent = TryCast(e.Message, ChatTextMessage)
            ' Shown so that the chat's child controls exist before Controls.Find looks for them.
            F.Show()
            Dim Box = CType(Chat.Controls.Find("Message_Text", True).Single, System.Windows.Forms.TextBox)
            Box.Text = "رسید شما صادر شد"
            CType(Chat.Controls.Find("Send", True).Single, System.Windows.Forms.Button).PerformClick()

            Assert.NotNull(Sent)
            Assert.Equal("رسید شما صادر شد", Sent.Message)
            Assert.Same(Me_, Sent.Author)
            Assert.Equal("", Box.Text)
            Dim Items = Chat.ChatElement.MessagesViewElement.Items
            Assert.Equal(2, Items.Count)
            Assert.Same(Sent, Items(1).Message)
            Assert.True(Items(1).Separator)                       ' more than a day after the first one
            Dim Shown = Chat.Controls.Find("Messages", True).Single
            Assert.Contains(Shown.Controls.Cast(Of Control), Function(c) Object.Equals(c.Tag, Items(1)))
            ' Clearing the items also removes their controls from Messages.
            Items.Clear()
            Assert.Equal(0, Shown.Controls.Count)
        End Using
    End Sub

End Class

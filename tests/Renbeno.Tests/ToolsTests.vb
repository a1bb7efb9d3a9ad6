Imports ESH.Data
Imports ESH.Error
Imports ESH.Public
Imports ESH.Tools
Imports Xunit

''' <summary>The rules of the core input controls of ESH.Tools and of the list search (Find_Object), driven without a window.
''' In the Database collection: the messages they give are answered through ESH_Error.AutoAnswer, which those tests set too.</summary>
<Collection("Database")>
Public Class ToolsTests
    Implements IDisposable

    ''' <summary>A Textbox the test types into: each key goes through the control's own key handling, then lands as the native box would put it.</summary>
    Private Class Typed_Textbox
        Inherits ESH.Tools.Textbox
        Public Sub Type(ByVal Keys As String)
            For Each c As Char In Keys
                Dim e As New KeyPressEventArgs(c)
                OnKeyPress(e)
                If Not e.Handled Then SelectedText = e.KeyChar
            Next
        End Sub
    End Class

    Public Sub New()
        ESH_Error.AutoAnswer = Function(m) DialogResult.OK
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ESH_Error.AutoAnswer = Nothing
    End Sub

    Private Shared Function Typed(ByVal Noe As ESH.Tools.Textbox.Noe_Text, ByVal Keys As String) As Typed_Textbox
        Dim T As New Typed_Textbox With {.IS_Number = Noe}
        T.Type(Keys)
        Return T
    End Function

    <Fact>
    Public Sub Textbox_TakesOnlyWhatItsKindAllows_AndGivesTheValueTyped()
        ' Whole numbers: digits only, Persian digits typed as Latin; the value is a Long.
        Dim N As Typed_Textbox = Typed(ESH.Tools.Textbox.Noe_Text.Int, "12a۳.4-")
        Assert.Equal("1234", N.Text)
        Assert.Equal(1234L, N.Z_Val)
        Assert.Equal(1234L, N.Value)
        Assert.Equal(0L, Typed(ESH.Tools.Textbox.Noe_Text.Number, "").Z_Val)
        ' Decimals: one decimal point (the Persian separator too); the value is a Decimal.
        Dim A As Typed_Textbox = Typed(ESH.Tools.Textbox.Noe_Text.Money, "12.5" & ChrW(&H66B) & "3")
        Assert.Equal("12.53", A.Text)
        Assert.Equal(12.53D, A.Z_Val_Ashar)
        Assert.Equal(12.53D, A.Value)
        ' Phone numbers: digits, kept as text with the leading zero.
        Dim P As Typed_Textbox = Typed(ESH.Tools.Textbox.Noe_Text.Cellphone, "0912-345 ۶")
        Assert.Equal("09123456", P.Z_Val)
        ' Text: anything, trimmed for saving.
        Assert.Equal("نام ۱۲ 'x'", Typed(ESH.Tools.Textbox.Noe_Text.Matn, "نام ۱۲ 'x' ").Z_Val)
        ' The forms' many names for the four kinds; the designers' CType(1S, ...) is a number box.
        Assert.Equal(ESH.Tools.Textbox.Noe_Text.Number, CType(1S, ESH.Tools.Textbox.Noe_Text))
        Assert.Equal(ESH.Tools.Textbox.Noe_Text.Text, CType(0S, ESH.Tools.Textbox.Noe_Text))
        Assert.Equal(ESH.Tools.Textbox.Noe_Text.Ashar, ESH.Tools.Textbox.Noe_Text.Number_Ashar)
        Assert.Equal(ESH.Tools.Textbox.Noe_Text.Number, ESH.Tools.Textbox.Noe_Text.Z_Long)
    End Sub

    <Fact>
    Public Sub Textbox_ValueEnterClearAndRequired()
        ' The designers set Value = 0 on empty and on "0" number boxes: neither changes.
        Dim N As New ESH.Tools.Textbox With {.IS_Number = ESH.Tools.Textbox.Noe_Text.Number}
        N.Value = CType(0, Long)
        Assert.Equal("", N.Text)
        N.Text = "0" : N.Value = CType(0, Long)
        Assert.Equal("0", N.Text)
        N.Value = True                          ' a bit column
        Assert.Equal("1", N.Text)
        N.Value = DBNull.Value
        Assert.Equal("0", N.Text)
        ' Enter raises Z_Keylost; a required empty field keeps it.
        Dim Told As Integer
        Dim T As New Typed_Textbox With {.IS_Validate = True}
        AddHandler T.Z_Keylost, Sub(s, e) Told += 1
        T.Type(vbCr)
        Assert.Equal(0, Told)
        T.Type("x" & vbCr)
        Assert.Equal(1, Told)
        Assert.Equal("x", T.Text)
        ' Clear keeps an IS_No_Clear field; Check_Validate refuses an empty one, named by its label.
        Dim Kept As New ESH.Tools.Textbox With {.Text = "SQL", .IS_No_Clear = True}
        Kept.Clear() : T.Clear()
        Assert.Equal("SQL", Kept.Text)
        Assert.Equal("", T.Text)
        Dim Panel As New Panel
        Panel.Controls.Add(New Label With {.Text = "عنوان:", .Location = New Point(210, 10), .Size = New Size(50, 29)})
        Panel.Controls.Add(New Label With {.Text = "کد:", .Location = New Point(210, 60), .Size = New Size(50, 29)})
        T.Location = New Point(10, 10) : T.Size = New Size(195, 29)
        Panel.Controls.Add(T)
        Assert.False(T.Check_Validate(Nothing))
        Assert.Equal("لطفا عنوان را وارد کنید", ESH_Error.Last_Message)
        Assert.True(Kept.Check_Validate())
    End Sub

    <Fact>
    Public Sub Z_Price_GroupsDigits_SaysTheAmountInWords_AndTellsOfChanges()
        Dim Z As New ESH.Tools.Z_Price With {.Name = "Z_Price"}
        Dim Changes As Integer
        AddHandler Z.Z_Change, Sub(s, e) Changes += 1
        Z.z_Price = 1250000
        Assert.Equal("1,250,000", Z.Text)
        Assert.Equal("یک میلیون و دویست و پنجاه هزار ریال", Z.z_Horof)
        Assert.Equal("یک میلیون و دویست و پنجاه هزار", Z.get_z_Horof(Adad_To_Harf.Exchange.Meghdar_Avalie))
        Assert.Equal(Z.z_Horof(), Z.get_z_Horof())
        Z.Value = 1250000
        Assert.Equal(1, Changes)                 ' the same amount again is no change
        Z.Text = "2,000"
        Assert.Equal(2000.0, Z.z_Price)
        Z.z_Price = -500                         ' a balance set by the program
        Assert.Equal("-500", Z.Text)
        Assert.True(Z.Check_Validate())
        Z.Clear()
        Assert.Equal("0", Z.Text)
        Assert.Equal(4, Changes)
        Assert.True(Z.Check_Validate())
        Assert.False(Z.Check_Validate(Nothing, True))    ' a zero amount is refused when asked
        Assert.Equal("لطفا Z_Price را وارد کنید", ESH_Error.Last_Message)
    End Sub

    <Fact>
    Public Sub ComboBox_ValueIsTheChosenIndex_CheckboxGivesOneOrZero()
        Dim C As New ESH.Tools.ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
        C.Items.AddRange(New Object() {"1 - شماره گذاری خودکار", "2 - شماره گذاری دستی", "3 - بدون تغییر"})
        C.Value = -1
        Assert.Equal(-1, C.Value)
        Assert.False(C.Check_Validate(Nothing))
        C.SelectedItem = "3 - بدون تغییر"
        Assert.Equal(2, C.Value)
        C.Value = CByte(1)                        ' a tinyint column
        Assert.Equal("2 - شماره گذاری دستی", C.SelectedItem)
        C.Value = 7
        Assert.Equal(-1, C.SelectedIndex)
        C.Value = DBNull.Value
        Assert.Equal(-1, C.Value)
        C.SelectedIndex = 0
        Assert.True(C.Check_Validate(Nothing))
        Dim B As New ESH.Tools.Checkbox With {.Text = "مانده حساب"}
        Assert.Equal(0, B.Check_Val)
        Assert.False(B.Check_Validate(Nothing))
        Assert.Equal("لطفا مانده حساب را انتخاب کنید", ESH_Error.Last_Message)
        B.Checked = True
        Assert.Equal(1, B.Check_Val)
        Assert.True(B.Check_Validate(Nothing))
    End Sub

    <Fact>
    Public Sub Z_Time_JoinsThePersianDateAndTheTime()
        Dim Z As New ESH.Tools.Z_Time
        Z.L_Data(New Date(2000, 1, 1, 9, 5, 0))
        Assert.Equal(New Date(2024, 3, 20, 9, 5, 0), Z.Save_Data("1403/01/01"))
        Assert.Equal(Today.AddHours(9).AddMinutes(5), Z.Save_Data(""))
    End Sub

    ''' <summary>A Frm_MSH-like list of branches: code, name, city (a base-list code), hidden notes.</summary>
    Private Shared Function Branches() As Find_Object
        Dim F As New Find_Object
        F.New_List("Code_Shobe", "کد", Find_Object.Noe_Object.Num, -1, True)
        F.New_List("Name_Shobe", "نام شعبه", Find_Object.Noe_Object.Txt, -1, True)
        F.New_List("S_Shobe.Code_SL_City", "شهر", Find_Object.Noe_Object.Link, -1, True)   ' a list naming base-list codes as links
        F.New_List("Matn_Shobe", "توضیحات", Find_Object.Noe_Object.Txt, , False)
        F.New_List("Code_Shobe", "کد", Find_Object.Noe_Object.Num)                       ' listed again on a reload
        Return F
    End Function

    <Fact>
    Public Sub Find_Object_BuildsTheSelectListAndTheFilterOfTheChosenColumn()
        Dim F As Find_Object = Branches()
        Assert.Equal(" Code_Shobe AS [کد], Name_Shobe AS [نام شعبه], dbo.Get_Child(S_Shobe.Code_SL_City) AS [شهر]", F.Select_SQL())
        Assert.Equal("70,150,120", F.Resize_Grid)
        Assert.Equal("", F.Find_SQL("  "))
        F.Activ_Item = 0
        Assert.Equal(" AND (Code_Shobe) = 12", F.Find_SQL("۱۲"))
        Assert.Equal(" AND 1 = 0", F.Find_SQL("abc"))
        F.Activ_Item = 1
        Assert.Equal(" AND (Name_Shobe) LIKE N'%مرکز ''ب''%'", F.Find_SQL("مرکز 'ب'"))
        Assert.Equal(" AND (Name_Shobe) LIKE N'%100\%%' ESCAPE '\'", F.Find_SQL("100%"))
        F.Activ_Item = 2
        Assert.Equal(" AND (dbo.Get_Child(S_Shobe.Code_SL_City)) LIKE N'%تهران%'", F.Find_SQL("تهران"))
        F.Activ_Item = 3
        Assert.Equal(" AND (Matn_Shobe) LIKE N'%x%'", F.Find_SQL("x"))
        ' Dates match from their beginning; amounts ignore digit grouping.
        Dim D As New Find_Object
        D.New_List("Date_STG", "تاریخ", Find_Object.Noe_Object.Dat)
        D.New_List("Price", "مبلغ", Find_Object.Noe_Object.Curr)
        Assert.Equal(" AND (Date_STG) LIKE N'1403/05%'", D.Find_SQL("1403/05"))
        D.Activ_Item = 1
        Assert.Equal(" AND (Price) = 1250000", D.Find_SQL("1,250,000"))
        ' While IS_Not_First the list stays as it is; Clear starts it anew.
        D.IS_Not_First = True
        D.New_List("Matn", "توضیحات")
        D.New_List_Custome("Tel AS [تلفن]")
        Assert.Equal("90,110", D.Resize_Grid)
        D.IS_Not_First = False : D.Clear()
        ' A table's own columns: "expression AS [caption]" items.
        D.New_List_Custome("dbo.Get_ADD(ADD_Code, ADD_Desc, 0, 0) AS [آدرس], Tel1_Shobe, Name_Rais as 'رئیس'")
        Assert.Equal(" dbo.Get_ADD(ADD_Code, ADD_Desc, 0, 0) AS [آدرس], Tel1_Shobe AS [Tel1_Shobe], Name_Rais AS [رئیس]", D.Select_SQL())
        D.New_List_Custome(DBNull.Value)
        ' The find combo lists every column and keeps the chosen one.
        Dim C As New System.Windows.Forms.ComboBox
        F.Activ_Item = 1
        F.Fill_Find(C)
        Assert.Equal(4, C.Items.Count)
        Assert.Equal("نام شعبه", C.SelectedItem)
        Assert.Equal(1, F.Activ_Item)
    End Sub

    <Fact>
    Public Sub Find_Object_FilterRunsOnTheProgramsDatabase()
        Dim E_Public As New Poblic(Color.White, Color.LightGray)
        Dim E_Data As New Databank("ESH_Renbeno", "sa", "<DB_PASSWORD>", E_Public, New ESH_Error(E_Public, ""), 300, False)
        Harness.WriteServerSetting()
        Assert.True(E_Data.Dir_Server(-1))
        Assert.True(E_Data.Database_Open("ESH_Renbeno", "ESH_Renbeno", "\", True, Nothing))
        Dim Run = Sub(Sql As String, Code As Integer, Name As String)
                      Dim P As New Databank.ESH_ParametrCollection
                      P.Add("@Code", SqlDbType.Int, Code, False, 0)
                      P.Add("@Name", SqlDbType.NVarChar, Name, False, 0)
                      Assert.True(E_Data.ExecuteNonquery(Nothing, Sql, CommandType.Text, P.Params, False))
                  End Sub
        Try
            Run("INSERT INTO ST_Child (Code_ST_Child, Name_ST_Child, Code_ST_GH) VALUES (@Code, @Name, 0)", 90001, "تهران")
            Run("INSERT INTO S_Shobe (Code_Shobe, Name_Shobe, Code_SL_City, BGN) VALUES (@Code, @Name, 90001, 1)", 9001, "شعبه 'شمال' 100%")
            Run("INSERT INTO S_Shobe (Code_Shobe, Name_Shobe, Code_SL_City, BGN) VALUES (@Code, @Name, 0, 1)", 9002, "شعبه جنوب")
            Dim F As Find_Object = Branches()
            Dim Rows = Function(Item As Integer, Text As String) As String
                           F.Activ_Item = Item
                           Dim DT As New DataTable
                           Assert.True(E_Data.Open_Data(Nothing, DT, "SELECT" & F.Select_SQL() & " FROM S_Shobe WHERE Code_Shobe > 9000" & F.Find_SQL(Text) & " ORDER BY Code_Shobe", False))
                           Return String.Join(";", DT.Rows.Cast(Of DataRow).Select(Function(R) R("کد") & "|" & R("شهر").ToString))
                       End Function
            Assert.Equal("9001|تهران;9002|", Rows(1, ""))
            Assert.Equal("9002|", Rows(0, "9002"))
            Assert.Equal("9001|تهران", Rows(1, "'شمال'"))
            Assert.Equal("9001|تهران", Rows(1, "100%"))
            Assert.Equal("", Rows(1, "10_%"))
            Assert.Equal("9001|تهران", Rows(2, "تهر"))
            Assert.Equal("", Rows(0, "شمال"))
        Finally
            E_Data.ExecuteNonquery(Nothing, "DELETE FROM S_Shobe WHERE Code_Shobe IN (9001, 9002)", CommandType.Text, Nothing, False)
            E_Data.ExecuteNonquery(Nothing, "DELETE FROM ST_Child WHERE Code_ST_Child = 90001", CommandType.Text, Nothing, False)
        End Try
    End Sub

End Class

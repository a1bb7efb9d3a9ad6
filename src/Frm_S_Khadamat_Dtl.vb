' Edits one detail row of a services table whose name and row key come from the caller, keeps unit
' price, discount, quantity and total in step as the user types, and writes the row back. The
' constructor stores the caller form, the key and the table name. Load calls L_Data when the key
' is positive. CmdSave_Click validates the input and checks for duplicate serials, then Save_Data
' writes the row, clears the form through Empty and calls SMA on the caller. TableCode is also the
' mode switch: positive means UPDATE and zero means INSERT.
Imports ESH.Public
Imports ESH.Data
Imports ESH.Tools
Imports ESH.Error
Public Class Frm_S_Khadamat_Dtl
#Region "Tanzimat Avalie"

    Private TableCode As Int64
    Private TableName As String

    ''' <summary>
    ''' Held as Object, so the later Meform.SMA() call is late-bound and is resolved only at run
    ''' time.
    ''' </summary>
    Private Meform As Object

    ''' <summary>
    ''' TableName is concatenated directly into the SQL text built in L_Data and Save_Data.
    ''' </summary>
    Public Sub New(ByVal Meform As System.Windows.Forms.Form, ByVal TableCode As Int64, ByVal TableName As String)
        Me.Meform = Meform
        Me.TableCode = TableCode
        Me.TableName = TableName
        InitializeComponent()

    End Sub
    Private EditMode As Boolean = False
    Private Sub Frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblHorof.Text = Nothing
        lblVahed.Text = Nothing

        'تنظیمات اولیه فرم
        If TableCode > 0 Then
            L_Data()
        End If

    End Sub

#End Region




    ''' <summary>
    ''' محاسبه مقدار هر واحد
    ''' </summary>
    ''' <param name="Sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Price_Jame_Z_Change(ByVal Sender As Object, ByVal e As System.EventArgs) Handles Price_Jame.Z_KeyPress
        ' A quantity of zero or non-numeric text would divide by zero, so the unit price is left
        ' unchanged.
        If Val(txtNUM.Text) = 0 Then Exit Sub
        ' Inverse of the total formula. For example, total 1000, quantity 4 and discount 50 give
        ' 1000/4 + 50 = 300 as the unit price.
        Price_Vahed.z_Price = Math.Round(Price_Jame.z_Price / Val(txtNUM.Text) + Price_Takhfif.z_Price)
    End Sub

    Private Sub Price_Vahed_Z_Change(ByVal Sender As Object, ByVal e As System.EventArgs) Handles Price_Vahed.Z_Change, Price_Takhfif.Z_Change
        ' The amount-in-words label follows only the unit price. A discount change just recomputes
        ' the total.
        If Sender.name = Price_Vahed.Name Then lblHorof.Text = Price_Vahed.z_Horof
        ' Total is (unit − discount) × quantity, rounded. For example, (300 − 50) × 4 = 1000.
        Price_Jame.z_Price = Math.Round((Price_Vahed.z_Price - Price_Takhfif.z_Price) * Val(txtNUM.Text))

    End Sub

    Private Sub txtNUM_TextChanged(sender As Object, e As System.EventArgs) Handles txtNUM.TextChanged
        ' Passes Price_Vahed as the sender so that a quantity change also refreshes the words
        ' label.
        Price_Vahed_Z_Change(Price_Vahed, e)
    End Sub


    ''' <summary>
    ''' در لیست انتخاب شد
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Z_S_Kala_Z_Change(ByVal sender As Object) Handles Z_KH_DTL.Z_Change
        Dim Price As Long
        ' The first column becomes the unit label. Price is passed in to receive the list price
        ' that the next line uses.
        lblVahed.Text = E_Data.Find_Dual_Data(Me, "Select dbo.Get_Child(Code_SL_Vahed) ,Price_KHDS From S_Khadamat_List Where Code_KHDS = " & Val(Z_KH_DTL.ID), Price)
        ' The list price is copied only when no unit price has been entered or loaded yet.
        If Price_Vahed.z_Price = 0 Then Price_Vahed.z_Price = Price
        If txtSharh.Text = Nothing Then txtSharh.Text = Z_KH_DTL.Text


    End Sub

#Region "Sabt Bargh Asli"

    ''' <summary>
    ''' بارگیری داده ها بر روی کادر متنی 
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub L_Data()
        On Error GoTo Err_
        Dim tmp As New DataTable

        ' A failed query or an empty result exits silently, so EditMode stays False.
        If Not E_Data.Open_Data(Me, tmp, "Select Code_KHDS,Sharh,Num_KH,Price,SN_KHS,SN2_KHS,Takhfif from " & TableName & " Where ID_KH = " & TableCode) Then Exit Sub
        With tmp
            If .Rows.Count = 0 Then
                Exit Sub
            End If
            EditMode = True
            Z_KH_DTL.ID = Val(.Rows(0).Item("Code_KHDS").ToString)
            txtSharh.Text = .Rows(0).Item("Sharh").ToString
            txtNUM.Text = Val(.Rows(0).Item("Num_KH"))

            Price_Vahed.z_Price = Val(.Rows(0).Item("Price"))
            Price_Takhfif.z_Price = Val(.Rows(0).Item("Takhfif"))
            ' Called directly because the values set in code are then used to compute the total
            ' and the words label.
            Price_Vahed_Z_Change(Price_Vahed, Nothing)

            txtFild1.Text = .Rows(0).Item("SN_KHS").ToString
            txtFild2.Text = .Rows(0).Item("SN2_KHS").ToString

        End With
        Exit Sub
Err_:
        ' Any run-time error in the load is reported with a tag built from the form caption.
        E_Error.Error_Box(Err, Me, "L_Data_" & Me.Text)
    End Sub

#End Region
#Region "Sabt Data According DB"
    Private Function Save_Data() As Boolean
        Dim SQL As String = Nothing

        ' A positive key updates the row matched by @STID, and zero builds an INSERT.
        Select Case TableCode
            Case Is > 0
                SQL = "UPDATE " & TableName & " SET Code_KHDS=@Code_KHDS,Sharh=@Sharh,Num_KH=@Num_KH,Price=@Price,Takhfif=@Takhfif,SN_KHS=@SN_KHS,SN2_KHS=@SN2_KHS WHERE ID_KH = @STID "

            Case 0
                SQL = "INSERT INTO " & TableName & "("
                SQL += "Code_KHDS,Sharh,Num_KH,Price,Takhfif,SN_KHS,SN2_KHS"
                SQL += ") Values ("
                SQL += "@Code_KHDS,@Sharh,@Num_KH,@Price,@Takhfif,@SN_KHS,@SN2_KHS"
                SQL += ")"
        End Select

        Dim params As New Databank.ESH_ParametrCollection
        ' @STID is always added, but only the UPDATE text refers to it.
        params.Add("@STID", SqlDbType.SmallInt, TableCode)

        params.Add("@Code_KHDS", SqlDbType.SmallInt, Val(Z_KH_DTL.ID))
        params.Add("@Sharh", SqlDbType.VarChar, txtSharh.Text.Trim)
        params.Add("@Num_KH", SqlDbType.Money, txtNUM.Z_Val)
        params.Add("@Price", SqlDbType.Int, Price_Vahed.z_Price)
        params.Add("@Takhfif", SqlDbType.Int, Price_Takhfif.z_Price)

        params.Add("@SN_KHS", SqlDbType.VarChar, txtFild1.Text)
        params.Add("@SN2_KHS", SqlDbType.VarChar, txtFild2.Text)

        ' On success the form is cleared and the caller is told through SMA. On failure the
        ' entered values stay for another try.
        If E_Data.ExecuteNonquery(Me, SQL, CommandType.Text, params.Params) Then
            Call Empty()
            Meform.SMA()
            Return True
        Else
            Return False
        End If
    End Function

    Private Sub Empty()
        With Me
            Z_KH_DTL.Clear()
            txtSharh.Clear()
            txtNUM.Clear()
            lblHorof.Text = ""
            lblVahed.Text = ""
            txtFild1.Clear()
            txtFild2.Clear()
            Price_Vahed.Clear()
            Price_Takhfif.Clear()
            Price_Jame.Clear()
            ' Resetting the key means the next save from this form inserts a new row.
            TableCode = 0
            EditMode = False
        End With
    End Sub

#End Region
#Region "Ghid Haye Forms"
    Public Overloads Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        ' Checks run in order: service chosen, quantity above zero, unit price above zero. The
        ' first failure stops the save.
        If Z_KH_DTL.Text = "" Then
            E_Error.EmptyError(Z_KH_DTL, Z_KH_DTL.Caption)
            Exit Sub

            'عدم ذخیره رشته خالی در غیر این صورت باعث خطا در موقع انتخاب و خواندن کنترل زد شدهدر فرم دیالوگ میشود
        ElseIf Val(txtNUM.Text) <= 0 Then
            E_Error.EmptyError(txtNUM, " مقدار")
            Exit Sub
        ElseIf Price_Vahed.z_Price <= 0 Then
            E_Error.EmptyError(Price_Vahed, "مبلغ")
            Exit Sub
        End If

        Dim Code_KHD As Long
        Dim tmp1 As Object = Me.Owner
        ' Read late-bound from the owner form. It excludes the owner's own record from the
        ' duplicate-serial search.
        Dim Code_Delf As Long = tmp1.TableCode

        If txtFild1.Text <> "" Then
            ' Single quotes are doubled inside the literal. A nonzero result is another record
            ' that holds this serial, and the user may still confirm the save.
            Code_KHD = E_Data.Find_Data(Me, "Select Code_KHD From S_Khadamat_DTL Where SN_KHS ='" & txtFild1.Text.Replace("'", "''") & "' AND Code_KHD <>" & Code_Delf)
            If Code_KHD Then
                If E_Error.MDL_MsgBox("این فیلد قبلا در فاکتور شماره " & Code_KHD & " ذخیره شده؛ آیا مایل به ذخیره تکراری هستید؟", ESH_Error.Noe_Msgbox.Yes_No, , 0) = MsgBoxResult.Yes Then
                Else
                    Exit Sub
                End If
            End If
        End If
        ' Same duplicate check for the second serial field.
        If txtFild2.Text <> "" Then
            Code_KHD = E_Data.Find_Data(Me, "Select Code_KHD From S_Khadamat_DTL Where SN2_KHS ='" & txtFild2.Text.Replace("'", "''") & "' AND Code_KHD <>" & Code_Delf)
            If Code_KHD Then
                If E_Error.MDL_MsgBox("این فیلد قبلا در فاکتور شماره " & Code_KHD & " ذخیره شده؛ آیا مایل به ذخیره تکراری هستید؟", ESH_Error.Noe_Msgbox.Yes_No, , 0) = MsgBoxResult.Yes Then
                Else
                    Exit Sub
                End If
            End If
        End If

        ' The Boolean result is not used. Focus returns to the service selector for the next
        ' entry.
        Save_Data()
        Z_KH_DTL.Focus()
    End Sub
#End Region

End Class

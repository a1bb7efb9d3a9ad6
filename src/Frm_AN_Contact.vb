' Shows, creates and edits one row of T_Contact. The constructor receives the row key. On load, a
' positive key pulls that row into the controls, and any other key proposes a new code through
' Max_Data. CmdSave_Click validates the required controls and then calls Save_Data. Save_Data
' builds either a parameterised UPDATE or an INSERT and runs it. EditMode is set only when a row
' was actually read, so an unmatched key ends up as an insert.
Imports ESH.Data

Public Class Frm_AN_Contact
    ''' <summary>
    ''' Key of the row being edited; zero or less means a new contact. Save_Data may reset it to
    ''' zero before choosing the statement.
    ''' </summary>
    Dim TableCode As Long
    ''' <summary>
    ''' Becomes True only in L_Data after a row is found, and Save_Data relies on it to choose
    ''' UPDATE over INSERT.
    ''' </summary>
    Dim EditMode As Boolean = False
    ''' <summary>
    ''' Z_ACC1 is assigned after InitializeComponent because the control exists only from that call
    ''' onward.
    ''' </summary>
    Public Sub New(ByVal TableCode As Long)
        ' این فراخوان برای طراح فرم لازم است.
        Me.TableCode = TableCode
        InitializeComponent()
        ' کد اصلی که این روش را کامل میکند، در اینجا اضافه کنید.

        Z_ACC1.Code_Dore = Code_Dore_Asl
    End Sub
    Private Sub Frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Z_User_Combo1.z_Load()
        ' A positive key loads the existing row, while any other value starts a blank record.
        If TableCode > 0 Then
            L_Data()
        Else
            ' Fills the code box with the value Max_Data computes from the Code_TC column of
            ' T_Contact.
            txtCode.Text = E_Data.Max_Data(Me, "T_Contact", "Code_TC", 1)
        End If
    End Sub

    Public Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        ' Checks run in order and the first failing control stops the save. The branch and
        ' personnel account pickers are checked only while their boxes are ticked.
        If txtCode.Check_Validate = False Then Exit Sub
        If txtFame.Check_Validate = False Then Exit Sub
        If Z_Sl_Takhasos.Check_Validate = False Then Exit Sub
        If CHB_Shobe_Bed.Checked = True Then
            If Z_Shobe_Bed.Check_Validate = False Then Exit Sub
        End If

        If CHB_Personel_Bed.Checked = True Then
            If Z_Personel_Bed.Check_Validate = False Then Exit Sub
        End If

        ' The dialog closes with Yes only after a successful write, so a failed save leaves the
        ' form open for correction.
        If Save_Data() Then Me.DialogResult = Windows.Forms.DialogResult.Yes
    End Sub

    Public Sub L_Data()
        On Error GoTo eroor
        Dim dt As New DataTable
        ' TableCode is a Long, so only digits reach the concatenated query. If opening fails, the
        ' form simply stays unfilled.
        If Not E_Data.Open_Data(Me, dt, "Select * from T_Contact Where Code_TC = " & TableCode) Then Exit Sub
        With dt
            ' With no matching row, EditMode stays False, so a later save inserts a new contact.
            If .Rows.Count = 0 Then Exit Sub
            EditMode = True
            txtCode.Text = .Rows(0)("Code_TC").ToString
            txtFame.Text = .Rows(0)("Name_TC").ToString
            txtRais.Text = .Rows(0)("Rais").ToString()
            Z_Sl_Takhasos.ID = .Rows(0)("Code_SL_NoeHB").ToString
            txtEmail.Text = .Rows(0)("Email").ToString()
            txtSite.Text = .Rows(0)("Site").ToString()
            txtAdd.Text = .Rows(0)("ADD_TC").ToString
            txtTel.Text = .Rows(0)("Tel_TC").ToString
            txtTel2.Text = .Rows(0)("Tel_TC2").ToString
            txtFax.Text = .Rows(0)("Fax_TC").ToString
            Z_ACC1.ID = E_Public.Null_Load(.Rows(0)("Code_ACC").ToString)
            Z_Shobe_Bed.Value = E_Public.Null_Load(.Rows(0)("Code_Shobe_ACC"))
            ' Ticking the box raises CheckedChanged, which enables the picker to match the loaded
            ' value.
            If Z_Shobe_Bed.Val_ID > 0 Then CHB_Shobe_Bed.Checked = True
            Z_Personel_Bed.Value = E_Public.Null_Load(.Rows(0)("Code_Personel_ACC"))
            If Z_Personel_Bed.Val_ID > 0 Then CHB_Personel_Bed.Checked = True
            ' The user combo receives the whole table and reads its own fields from it.
            Z_User_Combo1.L_Data(dt)

        End With
        Exit Sub
eroor:
        ' Any error raised while loading is reported with a context string built from the form
        ' caption.
        E_Error.Error_Box(Err, Me, "L_Data_" & Me.Text, True)
    End Sub
    Private Sub CHB_Shobe_Bed_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CHB_Shobe_Bed.CheckedChanged
        ' The sender is late-bound to read Checked, so a disabled picker mirrors an unticked box.
        Z_Shobe_Bed.Enabled = sender.Checked
    End Sub

    Private Sub CHB_Pesonel_Bed_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CHB_Personel_Bed.CheckedChanged
        Z_Personel_Bed.Enabled = sender.Checked
    End Sub

    Private Function Save_Data() As Boolean
        Dim SQL_St As String = ""
        Dim par As New Databank.ESH_ParametrCollection
        ' For example, a form opened with key 7 where no row 7 exists leaves EditMode False, so
        ' TableCode becomes 0 and an INSERT runs.
        If TableCode > 0 AndAlso Not EditMode Then TableCode = 0
        Select Case TableCode
            Case Is > 0
                ' The WHERE clause matches on @STID, the originally loaded key, while Code_TC
                ' takes the text box value. This lets the code itself be changed on update.
                SQL_St = "UPDATE T_Contact SET " & _
                        "Code_TC=@Code_TC ," & _
                        "Name_TC =@Name_TC ," & _
                        "Rais=@Rais ," & _
                        "Code_SL_NoeHB=@Code_SL_NoeHB," & _
                        "Email =@Email ," & _
                        "Site =@Site ," & _
                        "ADD_TC=@ADD_TC ," & _
                        "Tel_TC=@Tel_TC ," & _
                        "Tel_TC2=@Tel_TC2 ," & _
                        "Fax_TC =@Fax_TC ," & _
                        "BGN = @BGN ," & _
                        "Code_User = @Code_User ," & _
                        "Date_Update = Getdate() ," & _
                        "Save_Setting = @Save_Setting," & _
                        "Code_ACC=@Code_ACC," & _
                        "Code_Shobe_ACC=@Code_Shobe_ACC," & _
                        "Code_Personel_ACC=@Code_Personel_ACC," & _
                        "Code_Shobe=@Code_Shobe," & _
                        "Level_U=@Level_U " & _
                        "WHERE Code_TC = @STID "
            Case 0
                SQL_St = "INSERT INTO T_Contact("
                SQL_St += "Code_TC ," & _
                        "Name_TC ," & _
                        "Rais ," & _
                        "Code_SL_NoeHB," & _
                        "Email ," & _
                        "Site ," & _
                        "ADD_TC ," & _
                        "Tel_TC ," & _
                        "Tel_TC2 ," & _
                        "Fax_TC," & _
                        "BGN," & _
                        "Code_User," & _
                        "Date_Update," & _
                        "Save_Setting," & _
                        "Code_ACC," & _
                        "Code_Shobe_ACC," & _
                        "Code_Personel_ACC," & _
                        "Code_Shobe," & _
                        "Level_U "
                SQL_St += ") " & _
                                "Values ("
                SQL_St += "@Code_TC ," & _
                        "@Name_TC ," & _
                        "@Rais ," & _
                        "@Code_SL_NoeHB," & _
                        "@Email ," & _
                        "@Site ," & _
                        "@ADD_TC ," & _
                        "@Tel_TC ," & _
                        "@Tel_TC2 ," & _
                        "@Fax_TC,@BGN,@Code_User,GetDate(),@Save_Setting,@Code_ACC,@Code_Shobe_ACC,@Code_Personel_ACC,@Code_Shobe,@Level_U "
                SQL_St += ")"
        End Select
        ' @STID is added for both statements, but only the UPDATE refers to it.
        par.Add("@STID", SqlDbType.SmallInt, TableCode)
        par.Add("@Code_TC", SqlDbType.SmallInt, txtCode.Z_Val)
        par.Add("@Name_TC", SqlDbType.VarChar, txtFame.Text)
        par.Add("@Rais", SqlDbType.VarChar, txtRais.Text)
        par.Add("@Code_SL_NoeHB", SqlDbType.Int, Z_Sl_Takhasos.ID)
        par.Add("@Email", SqlDbType.VarChar, txtEmail.Text)
        par.Add("@Site", SqlDbType.VarChar, txtSite.Text)
        par.Add("@ADD_TC", SqlDbType.VarChar, txtAdd.Text)
        par.Add("@Tel_TC", SqlDbType.VarChar, txtTel.Text)
        par.Add("@Tel_TC2", SqlDbType.VarChar, txtTel2.Text)
        par.Add("@Fax_TC", SqlDbType.VarChar, txtFax.Text)
        par.Add("@Code_ACC", SqlDbType.VarChar, Z_ACC1.ID, True)
        ' An unticked box stores the parameter without a value, so an update clears any account
        ' saved earlier.
        If CHB_Shobe_Bed.Checked = True Then
            par.Add("@Code_Shobe_ACC", SqlDbType.BigInt, Z_Shobe_Bed.Value)
        Else
            par.Add("@Code_Shobe_ACC", SqlDbType.BigInt, Nothing, True)
        End If
        If CHB_Personel_Bed.Checked = True Then
            par.Add("@Code_Personel_ACC", SqlDbType.BigInt, Z_Personel_Bed.Value)
        Else
            par.Add("@Code_Personel_ACC", SqlDbType.BigInt, Nothing, True)
        End If

        ' BGN is always written as 1 for both insert and update.
        par.Add("@BGN", SqlDbType.TinyInt, 1)
        ' The user combo adds its own value to the collection under the @Code_User name.
        Z_User_Combo1.Save_Data(par, "@Code_User")
        ' The function returns exactly the success flag of ExecuteNonquery.
        If E_Data.ExecuteNonquery(Me, SQL_St, CommandType.Text, par.Params, True) Then
            Return True
        Else
            Return False
        End If
    End Function
End Class

' Stand-in for the maker's shared plumbing of its SMS, email, VOIP and backup screens: the program's objects that
' Z_SMS._New and Z_Email._New hand over, the settings files of the stand-in hosts (<program folder>/SMS, /Email, /VOIP)
' and the few layout helpers the screens share.
Imports System.IO

<Assembly: Runtime.CompilerServices.InternalsVisibleTo("Renbeno.Tests")>

Namespace ESH.Services

    Friend Module Host
        Friend E_Data As ESH.Data.Databank
        Friend E_Error As ESH.Error.ESH_Error
        Friend E_Public As ESH.Public.Poblic
        Friend E_User As ESH.Public.User
        Friend E_Date As ESH.Public._Date
        Friend Z_SMS As ESH.SMS.Z_SMS
        Friend Z_Email As ESH.Email.Z_Email
        ''' <summary>UTF-8 without a byte order mark, for the stand-in hosts' text files.</summary>
        Friend ReadOnly Utf8 As New Text.UTF8Encoding(False)

        ''' <summary>A folder under the program folder (made when missing).</summary>
        Friend Function Z_Dir(ByVal Name As String) As String
            Dim D As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, Name)
            Directory.CreateDirectory(D)
            Return D
        End Function

        ''' <summary>A folder the user typed (backslashes allowed), made when missing; Def when empty.</summary>
        Friend Function Z_Folder(ByVal Typed As String, ByVal Def As String) As String
            Dim D As String = If(Typed, "").Trim.Replace("\"c, Path.DirectorySeparatorChar)
            If D = "" Then D = Def
            D = Path.GetFullPath(D)
            Directory.CreateDirectory(D)
            Return D
        End Function

#Region "Setting files (key=value lines)"
        Private Function Z_Ini_Load(ByVal File_Name As String) As Dictionary(Of String, String)
            Dim L As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            If File.Exists(File_Name) Then
                For Each Line As String In File.ReadAllLines(File_Name)
                    Dim i As Integer = Line.IndexOf("="c)
                    If i > 0 Then L(Line.Substring(0, i)) = Line.Substring(i + 1)
                Next
            End If
            Return L
        End Function

        Friend Function Z_Ini(ByVal File_Name As String, ByVal Key As String, Optional ByVal Def As String = "") As String
            Dim V As String = Nothing
            If Z_Ini_Load(File_Name).TryGetValue(Key, V) Then Return V
            Return Def
        End Function

        Friend Sub Z_Ini_Save(ByVal File_Name As String, ByVal ParamArray Key_Values As String())
            Dim L As Dictionary(Of String, String) = Z_Ini_Load(File_Name)
            For i As Integer = 0 To Key_Values.Length - 2 Step 2
                L(Key_Values(i)) = If(Key_Values(i + 1), "").Replace(vbCr, " ").Replace(vbLf, " ")
            Next
            File.WriteAllLines(File_Name, L.Select(Function(P) P.Key & "=" & P.Value).ToArray)
        End Sub
#End Region

#Region "Messages"
        Friend Sub Z_Msg(ByVal Matn As String, Optional ByVal IS_Error As Boolean = False)
            If E_Error IsNot Nothing Then
                E_Error.MDL_MsgBox(Matn, If(IS_Error, ESH.Error.ESH_Error.Noe_Msgbox.Error_Box, ESH.Error.ESH_Error.Noe_Msgbox.Information))
            Else
                MessageBox.Show(Matn, "", MessageBoxButtons.OK, If(IS_Error, MessageBoxIcon.Error, MessageBoxIcon.Information),
                                MessageBoxDefaultButton.Button1, MessageBoxOptions.RtlReading Or MessageBoxOptions.RightAlign)
            End If
        End Sub

        Friend Function Z_Ask(ByVal Matn As String) As Boolean
            If E_Error IsNot Nothing Then Return E_Error.MDL_MsgBox(Matn, ESH.Error.ESH_Error.Noe_Msgbox.Yes_No) = MsgBoxResult.Yes
            Return MessageBox.Show(Matn, "", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2,
                                   MessageBoxOptions.RtlReading Or MessageBoxOptions.RightAlign) = DialogResult.Yes
        End Function

        Friend Sub Z_Err(ByVal ex As Exception, ByVal MeForm As Object, ByVal Kar As String)
            If E_Error IsNot Nothing Then E_Error.Error_Box(ex, MeForm, True, Kar, "") Else Z_Msg(Kar & vbCrLf & ex.Message, True)
        End Sub

        Friend Function Z_Code_User() As Long
            If E_User Is Nothing Then Return 0
            Return E_User.z_User.Code_User
        End Function
#End Region

#Region "Layout"
        ''' <summary>Makes a right-to-left dialog with a field table at the top and a button row at the bottom.</summary>
        Friend Function Z_Form(ByVal F As Form, ByVal Name As String, ByVal Title As String, ByVal W As Integer, ByVal H As Integer) As TableLayoutPanel
            F.Name = Name
            F.Text = Title
            F.RightToLeft = RightToLeft.Yes
            F.RightToLeftLayout = True
            F.StartPosition = FormStartPosition.CenterParent
            F.ClientSize = New Size(W, H)
            F.Font = New Font("Tahoma", 8.25!)
            F.KeyPreview = True
            AddHandler F.KeyDown, Sub(s, e) If e.KeyCode = Keys.Escape Then F.Close()
            Dim T As New TableLayoutPanel With {.Dock = DockStyle.Top, .ColumnCount = 2, .AutoSize = True, .Padding = New Padding(6)}
            T.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 120))
            T.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100))
            F.Controls.Add(T)
            Return T
        End Function

        ''' <summary>Adds a captioned field to the table and returns the field.</summary>
        Friend Function Z_Field(Of T As Control)(ByVal Table As TableLayoutPanel, ByVal Caption As String, ByVal C As T, Optional ByVal H As Integer = 0) As T
            Table.Controls.Add(New Label With {.Text = Caption, .AutoSize = True, .Anchor = AnchorStyles.Right Or AnchorStyles.Top, .Margin = New Padding(3, 6, 3, 3)})
            C.Dock = DockStyle.Fill
            If H > 0 Then C.Height = H
            Table.Controls.Add(C)
            Return C
        End Function

        ''' <summary>Adds a row of buttons at the bottom of the form.</summary>
        Friend Function Z_Buttons(ByVal F As Form, ByVal ParamArray Items As Object()) As FlowLayoutPanel
            Dim P As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 36, .Padding = New Padding(4)}
            For i As Integer = 0 To Items.Length - 2 Step 2
                Dim B As New Button With {.Text = CStr(Items(i)), .AutoSize = True, .Height = 26}
                AddHandler B.Click, CType(Items(i + 1), EventHandler)
                P.Controls.Add(B)
            Next
            F.Controls.Add(P)
            Return P
        End Function

        ''' <summary>A read-only grid filling the form.</summary>
        Friend Function Z_Grid(ByVal F As Form) As DataGridView
            Dim G As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False,
                .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells,
                .RowHeadersVisible = False, .BackgroundColor = SystemColors.Window}
            F.Controls.Add(G)
            G.BringToFront()
            Return G
        End Function

        ''' <summary>The value of a column in the grid's current row (Nothing when there is none).</summary>
        Friend Function Z_Current(ByVal G As DataGridView, ByVal Column As String) As Object
            If G.CurrentRow Is Nothing OrElse Not G.Columns.Contains(Column) Then Return Nothing
            Dim V As Object = G.CurrentRow.Cells(Column).Value
            Return If(TypeOf V Is DBNull, Nothing, V)
        End Function
#End Region

    End Module

End Namespace

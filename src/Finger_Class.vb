''' <summary>
''' Loads each person's stored fingerprint data from M_Afrad into a Z_Finger instance, and encrypts
''' the string Z_Finger produces for a person code so it can be saved.
''' </summary>
Module Finger_Class
    Public Finger_BIO_Type As ESH.FingerPrint.Z_Finger.Finger_BIO_Type
    Public IS_Finger As Boolean
    Public Function Finger_Load(ByVal Meform As Form, ByVal Noe_Naghd As Z_SH.Noe_SMA, ByRef Z_Finger1 As ESH.FingerPrint.Z_Finger) As Boolean
        Dim DT As New DataTable
        Try
            ' Only rows with a non-empty FingerPrintTag are read; Codes and Tags are filled in row
            ' order, so index i in both refers to the same person.
            If E_Data.Open_Data(Meform, DT, "Select Code_MA,FingerPrint From M_Afrad Where FingerPrintTag <> ''", True) Then
                Dim Codes(DT.Rows.Count - 1) As Double
                Dim Tags As New List(Of Byte())
                For i As Integer = 0 To DT.Rows.Count - 1
                    Codes(i) = DT.Rows(i)(0)
                    Tags.Add(DT.Rows(i)(1))
                Next
                Call Z_Finger1.L_Data(Codes, Tags)
            End If
            ' The result only reports whether an exception was thrown: a failed query skips
            ' loading and still returns True.
            Return True
        Catch ex As Exception
            E_Error.Error_Box(ex, Meform, True, "", Nothing)
            Return False
        End Try
    End Function
    Public Function Finger_Hash_Save(ByVal Z_Finger1 As ESH.FingerPrint.Z_Finger, ByVal Code_Save As Double) As String
        Dim Str As String = Z_Finger1.Hash_Save(Code_Save)
        ' In VB, comparing a string to Nothing with = is also true for an empty string, so both ""
        ' and Nothing come back as Nothing, unencrypted.
        If Str = Nothing Then Return Nothing
        Return E_Public.Mdl_EncryptStr(Str, "Finger_C")
    End Function
End Module

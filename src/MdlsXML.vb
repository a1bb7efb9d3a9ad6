Imports ESH.Public.Poblic

Public Class MdlsXML
    ''' <summary>
    ''' Ends with a backslash so file names can be appended directly; the folder itself is not
    ''' created here.
    ''' </summary>
    Public Dir_Setting As String = My.Application.Info.DirectoryPath + "\Setting\"


    ''' <summary>
    ''' Keeps one row per form in a shared XML file, as a table named xName_Form whose columns are
    ''' the xObj names; tables of other forms in the file are preserved.
    ''' </summary>
    Sub Mdl_XML_Save(ByVal xName_Form As String, ByVal xName_file As String, ByVal xName_Dataset As String, ByVal xObj As ObjectSet())
        Dim xDataSet As New DataSet("dataSet")
        Dim xDataRow As DataRow
        Dim i As Integer
        Dim n_Col = xObj.Length - 1
        Dim ArrDataColumn(n_Col) As DataColumn


        ' Dir returns an empty string for a missing file, so an empty dataset is written first to
        ' give ReadXml a file to load.
        If Dir(Dir_Setting + xName_file) = Nothing Then
            Dim xnewDataSet As New DataSet("dataSet")
            xnewDataSet.Namespace = xName_Dataset
            xnewDataSet.AcceptChanges()
            xnewDataSet.WriteXml(Dir_Setting + xName_file)
            xnewDataSet.Dispose()
        End If

        xDataSet.ReadXml(Dir_Setting + xName_file)

        ' An existing table is updated in place, by column position, in its first row, so xObj
        ' must keep the order and count it had when the table was created.
        If xDataSet.Tables.Contains(xName_Form).ToString Then
            For i = 0 To n_Col
                xDataSet.Tables(xName_Form).Rows(0)(i) = xObj(i).Value
            Next
        Else
            Dim xDataTable As New DataTable(xName_Form)
            xDataSet.Namespace = xName_Dataset
            For i = 0 To n_Col
                ArrDataColumn(i) = New DataColumn(xObj(i).Name)
            Next

            For i = 0 To n_Col
                xDataTable.Columns.Add(ArrDataColumn(i))
            Next
            xDataSet.Tables.Add(xDataTable)
            xDataRow = xDataTable.NewRow
            For i = 0 To n_Col
                xDataRow(i) = xObj(i).Value
            Next
            xDataTable.Rows.Add(xDataRow)
        End If


        xDataSet.AcceptChanges()
        Dim strFile As String = Dir_Setting + xName_file
        xDataSet.WriteXml(strFile)
        xDataSet.Dispose()
    End Sub

    ''' <summary>
    ''' Copies the first row back into xObj by position, as strings; when the file or the table is
    ''' missing, xObj is left as passed in.
    ''' </summary>
    Sub Mdl_XML_Read(ByVal xName_Form As String, ByVal xName_file As String, ByVal xName_Dataset As String, ByRef xObj As ObjectSet())
        Dim xDataSet As New DataSet
        Dim i As Integer
        Dim n_Col = xObj.Length - 1


        If Dir(Dir_Setting + xName_file) = "" Then
            Exit Sub
        End If
        xDataSet.ReadXml(Dir_Setting + xName_file)
        If xDataSet.Tables.Contains(xName_Form).ToString Then
            For i = 0 To n_Col
                xObj(i).Value = xDataSet.Tables(xName_Form).Rows(0)(i).ToString
            Next
        End If

    End Sub
End Class

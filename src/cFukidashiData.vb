Public Class cFukidashiData
    Private Shared _fukidashidt As DataTable = Nothing

    Public Shared ReadOnly Property DataSouce() As DataTable
        Get
            ' The file is read only once; later calls return this cached table.
            If _fukidashidt Is Nothing Then

                _fukidashidt = New DataTable

                ' FileOpen writes the file in the system's ANSI code page on Windows and in UTF-8
                ' under Mono; it is read back in the same encoding.
                Using parser As FileIO.TextFieldParser = New FileIO.TextFieldParser(mMainFormLoad.strRoot & mMainFormLoad.myFileName, If(Type.GetType("Mono.Runtime") Is Nothing, System.Text.Encoding.Default, System.Text.Encoding.UTF8))
                    ' CSVをDataTableに読み込む
                    Dim line As DataRow
                    _fukidashidt.Columns.Add("たてまえ", Type.GetType("System.String"))
                    ' Unique makes Rows.Add throw on a repeated statement; the catch then skips
                    ' that line and loading goes on.
                    _fukidashidt.Columns("たてまえ").Unique = True
                    _fukidashidt.Columns.Add("本音", Type.GetType("System.String"))
                    parser.TextFieldType = FileIO.FieldType.Delimited
                    ' Quotes are not parsed, so a comma inside a phrase splits it into extra
                    ' fields.
                    parser.HasFieldsEnclosedInQuotes = False
                    parser.SetDelimiters(",")
                    While Not parser.EndOfData
                        Try
                            line = _fukidashidt.NewRow()
                            ' A line with more than two fields throws here, and that line is
                            ' skipped too.
                            line.ItemArray = parser.ReadFields
                            _fukidashidt.Rows.Add(line)
                        Catch ex As Exception
                            MsgBox("データファイルが無効です。Fu.dat を削除してください。")
                        End Try
                    End While
                End Using
            End If
            Return _fukidashidt
        End Get
    End Property

    '----------------------------------------------
    ' データファイルへの書込み
    '----------------------------------------------
    Public Shared Sub Write()
        Dim myList As String = ""
        Dim i As Integer
        Dim j As Integer

        Dim faccess As DataTable = cFukidashiData.DataSouce
        Try		'例外処理開始
            ' Output mode empties the file before anything is written.
            FileOpen(1, mMainFormLoad.strRoot & mMainFormLoad.myFileName, OpenMode.Output)
            Try
                For i = 0 To faccess.Rows.Count - 1
                    For j = 0 To 1
                        myList &= faccess.Rows(i)(j).ToString.Trim
                        If j <> 1 Then
                            myList &= ","
                        End If
                    Next j
                    myList &= vbCrLf
                Next
                PrintLine(1, myList)
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "")
                FileClose(1)
            End Try
            FileClose(1)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "")
        End Try
    End Sub

End Class

''' <summary>
''' Opens fMainForm on a data folder of its own, as the program does at start, and does what a
''' user does to it: clicks, keys, and the OK of a message box.
''' </summary>
Friend Module FormDriver
    ' Opens the main form after storing the given pairs ("たてまえ,本音") in the data file the way
    ' the program writes it; with no pairs there is no data file.
    Friend Function OpenForm(ParamArray lines As String()) As fMainForm
        strRoot = IO.Path.Combine(IO.Path.GetTempPath(), "fukidashi-" & Guid.NewGuid().ToString("N")) & "\"
        If lines.Length > 0 Then
            My.Computer.FileSystem.CreateDirectory(strRoot & "Fu\")
            FileOpen(1, strRoot & myFileName, OpenMode.Output)
            For Each line As String In lines
                PrintLine(1, line)
            Next
            FileClose(1)
        End If
        ' The data class keeps the table it read for the life of the process.
        GetType(cFukidashiData).GetField("_fukidashidt", BindingFlags.NonPublic Or BindingFlags.Static).SetValue(Nothing, Nothing)
        Dim form As New fMainForm
        form.Show()
        Return form
    End Function

    ' The lines of the data file, read the way the program writes it.
    Friend Function StoredLines() As List(Of String)
        Dim lines As New List(Of String)
        FileOpen(1, strRoot & myFileName, OpenMode.Input)
        Do Until EOF(1)
            Dim line As String = LineInput(1)
            If line <> "" Then lines.Add(line)
        Loop
        FileClose(1)
        Return lines
    End Function

    Friend Function StoredRows() As List(Of String)
        Return cFukidashiData.DataSouce.Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString() & "," & r(1).ToString()).ToList()
    End Function

    Friend Sub ClickOn(control As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, {EventArgs.Empty})
    End Sub

    Friend Sub TypeInto(box As TextBox, typed As KeyPressEventArgs)
        GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(box, {typed})
    End Sub

    ' Runs the action, presses OK on each message box that it shows, and returns their texts.
    Friend Function MessagesOf(action As Action) As List(Of String)
        Dim texts As New List(Of String)
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick,
                Sub()
                    For Each box As Form In Application.OpenForms
                        If box.GetType().Name = "MessageBoxForm" Then
                            texts.Add(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box))
                            box.DialogResult = DialogResult.OK
                            Exit For
                        End If
                    Next
                End Sub
            timer.Start()
            action()
        End Using
        Return texts
    End Function
End Module

''' <summary>
''' A small joke program that keeps a list of pairs of sayings: a polite たてまえ and a true 本音. It
''' shows a random pair, lets the user add a pair and deletes the pair last shown or added.
''' cFukidashiData.DataSouce supplies the table and cFukidashiData.Write saves it. fukidashiView and
''' btOboe_Click set fCNT to the row they show, and btDelete_Click later removes that row. wTATE and
''' wHONE hold the current pair, and strRoot and myFileName locate the data file, which Load creates
''' before the table is first read.
''' </summary>
Public Class fMainForm
    '*****************************************************
    'フォームのイベント
    'フォームを閉じる処理
    Private Sub fMainForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) _
    Handles Me.FormClosing
        
        ' End stops the whole application at once, so the form never finishes closing normally.
        MsgBox("たのしかったよ！", MsgBoxStyle.Information, "×ボタン押すなよぉ！ケッ！")
        End

    End Sub
    'フォームの起動
    Private Sub MainForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dt As System.Data.DataTable
        txtTatemae2.Text = ""
        txtHonne2.Text = ""
        'ファイルある？なかった時には作成する
        Try
            ' The file is opened only to test that it exists; any error at all is taken to mean it
            ' is missing.
            FileOpen(1, strRoot & myFileName, OpenMode.Input)
            FileClose(1)
        Catch ex As Exception
            'ファイルなかったらFu作成
            My.Computer.FileSystem.CreateDirectory(strRoot & "Fu\")
            'デフォルトの値を設定
            txtTatemae2.Text = "こんにちは！"
            txtHonne2.Text = "一番あいたくないヤツだ．．．"
            wTATE = txtTatemae2.Text
            wHONE = txtHonne2.Text
            ' The default pair is written as one comma-separated line, たてまえ first, so the table
            ' has a row to show.
            FileOpen(1, strRoot & myFileName, OpenMode.Output)
            PrintLine(1, wTATE & "," & wHONE & vbCrLf)
            FileClose(1)
        End Try
        'データーセットの作成
        dt = cFukidashiData.DataSouce
        'ふきだしちゃんLOAD
        fukidashiView()
        'バージョン
        If Not IsNothing(Version.Text) Then
            ' Version.Text acts as a format string, with major version as {0} and minor as {1};
            ' for example "Ver {0}.{1}" at version 1.2 becomes "Ver 1.2".
            Version.Text = System.String.Format(Version.Text, _
                My.Application.Info.Version.Major, My.Application.Info.Version.Minor)
        Else
            Version.Text = ""
        End If
        txtTatemae.Text = ""
        txtHonne.Text = ""

    End Sub
    'おわり
    Private Sub btEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btEnd.Click

        MsgBox("あそんでくれてありがとう！", MsgBoxStyle.Information, "もうおわりかよ！ケッ！")
        End

    End Sub
    'ふきだしちゃんの言葉（ランダムに）
    Private Sub btNext_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btNext.Click
        Try
            ' If the system sound can't be played, the error is ignored and the new saying still
            ' appears.
            My.Computer.Audio.Play(IO.Path.GetDirectoryName(Environment.SystemDirectory) & "\media\chimes.wav")
        Catch ex As Exception

        End Try
        fukidashiView()
    End Sub

    Private Sub fukidashiView()
        Dim wRandom As Object
        Dim cnt As Integer
        'ポップアップ
        DataGridView1.DataSource = Nothing
        DataGridView1.DataSource = cFukidashiData.DataSouce
        ' Next(n) returns 0 to n-1, so with 3 rows cnt is 0, 1 or 2, and it indexes the grid rows
        ' that were just bound.
        wRandom = New System.Random(Now.Millisecond)
        cnt = wRandom.Next(cFukidashiData.DataSouce.Rows.Count)
        ' fCNT, the row shown, is also read by btDelete_Click.
        fCNT = cnt
        '空欄の場合を考慮しない
        txtTatemae2.Text = Mid(DataGridView1("たてまえ", cnt).Value, 1, 50)
        ' Only the first 50 characters are shown and kept, which matches the limit on input.
        If Not IsNothing(DataGridView1("たてまえ", cnt).Value) Then
            txtTatemae2.Text = Mid(DataGridView1("たてまえ", cnt).Value, 1, 50)
            wTATE = Mid(DataGridView1("たてまえ", cnt).Value, 1, 50)
        End If
        '空欄の場合を考慮しない
        If Not IsNothing(DataGridView1("本音", cnt).Value) Then
            txtHonne2.Text = Mid(DataGridView1("本音", cnt).Value, 1, 50)
            wHONE = Mid(DataGridView1("本音", cnt).Value, 1, 50)
        End If
    End Sub

    Private Sub btOboe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btOboe.Click
        Dim dt As System.Data.DataTable
        'データが空欄だと、mainform_loadでエラーになるので空欄にならない
        ' A pasted comma becomes a space too, as a typed one does, so that the line stays whole.
        wTATE = Mid(txtTatemae.Text.Replace(",", " "), 1, 50)
        wHONE = Mid(txtHonne.Text.Replace(",", " "), 1, 50)
        ' Trim rejects blank input, so "   " has length 0 and nothing is stored.
        If Len(wTATE.Trim) < 1 Then
            MsgBox("ふきだしちゃんのたてまえが入力されていません！", MsgBoxStyle.Critical, "入力してね！")
            Exit Sub
        End If
        If Len(wHONE.Trim) < 1 Then
            MsgBox("ふきだしちゃんの本音が入力されていません！", MsgBoxStyle.Critical, "入力してね！")
            Exit Sub
        End If
        'DataGridViewに追加
        Try
            ' The suffix is added before the cut to 50 characters, so a 50-character 本音 loses
            ' "ケッ！" entirely, and a 48-character one keeps only "ケッ".
            wHONE = wHONE & "ケッ！"
            dt = cFukidashiData.DataSouce
            Dim newrow As System.Data.DataRow = dt.NewRow
            newrow.Item("たてまえ") = Mid(wTATE, 1, 50)
            newrow.Item("本音") = Mid(wHONE, 1, 50)
            dt.Rows.Add(newrow)
            ' The new row is last, so fCNT now points to it and Delete would remove it.
            fCNT = dt.Rows.Count - 1
            cFukidashiData.Write()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "")
        End Try
        ' The display is updated even if adding or saving failed above.
        txtTatemae2.Text = Mid(wTATE, 1, 50)
        txtHonne2.Text = Mid(wHONE, 1, 50)
        Try
            My.Computer.Audio.Play(IO.Path.GetDirectoryName(Environment.SystemDirectory) & "\media\ir_end.wav")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtTatemae_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTatemae.KeyPress
        ' A comma or Enter becomes a space, so each saying stays one field on one line of the
        ' comma-separated file.
        If CStr(e.KeyChar) = "," Or CStr(e.KeyChar) = vbCr Then e.KeyChar = " "
    End Sub

    Private Sub txtHonne_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtHonne.KeyPress
        If CStr(e.KeyChar) = "," Or CStr(e.KeyChar) = vbCr Then e.KeyChar = " "
    End Sub

    Private Sub btHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btHelp.Click

        MsgBox("ふきだしちゃんに言葉をいれて覚えさせよう！" & vbCr & _
                    "登録したらランダムボタンで吹出すよ！" & vbCr & vbCr & _
                    "削除したい時はふきだしちゃんの言葉をクリックしてから" & vbCr & _
                    "削除ボタンを押してね！", MsgBoxStyle.Information, "つまんないぞ！ケッ！")

    End Sub

    Private Sub btClear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btClear.Click
        txtTatemae2.Text = ""
        txtHonne2.Text = ""
        txtTatemae.Text = ""
        txtHonne.Text = ""
        wTATE = ""
        wHONE = ""
    End Sub

    Private Sub btReadMe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btReadMe.Click

        MsgBox("ふきだしちゃんに言葉をいれてひごろのウップンをはらそう！" & vbCr & _
                    "とくにいみはないけどストレス解消グッズ？", MsgBoxStyle.Information, "くだらないな！ケッ！")

    End Sub

    ''' <summary>
    ''' Clicking a shown saying copies it into the input boxes and allows deletion of row fCNT.
    ''' </summary>
    Private Sub txtTatemae2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTatemae2.Click
        txtTatemae.Text = txtTatemae2.Text
        txtHonne.Text = txtHonne2.Text
        btDelete.Enabled = True
    End Sub

    Private Sub txtHonne2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHonne2.Click
        txtTatemae.Text = txtTatemae2.Text
        txtHonne.Text = txtHonne2.Text
        btDelete.Enabled = True
    End Sub

    Private Sub btDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btDelete.Click
        Dim dt As System.Data.DataTable
        dt = DirectCast(DataGridView1.DataSource, System.Data.DataTable)
        ' fCNT is the row last shown or added; the grid is then rebound and the table saved.
        dt.Rows.RemoveAt(fCNT)
        DataGridView1.DataSource = cFukidashiData.DataSouce
        cFukidashiData.Write()
        btDelete.Enabled = False
        txtTatemae.Text = ""
        txtTatemae2.Text = ""
        txtHonne.Text = ""
        txtHonne2.Text = ""
        ' With no rows left, the file is removed so the next start writes the default pair again,
        ' and the program ends.
        If (cFukidashiData.DataSouce.Rows.Count) < 1 Then
            My.Computer.FileSystem.DeleteFile(strRoot & myFileName)
            MsgBox("ふきだしちゃん語録がなくなりました。最初から遊んでね！")
            End
        End If

    End Sub

End Class

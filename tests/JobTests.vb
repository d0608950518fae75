''' <summary>
''' Drives the main form through its buttons and checks the pairs both in the data file, read back
''' line by line, and in the data class's in-memory table. Each test opens the form on a fresh data
''' folder through OpenForm, acts on it by PerformClick, ClickOn, TypeInto or direct Text
''' assignment, and hides the form at the end. MessagesOf answers each message box and returns its
''' text, so refusals can be counted and compared.
''' </summary>
Public Class RandomTests
    <Fact>
    Public Sub RandomShowsAStoredPairAndTheProgramGoesOn()
        Dim pairs = {"あさ,ねむい", "ひる,はらへった", "よる,ねたい"}
        Dim form = OpenForm(pairs)
        For i As Integer = 1 To 5
            form.btNext.PerformClick()
            Assert.Contains(form.txtTatemae2.Text & "," & form.txtHonne2.Text, pairs)
        Next
        ' Under Mono a sound that fails to load on a worker thread ends the process by now.
        Threading.Thread.Sleep(500)
        Application.DoEvents()
        form.Hide()
    End Sub
End Class

Public Class OboeTests
    <Fact>
    Public Sub CommaAndEnterTypedIntoAnInputBoxBecomeSpaces()
        Dim form = OpenForm("あさ,ねむい")
        For Each box In {form.txtTatemae, form.txtHonne}
            ' Comma and carriage return (Enter) must become spaces; the letter checks that other
            ' keys pass through unchanged.
            For Each key In {","c, ChrW(13), "a"c}
                Dim typed As New KeyPressEventArgs(key)
                TypeInto(box, typed)
                ' The handler rewrites KeyChar on the same event object, so the value is read back
                ' from it after the call.
                Assert.Equal(If(key = "a"c, "a"c, " "c), typed.KeyChar)
            Next
        Next
        form.Hide()
    End Sub

    <Fact>
    Public Sub ATypedOrPastedPairIsStoredAndShown()
        Dim form = OpenForm("あさ,ねむい")
        ' Pasted, so the commas never passed the key filter.
        form.txtTatemae.Text = "ひる,ごはん"
        form.txtHonne.Text = "はら,へった"
        form.btOboe.PerformClick()
        ' Commas become spaces and the 本音 gets ケッ！ appended; the new line follows the line already
        ' stored.
        Assert.Equal({"あさ,ねむい", "ひる ごはん,はら へったケッ！"}, StoredLines())
        Assert.Equal("ひる ごはん", form.txtTatemae2.Text)
        Assert.Equal("はら へったケッ！", form.txtHonne2.Text)
        form.Hide()
    End Sub

    <Fact>
    Public Sub ARefusedPairWritesNothing()
        Dim form = OpenForm("あさ,ねむい")
        ' Each entry holds the たてまえ, the 本音 and the expected message; a たてまえ of only spaces is
        ' refused like an empty one.
        For Each typed In {({"", "x", "ふきだしちゃんのたてまえが入力されていません！"}),
                           ({"   ", "x", "ふきだしちゃんのたてまえが入力されていません！"}),
                           ({"x", "", "ふきだしちゃんの本音が入力されていません！"})}
            form.txtTatemae.Text = typed(0)
            form.txtHonne.Text = typed(1)
            Assert.Equal({typed(2)}, MessagesOf(AddressOf form.btOboe.PerformClick))
        Next
        ' A たてまえ already stored is not added a second time.
        form.txtTatemae.Text = "あさ"
        form.txtHonne.Text = "げんき"
        ' A duplicate たてまえ yields exactly one message, whose text is not checked.
        Assert.Single(MessagesOf(AddressOf form.btOboe.PerformClick))
        Assert.Equal({"あさ,ねむい"}, StoredLines())
        Assert.Equal({"あさ,ねむい"}, StoredRows())
        form.Hide()
    End Sub
End Class

Public Class DeleteTests
    Private ReadOnly pairs As String() = {"あさ,ねむい", "ひる,はらへった", "よる,ねたい"}

    ''' <summary>
    ''' Clicks the 本音 bubble and then さくじょ, which removes the row that fCNT marks as last shown.
    ''' </summary>
    Private Sub DeleteTheShownPair(form As fMainForm)
        ClickOn(form.txtHonne2)
        form.btDelete.PerformClick()
    End Sub

    <Fact>
    Public Sub DeleteRemovesThePairThatRandomShowed()
        Dim form = OpenForm(pairs)
        ' A pair before the last one, so that deleting the last row instead is seen.
        Do
            Threading.Thread.Sleep(3)
            form.btNext.PerformClick()
        Loop While form.txtTatemae2.Text = "よる"
        ' If ひる was shown, kept is あさ,ねむい and よる,ねたい, in their stored order.
        Dim kept = pairs.Where(Function(p) p <> form.txtTatemae2.Text & "," & form.txtHonne2.Text).ToArray()
        DeleteTheShownPair(form)
        Assert.Equal(kept, StoredLines())
        Assert.Equal(kept, StoredRows())
        form.Hide()
    End Sub

    <Fact>
    Public Sub DeleteRemovesThePairJustAdded()
        Dim form = OpenForm(pairs)
        form.txtTatemae.Text = "ゆうがた"
        form.txtHonne.Text = "かえりたい"
        form.btOboe.PerformClick()
        ' The pair just added is the one shown, so deleting it must leave exactly the three
        ' original pairs.
        DeleteTheShownPair(form)
        Assert.Equal(pairs, StoredLines())
        Assert.Equal(pairs, StoredRows())
        form.Hide()
    End Sub
End Class

Public Class OtherButtonTests
    <Fact>
    Public Sub ClearEmptiesTheBubblesAndTheInputBoxes()
        Dim form = OpenForm("あさ,ねむい")
        form.txtTatemae.Text = "ひる"
        form.txtHonne.Text = "はらへった"
        form.btClear.PerformClick()
        Assert.Equal({"", "", "", ""}, {form.txtTatemae2.Text, form.txtHonne2.Text, form.txtTatemae.Text, form.txtHonne.Text})
        form.Hide()
    End Sub

    <Fact>
    Public Sub HelpAndReadMeShowTheirMessages()
        Dim form = OpenForm("あさ,ねむい")
        ' Single fails unless exactly one box appears; only the opening of each text is compared.
        Assert.StartsWith("ふきだしちゃんに言葉をいれて覚えさせよう！", MessagesOf(AddressOf form.btHelp.PerformClick).Single())
        Assert.StartsWith("ふきだしちゃんに言葉をいれてひごろのウップンをはらそう！", MessagesOf(AddressOf form.btReadMe.PerformClick).Single())
        form.Hide()
    End Sub
End Class

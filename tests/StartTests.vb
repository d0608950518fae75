<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class StartTests
    <Fact>
    Public Sub FirstStartStoresAndShowsTheDefaultPair()
        ' With no pairs there is no data file, so the first start must create one holding only the
        ' default pair, shown in the bubbles with empty input boxes.
        Dim form = OpenForm()
        Assert.Equal({"こんにちは！,一番あいたくないヤツだ．．．"}, StoredLines())
        Assert.Equal({"こんにちは！,一番あいたくないヤツだ．．．"}, StoredRows())
        Assert.Equal("こんにちは！", form.txtTatemae2.Text)
        Assert.Equal("一番あいたくないヤツだ．．．", form.txtHonne2.Text)
        Assert.Equal("", form.txtTatemae.Text)
        Assert.Equal("", form.txtHonne.Text)
        form.Hide()
    End Sub

    <Fact>
    Public Sub StartLoadsTheStoredPairsAndShowsOne()
        Dim pairs = {"あさ,ねむい", "ひる,はらへった", "よる,ねたい"}
        Dim form = OpenForm(pairs)
        Assert.Equal(pairs, StoredRows())
        Assert.Contains(form.txtTatemae2.Text & "," & form.txtHonne2.Text, pairs)
        form.Hide()
    End Sub

    <Fact>
    Public Sub InvalidLinesAreSkippedWithAMessage()
        Dim form As fMainForm = Nothing
        ' Loading runs inside MessagesOf so that the boxes shown during load are answered; the
        ' line with three fields and the repeated あさ each give one message and are dropped,
        ' leaving two rows.
        Dim messages = MessagesOf(Sub() form = OpenForm("あさ,ねむい", "ab,cd,xy", "あさ,げんき", "よる,ねたい"))
        Assert.Equal({"データファイルが無効です。Fu.dat を削除してください。", "データファイルが無効です。Fu.dat を削除してください。"}, messages)
        Assert.Equal({"あさ,ねむい", "よる,ねたい"}, StoredRows())
        form.Hide()
    End Sub
End Class

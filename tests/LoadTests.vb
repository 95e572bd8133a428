''' <summary>
''' Checks loading at start-up and from the cache: the Load dialog's file list and title, the loaded
''' entries, captions and header fields, and the status and title texts. Cancelling the start-up
''' load must leave an empty grid with editing disabled, which a cache load enables again.
''' </summary>
Public Class LoadTests
    Inherits FormTest

    <Fact>
    Public Sub StartListsTheLocalDictionaryAndLoadsIt()
        WriteDictionary("local", "animals.xml", "cat", "chat", "dog", "chien")
        Start("animals.xml")

        Assert.Equal({"animals.xml"}, LoadDialogFiles)
        AssertAnimalsLoaded()
    End Sub

    <Fact>
    Public Sub CancelLeavesAnEmptyLockedBookAndTheCacheLoads()
        WriteDictionary("cache", "animals.xml", "cat", "chat", "dog", "chien")
        ' Nothing makes the start-up Load dialog cancel instead of choosing a file.
        Start(Nothing)

        Assert.Equal(0, Main.iGridWords.Rows.Count)
        Assert.Equal("", Main.txtDictionary.Text)
        Assert.False(Main.btAdd.Enabled Or Main.btDelete.Enabled Or Main.btnPreview.Enabled Or
                     Main.mnuFileSave.Enabled Or Main.iGridWords.Enabled)

        ChooseInLoadDialog("animals.xml")
        Main.mnuCacheLoad.PerformClick()

        Assert.Equal("Load AMPS dictionary - from cache", LoadDialogTitle)
        AssertAnimalsLoaded()
        Assert.True(Main.btAdd.Enabled And Main.mnuFileSave.Enabled And Main.iGridWords.Enabled)
    End Sub

    Private Sub AssertAnimalsLoaded()
        Dim rows = Main.iGridWords.Rows.Select(Function(r) r.Cells("Value1").Text & "=" & r.Cells("Value2").Text)
        Assert.Equal({"cat=chat", "dog=chien"}, rows)
        Assert.Equal("English", Main.iGridWords.Cols("Value1").Text)
        ' WriteDictionary stores the last value as the root's Generated attribute.
        Assert.Equal({"Animals", "Test", "Local", "2026-12-01T10:00:00"},
                     {Main.txtDictionary.Text, Main.txtUsage.Text, Main.txtSource.Text, Main.txtGenerated.Text})
        Assert.Equal("2 dictionary entries, 2 shown", Main.lblStatusText.Text)
        Assert.Equal("AMPS Dictionary Editor - animals.xml", Main.Text)
    End Sub
End Class

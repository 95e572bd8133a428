''' <summary>
''' Loads a three-entry dictionary into frmMain before each test, then drives editing as a user
''' would through clicks, menu items and typed cell text. The tests cover finding, adding, deleting,
''' saving plain and reversed, reloading with unsaved changes and switching the interface language.
''' Entries renders every grid row, shown or hidden, as V1=V2 so whole contents compare in one
''' assertion.
''' </summary>
Public Class EditTests
    Inherits FormTest

    Public Sub New()
        ' Only the Banana row contains "an" in either language, which the Find test relies on.
        WriteDictionary("local", "animals.xml", "cat", "chat", "Banana", "banane", "dog", "chien")
        Start("animals.xml")
    End Sub

    Private Function Entries() As String()
        Return Main.iGridWords.Rows.Select(Function(r) r.Cells("Value1").Text & "=" & r.Cells("Value2").Text).ToArray()
    End Function

    ''' <summary>Types text into the column colKey of the current row, as a user does.</summary>
    Private Sub TypeInCell(ByVal colKey As String, ByVal text As String)
        With Main.iGridWords
            ' Moving to the cell first makes BeginEdit open the editor there; EndEdit then commits
            ' the text, raising AfterCommitEdit if the value changed.
            .CurrentCell = .CurrentRow.Cells(colKey)
            .BeginEdit(True)
            .EditingControl.Text = text
            .EndEdit()
        End With
    End Sub

    <Fact>
    Public Sub FindShowsMatchesCaseInsensitivelyAndEscapeShowsAll()
        ' Setting the text alone runs the search, and "AN" must still match Banana.
        Main.txtFind.Text = "AN"

        Assert.Equal({False, True, False}, Main.iGridWords.Rows.Select(Function(r) r.Visible))
        Assert.Equal("3 dictionary entries, 1 shown", Main.lblStatusText.Text)

        ' OnKeyDown is protected, so reflection delivers Escape as if it were pressed in the find
        ' box.
        GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
            Invoke(Main.txtFind, {New KeyEventArgs(Keys.Escape)})

        Assert.Equal("", Main.txtFind.Text)
        Assert.Equal("3 dictionary entries, 3 shown", Main.lblStatusText.Text)
    End Sub

    <Fact>
    Public Sub AddInsertsAtTheCurrentRowOrAppendsAndTypingMakesDirty()
        ' The indexer takes column then row, so row 1 becomes current and Add must insert above
        ' Banana.
        Main.iGridWords.CurrentCell = Main.iGridWords(0, 1)
        Main.btAdd.PerformClick()
        Assert.Equal("Entry Added.", Main.lblStatusText.Text)
        Assert.False(Main.bDirty)
        ' The added row is left in edit mode, so this text goes straight into its editor.
        Main.iGridWords.EditingControl.Text = "bird"
        TypeInCell("Value2", "oiseau")

        Assert.True(Main.bDirty)
        Assert.Equal({"cat=chat", "bird=oiseau", "Banana=banane", "dog=chien"}, Entries())

        Main.iGridWords.CurrentCell = Nothing
        Main.mnuEntryAdd.PerformClick()
        TypeInCell("Value1", "cow")
        Assert.Equal("cow=", Entries().Last())
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheCurrentRowAndNothingWithoutOne()
        Main.btDelete.PerformClick()
        Assert.Equal({"Banana=banane", "dog=chien"}, Entries())
        Assert.Equal("Entry Deleted.", Main.lblStatusText.Text)

        Main.iGridWords.CurrentCell = Nothing
        Main.mnuEntryDelete.PerformClick()
        Assert.Equal(2, Entries().Length)
    End Sub

    <Fact>
    Public Sub SaveWritesEditsAndHiddenRowsAndReverseSwapsThem()
        TypeInCell("Value1", "kitten")
        ' Find hides all rows but dog, yet Save must still write them.
        Main.txtFind.Text = "dog"
        Main.mnuFileSave.PerformClick()

        Assert.Equal({"kitten=chat", "Banana=banane", "dog=chien"}, SavedEntries("animals.xml"))
        Assert.False(Main.bDirty)

        ' Save Reverse swaps each pair in the file but leaves the grid's order of languages alone.
        Main.mnuFileSaveReverse.PerformClick()

        Assert.Equal({"chat=kitten", "banane=Banana", "chien=dog"}, SavedEntries("animals.xml"))
        Assert.Equal("kitten=chat", Entries().First())
        ChooseInLoadDialog("animals.xml")
        Main.mnuFileLoad.PerformClick()
        Assert.Equal({"French", "English"}, {Main.iGridWords.Cols("Value1").Text, Main.iGridWords.Cols("Value2").Text})
    End Sub

    <Fact>
    Public Sub LoadWithUnsavedChangesSavesOnYesOnly()
        Main.btDelete.PerformClick()
        ' Each answer is armed before the click whose dialog it handles.
        AnswerBox("Save Changes", "No")
        ChooseInLoadDialog("animals.xml")
        Main.mnuFileLoad.PerformClick()
        Assert.Equal(3, SavedEntries("animals.xml").Length)

        Main.btDelete.PerformClick()
        AnswerBox("Save Changes", "Yes")
        ChooseInLoadDialog("animals.xml")
        Main.mnuFileLoad.PerformClick()
        Assert.Equal({"Banana=banane", "dog=chien"}, Entries())
    End Sub

    <Fact>
    Public Sub HebrewMirrorsTheFormAndEnglishRestoresIt()
        Main.mnuLangHeb.PerformClick()
        Assert.Equal(RightToLeft.Yes, Main.RightToLeft)
        Assert.True(Main.mnuLangHeb.Checked And Not Main.mnuLangEng.Checked)

        Main.mnuLangEng.PerformClick()
        Assert.Equal(RightToLeft.No, Main.RightToLeft)
        Assert.True(Main.mnuLangEng.Checked)
    End Sub
End Class

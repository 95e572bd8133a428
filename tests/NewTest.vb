''' <summary>
''' Drives File &gt; New through frmNew: a blank file name is refused, and a filled-in dialog writes
''' an empty dictionary with its header to the local folder and shows it. The Load dialog then lists
''' it. A cancelled New must leave nothing that Save could write over the dictionary loaded before.
''' </summary>
Public Class NewTest
    Inherits FormTest

    <Fact>
    Public Sub NewSavesAnEmptyDictionaryThatLoadsAndIsListed()
        Start(Nothing)
        Dim refusedEmptyName As Boolean
        Answer(Of frmNew)(
            Sub(d)
                ' This first OK comes before any name is typed, so it must not set an OK result.
                d.btnOK.PerformClick()
                refusedEmptyName = d.DialogResult <> DialogResult.OK
                d.txtFileName.Text = "birds.xml"
                d.txtDictionary.Text = "Birds"
                d.txtUsage.Text = "Test"
                d.txtSource.Text = "Local"
                d.txtValue1.Text = "English"
                d.txtValue2.Text = "French"
                d.btnOK.PerformClick()
            End Sub)
        ' Answer's timer ticks inside the modal loop of the dialog this click opens, which is when
        ' the handler above runs.
        Main.mnuFileNew.PerformClick()

        Assert.True(refusedEmptyName)
        Assert.Equal(0, Main.iGridWords.Rows.Count)
        Assert.Equal({"English", "French"}, {Main.iGridWords.Cols("Value1").Text, Main.iGridWords.Cols("Value2").Text})
        Assert.Equal({"Birds", "Test", "Local"}, {Main.txtDictionary.Text, Main.txtUsage.Text, Main.txtSource.Text})
        Dim doc As New Xml.XmlDocument
        doc.Load(DictionaryPath("local", "birds.xml"))
        Assert.Equal("L", doc.DocumentElement.GetAttribute("NameSpace"))
        Assert.Equal("Birds Test Local English French", doc.SelectSingleNode("/AmpsDictionary/DocumentInformation").
            ChildNodes.Cast(Of Xml.XmlNode)().Select(Function(n) n.InnerText).Aggregate(Function(a, b) a & " " & b))
        Assert.Empty(SavedEntries("birds.xml"))

        ChooseInLoadDialog(Nothing)
        Main.mnuFileLoad.PerformClick()
        Assert.Equal({"birds.xml"}, LoadDialogFiles)
    End Sub

    <Fact>
    Public Sub CancelledNewLeavesNothingToSaveOverTheOldDictionary()
        WriteDictionary("local", "animals.xml", "cat", "chat")
        Start("animals.xml")
        Main.btDelete.PerformClick()
        ' Deleting makes unsaved changes, so New asks first; No leaves the file at its one entry.
        AnswerBox("Save Changes", "No")
        Answer(Of frmNew)(Sub(d) d.btnCancel.PerformClick())
        Main.mnuFileNew.PerformClick()

        Assert.False(Main.mnuFileSave.Enabled Or Main.mnuFileSaveReverse.Enabled)
        Assert.False(Main.bDirty)
        Main.mnuFileSave.PerformClick()
        Main.mnuFileSaveReverse.PerformClick()
        Assert.Equal({"cat=chat"}, SavedEntries("animals.xml"))
    End Sub
End Class

''' <summary>
''' Checks the Preview button: an empty dictionary gets a Dictionary Empty message, and Cancel in
''' frmPreview1 opens no frmShowPreview. OK there shows the entry count and prints all 100 entries
''' over two pages.
''' </summary>
Public Class PreviewTests
    Inherits FormTest

    <Fact>
    Public Sub AnEmptyDictionaryHasNothingToPreview()
        WriteDictionary("local", "empty.xml")
        Start("empty.xml")
        Dim told As Boolean
        Answer(Of Form)(Sub(f)
                            told = True
                            f.Controls.OfType(Of Button)().First().PerformClick()
                        End Sub, Function(f) f.Text = "Dictionary Empty")
        Main.btnPreview.PerformClick()

        Assert.True(told)
    End Sub

    <Fact>
    Public Sub CancelShowsNoPreviewAndOkPreviewsEveryEntryOverTwoPages()
        Dim pairs As New List(Of String)
        For i As Integer = 1 To 100
            pairs.AddRange({"word" & i, "mot" & i})
        Next
        WriteDictionary("local", "many.xml", pairs.ToArray())
        Start("many.xml")
        Dim previews, pages As Integer
        Answer(Of frmShowPreview)(
            Sub(d)
                previews += 1
                ' Runs after frmShowPreview's own PrintPage handler, once per page.
                AddHandler d.pdDictionary.PrintPage, Sub(s, e) pages += 1
                ' PreviewPrintController renders the pages to images, so Print needs no printer or
                ' preview window.
                d.pdDictionary.PrintController = New Drawing.Printing.PreviewPrintController
                d.pdDictionary.Print()
                d.Close()
            End Sub)

        Answer(Of frmPreview1)(Sub(d) d.btnCancel.PerformClick())
        Main.btnPreview.PerformClick()
        Assert.Equal(0, previews)

        Dim countText As String = ""
        Answer(Of frmPreview1)(Sub(d)
                                   countText = d.sbText.Text
                                   d.btnOK.PerformClick()
                               End Sub)
        Main.btnPreview.PerformClick()
        Assert.Equal("100 entries in dictionary.", countText)
        Assert.Equal(1, previews)
        ' Two calls: the first page ends with HasMorePages True, and the second finishes the rows.
        Assert.Equal(2, pages)
    End Sub
End Class

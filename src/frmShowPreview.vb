''' <summary>
''' Prints frmMain's word grid as two columns under their captions, one page per PrintPage call.
''' BeginPrint resets iRow, and each page carries on from it down to the bottom margin. HasMorePages
''' asks for another page while rows remain. bReverse is read on each page and swaps which language
''' prints first.
''' </summary>
Public Class frmShowPreview
    Public bReverse As Boolean = False

    Dim iRow As Integer

    Private Sub pdDictionary_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles pdDictionary.BeginPrint
        iRow = 0
    End Sub

    ''' <summary>
    ''' Prints the two column captions, then as many of frmMain's entries as the page holds, in the
    ''' grid's order. With bReverse the second language comes first.
    ''' </summary>
    Private Sub pdDictionary_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles pdDictionary.PrintPage
        Dim sKey1 As String = "Value1"
        Dim sKey2 As String = "Value2"
        If bReverse Then
            sKey1 = "Value2"
            sKey2 = "Value1"
        End If

        Dim rows As New List(Of TenTec.Windows.iGridLib.iGRow)(frmMain.iGridWords.Rows)
        Dim x1 As Single = e.MarginBounds.Left
        ' The second column starts halfway across the margin box: Left 100 and Width 650 put it at
        ' 425.
        Dim x2 As Single = e.MarginBounds.Left + e.MarginBounds.Width / 2
        Dim y As Single = e.MarginBounds.Top
        Dim lineHeight As Single = Font.GetHeight(e.Graphics)

        Using fontBold As New Font(Font, FontStyle.Bold)
            e.Graphics.DrawString(frmMain.iGridWords.Cols(sKey1).Text, fontBold, Brushes.Black, x1, y)
            e.Graphics.DrawString(frmMain.iGridWords.Cols(sKey2).Text, fontBold, Brushes.Black, x2, y)
        End Using
        y = y + lineHeight * 2

        ' A row is drawn only if its whole line fits above the bottom margin.
        Do While iRow < rows.Count AndAlso y + lineHeight <= e.MarginBounds.Bottom
            ' Appending an empty string prints a Nothing value as blank.
            e.Graphics.DrawString(rows(iRow).Cells(sKey1).Value & "", Font, Brushes.Black, x1, y)
            e.Graphics.DrawString(rows(iRow).Cells(sKey2).Value & "", Font, Brushes.Black, x2, y)
            y = y + lineHeight
            iRow = iRow + 1
        Loop

        e.HasMorePages = iRow < rows.Count
    End Sub
End Class

' Edits a two-column word dictionary kept as an XML file, with each entry shown as a row in a
' grid. Opening a file goes through DoLoadFile, which picks a folder and a file name, then DoLoad,
' which parses the XML into a list, and PrepareList, which fills the grid; DoSave writes the grid
' back out in the same layout. Typing in the find box runs DoQuery to hide rows that don't match,
' and RefreshStatusStrip reports the entry and match counts. The form-level fields carry the
' loaded document's header values, file name and dirty flag between load, edit and save. DirtySave
' or CheckSave is asked before the grid is cleared or the program ends.
Imports System.IO
Imports System.Text
Imports System.Xml
Imports iGridLib = TenTec.Windows.iGridLib

Public Class frmMain
    Dim sDisplayLanguage As String

    Dim iWordTotal As Integer = 0
    Dim iWordCount As Integer = 0
    ''' <summary>
    ''' Namespace written to and read from the root's NameSpace attribute; "L" is the default when
    ''' the root has no attributes, and DoSave always writes "L".
    ''' </summary>
    Dim sRealm As String = "L"
    ''' <summary>
    ''' Set by a committed cell edit or a delete, and cleared by DoSave and DoClearBook; it decides
    ''' whether the save prompt appears.
    ''' </summary>
    Public bDirty As Boolean = False
    ''' <summary>
    ''' Header values from the DocumentInformation element; sValue1 and sValue2 also become the grid
    ''' column captions, and sFileName is a bare name joined to sDocLoadPath.
    ''' </summary>
    Dim sDictionaryName, sUsage, sSource, sValue1, sValue2, sTimeStamp, sFileName As String
    ''' <summary>
    ''' Order matters: PrepareGrid creates the Value1 and Value2 columns that DoSetLanguage looks up
    ''' by key, and only then does DoLoadFile show the open dialog.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "AMPS Dictionary Editor"
        'Make sure that required folders are present

        CheckPaths()

        sbProgress.Visible = False

        PrepareGrid()
        sDisplayLanguage = "ENG"

        DoSetLanguage(sDisplayLanguage)

        DoLoadFile(False)
    End Sub
    Private Function CheckSave() As Boolean
        Dim Title, Prompt As String
        Dim style As Integer
        Dim response As Integer
        Title = "Save Changes"   ' Set title.
        Dim result As MsgBoxResult
        ' When nothing has changed, no prompt is shown and result keeps its default, which isn't
        ' Yes, so the function returns False.
        If bDirty Then
            result = MsgBox("Save current dictionary?", MsgBoxStyle.YesNoCancel, Title)
        End If

        ' Only Yes returns True; No and Cancel both return False.
        If result = MsgBoxResult.Yes Then
            ' User chose Yes. Do SAVE and continue to the exit
            Return True
        Else
            Return False
        End If
    End Function
    Private Sub DoShutDown()
        Dim bCont As Boolean = False
        ' The program ends after this whether or not a save was made.
        If CheckSave() = True Then
            DoSave(sDocLoadPath & sFileName)
        End If

        End
    End Sub

    Private Sub mnuFileExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileExit.Click
        DoShutDown()
    End Sub

    Private Sub mnuLangEng_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLangEng.Click
        sDisplayLanguage = "ENG"
        DoSetLanguage(sDisplayLanguage)
    End Sub

    Private Sub mnuLangHeb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLangHeb.Click
        sDisplayLanguage = "HEB"
        DoSetLanguage(sDisplayLanguage)
    End Sub
    ''' <summary>
    ''' Anything other than "HEB" is handled as English, giving left-to-right layout and the English
    ''' menu item checked.
    ''' </summary>
    Private Sub DoSetLanguage(ByVal language As String)
        ' Set the menu status.

        Select Case language
            Case Is = "HEB"
                Me.RightToLeft = Windows.Forms.RightToLeft.Yes
                mnuLangEng.Checked = False
                mnuLangHeb.Checked = True
            Case Else
                Me.RightToLeft = Windows.Forms.RightToLeft.No
                mnuLangEng.Checked = True
                mnuLangHeb.Checked = False
        End Select

        ' The column headers are re-centred after each direction change.
        With iGridWords
            .Cols("Value1").ColHdrStyle.TextAlign = iGridLib.iGContentAlignment.MiddleCenter
            .Cols("Value2").ColHdrStyle.TextAlign = iGridLib.iGContentAlignment.MiddleCenter
        End With


    End Sub
    ''' <summary>
    ''' Replaces any earlier sort criteria with a single column chosen by the language code, then
    ''' sorts.
    ''' </summary>
    Private Sub SortGrid(ByVal sSortLanguage As String)
        iGridWords.SortObject.Clear()
        Select Case sSortLanguage
            Case "HEB"
                iGridWords.SortObject.Add("Hebrew")
            Case Else
                iGridWords.SortObject.Add("English")
        End Select
        iGridWords.Sort()

    End Sub

    Private Sub mnuFileExport_Click(sender As System.Object, e As System.EventArgs)
        ' Writes the grid to a fixed path in normal column order, separate from the loaded file.
        DoSave("c:\amps\xml\output2.xml")
    End Sub

    ''' <summary>
    ''' Output layout: an AmpsDictionary root with Generated and NameSpace attributes, one
    ''' DocumentInformation element with five children, then one Key element per grid row holding V1
    ''' and V2 attributes. With bReverse the two header values and the two cell values of every row
    ''' change places, so V1 takes the Value2 column.
    ''' </summary>
    Private Sub DoSave(ByVal fullpath As String, Optional ByVal bReverse As Boolean = False)


        Dim xmlWriter As XmlTextWriter
        Dim uEncoding As New UnicodeEncoding()
        Dim dtNow As DateTime
        Dim iSortOrder As Integer
        Dim sKey As String
        Dim sGenerated As String
        ' Source and namespace are reset on every save, so the values read at load aren't written
        ' back.
        sSource = "Local"
        sRealm = "L"

        ' UnicodeEncoding writes the file as UTF-16, and an existing file at the path is
        ' overwritten.
        xmlWriter = New XmlTextWriter(fullpath, uEncoding)
        iSortOrder = 0
        sKey = ""
        dtNow = Now()
        ' Local time with no zone, e.g. 2:05 PM on the 3rd of March gives "yyyy-03-03T14:05:00"
        ' with the year filled in.
        sGenerated = dtNow.ToString("yyyy-MM-ddTHH:mm:ss")

        With xmlWriter
            .Formatting = Formatting.Indented
            .WriteStartDocument(True)
            ' Grab the document element.
            .WriteStartElement("AmpsDictionary")
            .WriteAttributeString("Generated", sGenerated)
            .WriteAttributeString("NameSpace", sRealm)
            .WriteStartElement("DocumentInformation")
            .WriteElementString("Name", sDictionaryName)
            .WriteElementString("Usage", sUsage)
            .WriteElementString("Source", sSource)
            If bReverse Then
                .WriteElementString("Value1", sValue2)
                .WriteElementString("Value2", sValue1)
            Else
                .WriteElementString("Value1", sValue1)
                .WriteElementString("Value2", sValue2)
            End If
            .WriteEndElement() 'Document Information
            Dim row As iGridLib.iGRow
            ' Hidden rows from a find are still written, because the loop covers every row and not
            ' only the visible ones.
            For Each row In iGridWords.Rows
                .WriteStartElement("Key")
                If bReverse Then
                    ' Concatenating with "" turns a Nothing cell value into an empty string, so
                    ' every Key gets both attributes.
                    .WriteAttributeString("V1", row.Cells("Value2").Value & "")
                    .WriteAttributeString("V2", row.Cells("Value1").Value & "")
                Else
                    .WriteAttributeString("V1", row.Cells("Value1").Value & "")
                    .WriteAttributeString("V2", row.Cells("Value2").Value & "")
                End If
                .WriteEndElement()
            Next
            .WriteEndElement()
            .Flush()
            .Close()
        End With
        bDirty = False
        Exit Sub

    End Sub


    ''' <summary>
    ''' Two rows and columns are added only so the preferred row height can be measured; they are
    ''' then cleared before the real columns are added.
    ''' </summary>
    Private Sub PrepareGrid()

        With iGridWords
            .Cols.AddRange(2)
            .Rows.AddRange(2)
            .DefaultRow.Height = .GetPreferredRowHeight(True, True)
            .Rows.Clear()
            .Cols.Clear()
            .RowMode = True
        End With

        ' Both columns are reached everywhere else by the keys "Value1" and "Value2", so these
        ' keys must not change.
        Dim colValue1 As iGridLib.iGCol = iGridWords.Cols.Add()
        With colValue1
            .Key = "Value1"
            .Text = "Value1"
            .Visible = True
            .SortType = iGridLib.iGSortType.Text
        End With

        Dim colValue2 As iGridLib.iGCol = iGridWords.Cols.Add()
        With colValue2
            .Key = "Value2"
            .Text = "Value2"
            .Visible = True
            .SortType = iGridLib.iGSortType.Text
        End With

    End Sub

    ''' <summary>
    ''' Fills the header fields and text boxes from the file, then hands the parsed entries to
    ''' PrepareList; a path that doesn't exist only shows an error box and leaves the grid as it
    ''' was.
    ''' </summary>
    Private Sub DoLoad(ByVal XmlFilePath As String)

        '      Do_Load with a collection of words in an object

        Dim xmlDocument As XmlDocument
        Dim nodeElement As XmlNode
        Dim nodelist As XmlNodeList
        Dim objWordList As List(Of WORD)
        Dim newWord As WORD

        If System.IO.File.Exists(XmlFilePath) = True Then

            objWordList = New List(Of WORD)
            xmlDocument = New XmlDocument()
            ' With the resolver set to Nothing, external references such as a DTD aren't fetched
            ' while loading.
            xmlDocument.XmlResolver = Nothing
            xmlDocument.Load(XmlFilePath)

            nodeElement = xmlDocument.SelectSingleNode("/AmpsDictionary")

            ' When the root has any attributes, both NameSpace and Generated are read from it.
            If nodeElement.Attributes.Count > 0 Then
                sRealm = nodeElement.Attributes.ItemOf("NameSpace").Value
                sTimeStamp = nodeElement.Attributes.ItemOf("Generated").Value
            Else
                sRealm = "L"
                sTimeStamp = ""
            End If
            'Data for DOCUMENT INFORMATION
            nodeElement = xmlDocument.SelectSingleNode("/AmpsDictionary/DocumentInformation")

            sDictionaryName = nodeElement("Name").InnerText
            sUsage = nodeElement("Usage").InnerText
            sSource = nodeElement("Source").InnerText
            sValue1 = nodeElement("Value1").InnerText
            sValue2 = nodeElement("Value2").InnerText


            nodelist = xmlDocument.SelectNodes("/AmpsDictionary/Key")
            For Each nodeElement In nodelist

                'Create a new instance of the WORD object
                newWord = New WORD

                ' A Key that has neither V1 nor V2 filled in is dropped, so a reload of a saved
                ' file can have fewer rows than the grid had.
                If nodeElement.Attributes IsNot Nothing AndAlso nodeElement.Attributes.Count > 0 Then

                    newWord.V1 = nodeElement.Attributes.ItemOf("V1").InnerText
                    newWord.V2 = nodeElement.Attributes.ItemOf("V2").InnerText

                    If newWord.V1 <> "" Or newWord.V2 <> "" Then
                        objWordList.Add(newWord)
                    End If

                End If
            Next
            ' PrepareList replaces this count with the number of parsed entries.
            iWordTotal = iGridWords.Rows.Count
            Me.Text = My.Application.Info.Description & " - " & sFileName
            txtDictionary.Text = sDictionaryName
            txtUsage.Text = sUsage
            txtSource.Text = sSource
            txtGenerated.Text = sTimeStamp
            PrepareList(objWordList)
        Else
            MessageBox.Show(XmlFilePath & " file does not exists", "File Not Found", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If


    End Sub


    ''' <summary>
    ''' The grid is cleared and refilled from the list in order, and the column captions are taken
    ''' from sValue1 and sValue2. Each row added goes at the end, so iPointer is always the index of
    ''' the new row.
    ''' </summary>
    Private Sub PrepareList(ByVal objWordList As List(Of WORD))

        iGridWords.SuspendLayout()

        ' Any exception while filling the grid is dropped and the rows added so far stay;
        ' ResumeLayout is outside the Try so it always runs.
        Try
            Dim iPointer As Integer = 0

            iWordTotal = objWordList.Count

            iGridWords.Rows.Clear()

            iGridWords.Cols.Item("Value1").Text = sValue1
            iGridWords.Cols.Item("Value2").Text = sValue2

            Dim myWORD As WORD
            For Each myWORD In objWordList

                With iGridWords
                    .Rows.Add()
                    .Cells(iPointer, "Value1").Value = myWORD.V1
                    .Cells(iPointer, "Value2").Value = myWORD.V2
                End With

                iPointer = iPointer + 1

            Next

            RefreshStatusStrip()

        Catch ex As Exception

        End Try

        iGridWords.ResumeLayout()

    End Sub
    ''' <summary>
    ''' With 1 entry and 0 shown the text reads "1 dictionary entry, 0 shown"; with 5 entries and 2
    ''' shown it reads "5 dictionary entries, 2 shown".
    ''' </summary>
    Private Sub RefreshStatusStrip()


        lblStatusRealm.Text = sRealm


        If iWordTotal = 1 Then
            lblStatusText.Text = iWordTotal & " dictionary entry"
        Else
            lblStatusText.Text = iWordTotal & " dictionary entries"
        End If

        If iWordCount = 1 Then
            lblStatusText.Text = lblStatusText.Text & ", " & iWordCount & " shown"
        Else
            lblStatusText.Text = lblStatusText.Text & ", " & iWordCount & " shown"
        End If

    End Sub
    ''' <summary>
    ''' A row stays visible when the find text is empty or is found anywhere in either column,
    ''' ignoring case; for example "ab" matches "Cabin". iWordCount becomes the number of visible
    ''' rows.
    ''' </summary>
    Private Sub DoQuery()

        'Carry out masked query on the dictionary of words

        Dim match1, bMatch As Boolean
        match1 = False
        bMatch = False
        Dim iPosition As Integer
        Dim sValue As String
        Dim sWord As String = txtFind.Text
        iWordCount = 0


        For Each row As iGridLib.iGRow In iGridWords.Rows

            match1 = False
            bMatch = False

            If sWord = "" Then
                match1 = True
                bMatch = True
            End If

            If Not match1 Then
                Try
                    ' A cell value that isn't a String makes DirectCast throw, and that cell is
                    ' then treated as not matching; a Nothing value makes InStr return 0.
                    sValue = DirectCast(row.Cells("Value1").Value, String)
                    iPosition = InStr(sValue, sWord, CompareMethod.Text)
                Catch ex As Exception
                    sValue = ""
                    iPosition = 0
                End Try
                If iPosition > 0 Then
                    match1 = True
                    bMatch = True
                End If

            End If
            'Test value 2
            If Not match1 Then


                Try
                    sValue = DirectCast(row.Cells("Value2").Value, String)
                    iPosition = InStr(sValue, sWord, CompareMethod.Text)
                Catch ex As Exception
                    sValue = ""
                    iPosition = 0
                End Try
                If iPosition > 0 Then
                    match1 = True
                    bMatch = True
                End If
            End If

            row.Visible = bMatch
            If bMatch Then
                iWordCount = iWordCount + 1
            End If
        Next


        'Set the status bar
        RefreshStatusStrip()

    End Sub

    Private Sub btAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btAdd.Click
        DoAddWord()
    End Sub

    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        DoAddWord()
    End Sub

    ''' <summary>
    ''' With no current row a new row goes at the end; otherwise it is inserted above the current
    ''' row. bDirty isn't set here, and only a committed edit marks the dictionary changed.
    ''' </summary>
    Private Sub DoAddWord()
        If iGridWords.CurRow Is Nothing Then

            iGridWords.Rows.Add()
            iGridWords.PerformAction(iGridLib.iGActions.EditCell)

        Else

            iGridWords.Rows.Insert(iGridWords.CurRow.Index)
            iGridWords.PerformAction(iGridLib.iGActions.EditBegin)

        End If

        ' Counts every grid row, hidden ones included.
        iWordTotal = iGridWords.Rows.Count
        lblStatusText.Text = "Entry Added."
    End Sub

    ''' <summary>
    ''' Any pending edit is cancelled before the row is removed. With no current row, the exception
    ''' from CurRow is swallowed and nothing is deleted or marked changed.
    ''' </summary>
    Private Sub DoDeleteWord()

        Try
            Dim rowNo As Integer
            rowNo = iGridWords.CurRow.Index

            iGridWords.PerformAction(iGridLib.iGActions.Cancel)
            iGridWords.Rows.RemoveAt(rowNo)

        Catch ex As Exception
            ' No deletable row selected
            Exit Sub
        End Try
        bDirty = True
        lblStatusText.Text = "Entry Deleted."
    End Sub

    Private Sub btDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btDelete.Click
        DoDeleteWord()
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        DoDeleteWord()
    End Sub

    Private Sub ClearSearch()
        txtFind.Text = ""
    End Sub


    ''' <summary>
    ''' Clearing the text raises TextChanged, which reruns DoQuery and shows all rows again.
    ''' </summary>
    Private Sub txtFind_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFind.KeyDown
        'Clear the search box on escape
        Select Case e.KeyCode
            Case Keys.Escape
                e.Handled = True
                ClearSearch()
            Case Else

        End Select

    End Sub

    Private Sub txtFind_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFind.TextChanged
        ' Layout is held while DoQuery changes row visibility, so the grid redraws once.
        iGridWords.SuspendLayout()
        DoQuery()
        iGridWords.ResumeLayout()
    End Sub

    Private Sub iGridWords_AfterCommitEdit(sender As System.Object, e As iGridLib.iGAfterCommitEditEventArgs) Handles iGridWords.AfterCommitEdit
        bDirty = True
    End Sub

    Private Sub mnuEntryAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEntryAdd.Click
        DoAddWord()
    End Sub

    Private Sub mnuEntryDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEntryDelete.Click
        DoDeleteWord()
    End Sub

    Private Sub mnuMain_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles mnuMain.ItemClicked
    End Sub

    ''' <summary>
    ''' An entry whose text is "0" in either column is treated as invalid; the flag is worked out
    ''' per row inside the loop.
    ''' </summary>
    Private Sub BuildDictionary(ByVal sSourceLanguage As String)
        'Build the dictionary of words

        Dim bWordOK As Boolean

        Dim sKey1, sKey2 As String

        For Each row As iGridLib.iGRow In iGridWords.Rows
            sKey1 = row.Cells("Value1").Text
            sKey2 = row.Cells("Value2").Text
            bWordOK = True
            If sKey1 = "0" Or sKey2 = "0" Then
                'The word entry is invalid, so don't add it
                bWordOK = False
            End If
        Next


    End Sub
    Private Sub mnuFileLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileLoad.Click
        'Load Amps dictionary from local
        DirtySave()
        DoClearBook()

        DoLoadFile(False)

        Try
            txtFind.Focus()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' A network load reads from the cache folder and a local load from the local folder; the
    ''' chosen file name comes from the frmOpen dialog, and a cancel leaves sFileName empty.
    ''' </summary>
    Private Sub DoLoadFile(ByVal network As Boolean)

        If network Then
            sDocLoadPath = "C:\AMPS\xml\cache\"
        Else
            sDocLoadPath = "C:\AMPS\xml\local\"
        End If


        Dim frmDic As New frmOpen
        If network Then
            frmDic.Text = "Load AMPS dictionary - from cache"
        Else
            frmDic.Text = "Load AMPS dictionary - local"
        End If

        frmDic.ShowDialog()
        If frmDic.DialogResult = Windows.Forms.DialogResult.OK Then
            sFileName = frmDic.sFileName

        Else
            sFileName = ""
        End If

        frmDic.Dispose()
        If Not sFileName = "" Then
            Me.Cursor = Cursors.WaitCursor
            ' Lets the wait cursor appear before the load blocks the UI thread.
            Application.DoEvents()

            DoLoad(sDocLoadPath & sFileName)

            iGridWords.Cols.Item("Value1").AutoWidth()
            iGridWords.Cols.Item("Value2").AutoWidth()
            LockMenus(False)
            ' With the find box reset by DoClearBook, this shows every row and sets the shown
            ' count.
            DoQuery()
            Me.Cursor = Cursors.Default

        Else
            'No file loaded - therefore lock appropriate menus
            'No dictionary file present

            DoClearBook()
            iGridWords.Cols.Item("Value1").Width = 180
            iGridWords.Cols.Item("Value2").Width = 180


            LockMenus(True)
        End If
        ' The folder is always set back to local, so a later Save of a file opened from the cache
        ' writes that name into the local folder.
        sDocLoadPath = "C:\AMPS\xml\local\"


    End Sub
    Private Sub mnuFileSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileSave.Click
        DoSave(sDocLoadPath & sFileName)

    End Sub
    Private Sub mnuFileNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileNew.Click
        'Call new book routine

        DirtySave()
        DoClearBook()
        DoNewBook()

    End Sub
    ''' <summary>
    ''' Prompts only when bDirty is set, and saves only on Yes. Cancel does the same as No here, and
    ''' the caller then goes on to clear the grid.
    ''' </summary>
    Private Sub DirtySave()

        Dim Title, Prompt As String
        Dim style As Integer
        Dim response As Integer
        Title = "Save Changes"   ' Set title.
        Dim result As MsgBoxResult
        If bDirty Then
            result = MsgBox("Save current dictionary?", MsgBoxStyle.YesNoCancel, Title)
        End If

        If MsgBoxResult.Cancel = result Then
        ElseIf result = MsgBoxResult.Yes Then
            ' User chose Yes. Do SAVE and continue to the exit
            DoSave(sDocLoadPath & sFileName)
        End If


    End Sub
    ''' <summary>
    ''' Resets counts, text boxes, rows, column captions and the dirty flag, but leaves the header
    ''' fields, sFileName and the realm as they were.
    ''' </summary>
    Private Sub DoClearBook()

        iWordCount = 0
        iWordTotal = 0
        txtDictionary.Text = ""
        txtUsage.Text = ""
        txtSource.Text = ""
        txtGenerated.Text = ""

        iGridWords.Rows.Clear()
        bDirty = False

        iGridWords.Cols.Item("Value1").Text = ""
        iGridWords.Cols.Item("Value2").Text = ""


    End Sub

    ''' <summary>
    ''' The new dictionary is saved at once under sDocLoadPath and then read back through DoLoad, so
    ''' the text boxes, captions and status come from the written file. Since DoClearBook runs
    ''' first, the file holds a header and no Key entries.
    ''' </summary>
    Private Sub DoNewBook()

        Dim frmNew As New frmNew

        frmNew.ShowDialog()
        If frmNew.DialogResult = Windows.Forms.DialogResult.OK Then
            sFileName = frmNew.sFileName
            sDictionaryName = frmNew.sDictionaryName
            sUsage = frmNew.sUsage
            sSource = frmNew.sSource
            sValue1 = frmNew.sValue1
            sValue2 = frmNew.sValue2

            DoSave(sDocLoadPath & sFileName)

            DoLoad(sDocLoadPath & sFileName)


            iGridWords.Cols.Item("Value1").Width = 180
            iGridWords.Cols.Item("Value2").Width = 180

            LockMenus(False)

        Else
            sFileName = ""
            LockMenus(True)
        End If
        frmNew.Dispose()

    End Sub

    ''' <summary>
    ''' One flag turns on or off every control that edits, saves, previews or searches, so a view
    ''' with no file loaded can't be changed.
    ''' </summary>
    Private Sub LockMenus(ByVal locked As Boolean)

        Dim unlocked As Boolean = Not locked


        btAdd.Enabled = unlocked
        btDelete.Enabled = unlocked
        btnPreview.Enabled = unlocked

        mnuFileSave.Enabled = unlocked
        mnuFileSaveReverse.Enabled = unlocked
        mnuFileSaveAs.Enabled = unlocked

        mnuEdit.Enabled = unlocked

        iGridWords.Enabled = unlocked
        txtFind.Enabled = unlocked

    End Sub

    Private Sub btnPreview_Click(sender As System.Object, e As System.EventArgs) Handles btnPreview.Click
        DoPreview()
    End Sub
    ''' <summary>
    ''' The emptiness test uses iWordTotal, which counts all entries rather than just those shown by
    ''' the current find.
    ''' </summary>
    Private Sub DoPreview()
        'Preview the grid as a PD document

        If iWordTotal < 1 Then
            MsgBox("Nothing to preview", MsgBoxStyle.OkOnly, "Dictionary Empty")

            Exit Sub
        End If

        'Choose the direction to preview

        Dim frmPreview1 As New frmPreview1
        frmPreview1.sbText.Text = iWordTotal & " entries in dictionary."
        frmPreview1.ShowDialog()

        If frmPreview1.DialogResult <> Windows.Forms.DialogResult.OK Then

            Exit Sub
        End If

        Dim bReverse As Boolean = False

        ' The reverse choice is read before frmPreview1 is disposed and is passed to the preview
        ' form.
        If frmPreview1.rbReverse.Checked Then
            bReverse = True
        End If

        frmPreview1.Dispose()

        Dim frmPreview2 As New frmShowPreview
        frmPreview2.bReverse = bReverse

        frmPreview2.ShowDialog()
        frmPreview2.Dispose()

    End Sub

    Private Sub mnuCacheLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCacheLoad.Click
        'Load Amps dictionary from the network cache
        DirtySave()
        ' As with a local load, a save is offered before the grid is emptied and the cache dialog
        ' opened.
        DoClearBook()
        DoLoadFile(True)

        Try
            txtFind.Focus()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub mnuFileSaveReverse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileSaveReverse.Click
        ' Writes the swapped columns over the current file without changing the grid, so a reload
        ' shows Value1 and Value2 in each other's places.
        DoSave(sDocLoadPath & sFileName, True)
    End Sub
End Class

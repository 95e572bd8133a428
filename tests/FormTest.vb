''' <summary>
''' Runs the program's own forms in a working folder of its own, below which the program makes its
''' C:\AMPS\xml folders, and answers the dialogs that they show.
''' </summary>
Public MustInherit Class FormTest
    Implements IDisposable

    Protected ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Protected Main As frmMain
    ''' <summary>The title and the listed files of the last Load dialog answered.</summary>
    Protected LoadDialogTitle As String
    Protected LoadDialogFiles As String()
    Private ReadOnly timers As New List(Of Timer)

    Protected Sub New()
        Directory.CreateDirectory(DictionaryPath("local", ""))
        Directory.CreateDirectory(DictionaryPath("cache", ""))
        Environment.CurrentDirectory = Folder
    End Sub

    Protected Function DictionaryPath(ByVal realm As String, ByVal fileName As String) As String
        Return Path.Combine(Folder, "C:", "AMPS", "xml", realm, fileName)
    End Function

    ''' <summary>Writes a dictionary with Value1 "English" and Value2 "French" from V1, V2 pairs.</summary>
    Protected Sub WriteDictionary(ByVal realm As String, ByVal fileName As String, ByVal ParamArray pairs() As String)
        Dim keys As String = ""
        For i As Integer = 0 To pairs.Length - 1 Step 2
            keys &= String.Format("<Key V1=""{0}"" V2=""{1}"" />", pairs(i), pairs(i + 1))
        Next
        File.WriteAllText(DictionaryPath(realm, fileName),
            "<AmpsDictionary Generated=""2026-12-01T10:00:00"" NameSpace=""L""><DocumentInformation>" &
            "<Name>Animals</Name><Usage>Test</Usage><Source>Local</Source><Value1>English</Value1>" &
            "<Value2>French</Value2></DocumentInformation>" & keys & "</AmpsDictionary>")
    End Sub

    Protected Function SavedEntries(ByVal fileName As String) As String()
        Dim doc As New Xml.XmlDocument
        doc.Load(DictionaryPath("local", fileName))
        Return doc.SelectNodes("/AmpsDictionary/Key").Cast(Of Xml.XmlElement)().
            Select(Function(k) k.GetAttribute("V1") & "=" & k.GetAttribute("V2")).ToArray()
    End Function

    ''' <summary>Calls act with the first form of type T that is shown and fits the condition.</summary>
    Protected Sub Answer(Of T As Form)(ByVal act As Action(Of T), Optional ByVal condition As Func(Of T, Boolean) = Nothing)
        Dim timer As New Timer With {.Interval = 50}
        timers.Add(timer)
        AddHandler timer.Tick,
            Sub()
                For Each f As T In Application.OpenForms.OfType(Of T)().ToList()
                    If f.Visible AndAlso (condition Is Nothing OrElse condition(f)) Then
                        timer.Stop()
                        act(f)
                        Exit For
                    End If
                Next
            End Sub
        timer.Start()
    End Sub

    ''' <summary>Answers the message box with this title by its button with this caption.</summary>
    Protected Sub AnswerBox(ByVal title As String, ByVal button As String)
        Answer(Of Form)(Sub(f) f.Controls.OfType(Of Button)().First(Function(b) b.Text = button).PerformClick(),
                        Function(f) f.Text = title)
    End Sub

    ''' <summary>Starts frmMain as the program does, choosing fileName in its Load dialog, or
    ''' cancelling the dialog for Nothing.</summary>
    Protected Sub Start(ByVal fileName As String)
        ChooseInLoadDialog(fileName)
        Main = DICTIONARY.My.MyProject.Forms.frmMain
        Main.Show()
    End Sub

    Protected Sub ChooseInLoadDialog(ByVal fileName As String)
        Answer(Of frmOpen)(
            Sub(d)
                LoadDialogTitle = d.Text
                LoadDialogFiles = d.lstFiles.Items.Cast(Of String)().ToArray()
                If fileName Is Nothing Then
                    d.btnCancel.PerformClick()
                Else
                    d.lstFiles.SelectedItem = fileName
                    d.btnOK.PerformClick()
                End If
            End Sub)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each timer As Timer In timers
            timer.Dispose()
        Next
        If Main IsNot Nothing Then Main.Dispose()
        Environment.CurrentDirectory = Path.GetTempPath()
        Directory.Delete(Folder, True)
    End Sub
End Class

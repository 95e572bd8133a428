''' <summary>
''' Lists the .xml files of sDocLoadPath by file name alone. On OK with one selected, it puts that
''' name, without its folder, in sFileName and closes with OK.
''' </summary>
Public Class frmOpen
    Public sFileName As String = ""

    Private Sub frmOpen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'List the dictionary files of the folder that DoLoadFile chose
        For Each sFile As String In Directory.GetFiles(sDocLoadPath, "*.xml")
            lstFiles.Items.Add(Path.GetFileName(sFile))
        Next
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' With nothing selected the dialog stays open.
        If lstFiles.SelectedItem Is Nothing Then
            Exit Sub
        End If

        sFileName = lstFiles.SelectedItem
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class

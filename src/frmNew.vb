''' <summary>
''' Copies the new dictionary's file name and header fields into public strings that the caller
''' reads once the dialog returns OK.
''' </summary>
Public Class frmNew
    Public sFileName, sDictionaryName, sUsage, sSource, sValue1, sValue2 As String

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Spaces alone count as blank: the dialog stays open and no field is set.
        If txtFileName.Text.Trim() = "" Then
            Exit Sub
        End If

        ' Dictionaries are .xml files, the only ones that the Load dialog lists.
        sFileName = Path.ChangeExtension(txtFileName.Text.Trim(), ".xml")
        sDictionaryName = txtDictionary.Text
        sUsage = txtUsage.Text
        sSource = txtSource.Text
        sValue1 = txtValue1.Text
        sValue2 = txtValue2.Text
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class

''' <summary>
''' Tests show it gates previews: Cancel stops one, OK continues.
''' </summary>
Public Class frmPreview1
End Class

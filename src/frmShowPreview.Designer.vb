<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmShowPreview
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ppcPreview = New System.Windows.Forms.PrintPreviewControl()
        Me.pdDictionary = New System.Drawing.Printing.PrintDocument()
        Me.SuspendLayout()
        '
        'ppcPreview
        '
        Me.ppcPreview.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ppcPreview.Document = Me.pdDictionary
        Me.ppcPreview.Name = "ppcPreview"
        Me.ppcPreview.TabIndex = 0
        '
        'pdDictionary
        '
        Me.pdDictionary.DocumentName = "AMPS Dictionary"
        '
        'frmShowPreview
        '
        Me.ClientSize = New System.Drawing.Size(700, 800)
        Me.Controls.Add(Me.ppcPreview)
        Me.Name = "frmShowPreview"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Preview Results"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ppcPreview As System.Windows.Forms.PrintPreviewControl
    Friend WithEvents pdDictionary As System.Drawing.Printing.PrintDocument
End Class

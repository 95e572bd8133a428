<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNew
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
        Me.lblFileName = New System.Windows.Forms.Label()
        Me.txtFileName = New System.Windows.Forms.TextBox()
        Me.lblDictionary = New System.Windows.Forms.Label()
        Me.txtDictionary = New System.Windows.Forms.TextBox()
        Me.lblUsage = New System.Windows.Forms.Label()
        Me.txtUsage = New System.Windows.Forms.TextBox()
        Me.lblSource = New System.Windows.Forms.Label()
        Me.txtSource = New System.Windows.Forms.TextBox()
        Me.lblValue1 = New System.Windows.Forms.Label()
        Me.txtValue1 = New System.Windows.Forms.TextBox()
        Me.lblValue2 = New System.Windows.Forms.Label()
        Me.txtValue2 = New System.Windows.Forms.TextBox()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblFileName
        '
        Me.lblFileName.AutoSize = True
        Me.lblFileName.Location = New System.Drawing.Point(12, 12)
        Me.lblFileName.Name = "lblFileName"
        Me.lblFileName.Text = "File Name"
        '
        'txtFileName
        '
        Me.txtFileName.Location = New System.Drawing.Point(12, 32)
        Me.txtFileName.Name = "txtFileName"
        Me.txtFileName.Size = New System.Drawing.Size(300, 20)
        Me.txtFileName.TabIndex = 0
        '
        'lblDictionary
        '
        Me.lblDictionary.AutoSize = True
        Me.lblDictionary.Location = New System.Drawing.Point(12, 64)
        Me.lblDictionary.Name = "lblDictionary"
        Me.lblDictionary.Text = "Dictionary Title"
        '
        'txtDictionary
        '
        Me.txtDictionary.Location = New System.Drawing.Point(12, 84)
        Me.txtDictionary.Name = "txtDictionary"
        Me.txtDictionary.Size = New System.Drawing.Size(300, 20)
        Me.txtDictionary.TabIndex = 1
        '
        'lblUsage
        '
        Me.lblUsage.AutoSize = True
        Me.lblUsage.Location = New System.Drawing.Point(12, 116)
        Me.lblUsage.Name = "lblUsage"
        Me.lblUsage.Text = "Dictionary Usage"
        '
        'txtUsage
        '
        Me.txtUsage.Location = New System.Drawing.Point(12, 136)
        Me.txtUsage.Name = "txtUsage"
        Me.txtUsage.Size = New System.Drawing.Size(300, 20)
        Me.txtUsage.TabIndex = 2
        '
        'lblSource
        '
        Me.lblSource.AutoSize = True
        Me.lblSource.Location = New System.Drawing.Point(12, 168)
        Me.lblSource.Name = "lblSource"
        Me.lblSource.Text = "Source"
        '
        'txtSource
        '
        Me.txtSource.Location = New System.Drawing.Point(12, 188)
        Me.txtSource.Name = "txtSource"
        Me.txtSource.Size = New System.Drawing.Size(300, 20)
        Me.txtSource.TabIndex = 3
        '
        'lblValue1
        '
        Me.lblValue1.AutoSize = True
        Me.lblValue1.Location = New System.Drawing.Point(12, 220)
        Me.lblValue1.Name = "lblValue1"
        Me.lblValue1.Text = "First Language"
        '
        'txtValue1
        '
        Me.txtValue1.Location = New System.Drawing.Point(12, 240)
        Me.txtValue1.Name = "txtValue1"
        Me.txtValue1.Size = New System.Drawing.Size(300, 20)
        Me.txtValue1.TabIndex = 4
        '
        'lblValue2
        '
        Me.lblValue2.AutoSize = True
        Me.lblValue2.Location = New System.Drawing.Point(12, 272)
        Me.lblValue2.Name = "lblValue2"
        Me.lblValue2.Text = "Second Language"
        '
        'txtValue2
        '
        Me.txtValue2.Location = New System.Drawing.Point(12, 292)
        Me.txtValue2.Name = "txtValue2"
        Me.txtValue2.Size = New System.Drawing.Size(300, 20)
        Me.txtValue2.TabIndex = 5
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(156, 324)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 25)
        Me.btnOK.TabIndex = 6
        Me.btnOK.Text = "OK"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(237, 324)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 25)
        Me.btnCancel.TabIndex = 7
        Me.btnCancel.Text = "Cancel"
        '
        'frmNew
        '
        Me.AcceptButton = Me.btnOK
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(324, 361)
        Me.Controls.Add(Me.lblFileName)
        Me.Controls.Add(Me.txtFileName)
        Me.Controls.Add(Me.lblDictionary)
        Me.Controls.Add(Me.txtDictionary)
        Me.Controls.Add(Me.lblUsage)
        Me.Controls.Add(Me.txtUsage)
        Me.Controls.Add(Me.lblSource)
        Me.Controls.Add(Me.txtSource)
        Me.Controls.Add(Me.lblValue1)
        Me.Controls.Add(Me.txtValue1)
        Me.Controls.Add(Me.lblValue2)
        Me.Controls.Add(Me.txtValue2)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmNew"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "New AMPS dictionary"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblFileName As System.Windows.Forms.Label
    Friend WithEvents txtFileName As System.Windows.Forms.TextBox
    Friend WithEvents lblDictionary As System.Windows.Forms.Label
    Friend WithEvents txtDictionary As System.Windows.Forms.TextBox
    Friend WithEvents lblUsage As System.Windows.Forms.Label
    Friend WithEvents txtUsage As System.Windows.Forms.TextBox
    Friend WithEvents lblSource As System.Windows.Forms.Label
    Friend WithEvents txtSource As System.Windows.Forms.TextBox
    Friend WithEvents lblValue1 As System.Windows.Forms.Label
    Friend WithEvents txtValue1 As System.Windows.Forms.TextBox
    Friend WithEvents lblValue2 As System.Windows.Forms.Label
    Friend WithEvents txtValue2 As System.Windows.Forms.TextBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.mnuMain = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFileNew = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuFileLoad = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCacheLoad = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuFileSave = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFileSaveAs = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuFileExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuEntryAdd = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuEntryDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.LanguageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLangEng = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLangHeb = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.lblStatusRealm = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblStatusText = New System.Windows.Forms.ToolStripStatusLabel()
        Me.sbProgress = New System.Windows.Forms.ToolStripProgressBar()
        Me.IGrid2DefaultCellStyle = New TenTec.Windows.iGridLib.iGCellStyle(True)
        Me.IGrid2DefaultColHdrStyle = New TenTec.Windows.iGridLib.iGColHdrStyle(True)
        Me.IGrid2RowTextColCellStyle = New TenTec.Windows.iGridLib.iGCellStyle(True)
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.btAdd = New System.Windows.Forms.ToolStripButton()
        Me.btDelete = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnPreview = New System.Windows.Forms.ToolStripButton()
        Me.tpg_Titles = New System.Windows.Forms.TabPage()
        Me.tpg_Names = New System.Windows.Forms.TabPage()
        Me.tpg_AMPS = New System.Windows.Forms.TabPage()
        Me.pnlAMPSData = New System.Windows.Forms.Panel()
        Me.pnlDataUpdate = New System.Windows.Forms.Panel()
        Me.lblGenerated = New System.Windows.Forms.Label()
        Me.txtGenerated = New System.Windows.Forms.TextBox()
        Me.lblSource = New System.Windows.Forms.Label()
        Me.txtSource = New System.Windows.Forms.TextBox()
        Me.lblUsage = New System.Windows.Forms.Label()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.txtDictionary = New System.Windows.Forms.TextBox()
        Me.txtUsage = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtFind = New System.Windows.Forms.TextBox()
        Me.iGridWords = New TenTec.Windows.iGridLib.iGrid()
        Me.IGrid1DefaultCellStyle = New TenTec.Windows.iGridLib.iGCellStyle(True)
        Me.IGrid1DefaultColHdrStyle = New TenTec.Windows.iGridLib.iGColHdrStyle(True)
        Me.IGrid1RowTextColCellStyle = New TenTec.Windows.iGridLib.iGCellStyle(True)
        Me.mnuFileSaveReverse = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuMain.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.tpg_AMPS.SuspendLayout()
        Me.pnlDataUpdate.SuspendLayout()
        CType(Me.iGridWords, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'mnuMain
        '
        Me.mnuMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.mnuEdit, Me.LanguageToolStripMenuItem})
        Me.mnuMain.Location = New System.Drawing.Point(0, 0)
        Me.mnuMain.Name = "mnuMain"
        Me.mnuMain.Padding = New System.Windows.Forms.Padding(8, 3, 0, 3)
        Me.mnuMain.Size = New System.Drawing.Size(1186, 25)
        Me.mnuMain.TabIndex = 0
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFileNew, Me.ToolStripSeparator5, Me.mnuFileLoad, Me.mnuCacheLoad, Me.ToolStripSeparator2, Me.mnuFileSave, Me.mnuFileSaveReverse, Me.mnuFileSaveAs, Me.ToolStripSeparator4, Me.mnuFileExit})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 19)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'mnuFileNew
        '
        Me.mnuFileNew.Name = "mnuFileNew"
        Me.mnuFileNew.Size = New System.Drawing.Size(266, 22)
        Me.mnuFileNew.Text = "New Dictionary"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(263, 6)
        '
        'mnuFileLoad
        '
        Me.mnuFileLoad.Name = "mnuFileLoad"
        Me.mnuFileLoad.Size = New System.Drawing.Size(266, 22)
        Me.mnuFileLoad.Text = "Load Dictionary"
        '
        'mnuCacheLoad
        '
        Me.mnuCacheLoad.Name = "mnuCacheLoad"
        Me.mnuCacheLoad.Size = New System.Drawing.Size(266, 22)
        Me.mnuCacheLoad.Text = "Load Dictionary from network cache"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(263, 6)
        '
        'mnuFileSave
        '
        Me.mnuFileSave.Name = "mnuFileSave"
        Me.mnuFileSave.Size = New System.Drawing.Size(266, 22)
        Me.mnuFileSave.Text = "Save Dictionary"
        '
        'mnuFileSaveAs
        '
        Me.mnuFileSaveAs.Name = "mnuFileSaveAs"
        Me.mnuFileSaveAs.Size = New System.Drawing.Size(266, 22)
        Me.mnuFileSaveAs.Text = "Save As"
        Me.mnuFileSaveAs.Visible = False
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(263, 6)
        '
        'mnuFileExit
        '
        Me.mnuFileExit.Name = "mnuFileExit"
        Me.mnuFileExit.Size = New System.Drawing.Size(266, 22)
        Me.mnuFileExit.Text = "Exit"
        '
        'mnuEdit
        '
        Me.mnuEdit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuEntryAdd, Me.mnuEntryDelete})
        Me.mnuEdit.Name = "mnuEdit"
        Me.mnuEdit.Size = New System.Drawing.Size(39, 19)
        Me.mnuEdit.Text = "Edit"
        '
        'mnuEntryAdd
        '
        Me.mnuEntryAdd.Name = "mnuEntryAdd"
        Me.mnuEntryAdd.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Insert), System.Windows.Forms.Keys)
        Me.mnuEntryAdd.Size = New System.Drawing.Size(193, 22)
        Me.mnuEntryAdd.Text = "Add Entry"
        '
        'mnuEntryDelete
        '
        Me.mnuEntryDelete.Name = "mnuEntryDelete"
        Me.mnuEntryDelete.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Delete), System.Windows.Forms.Keys)
        Me.mnuEntryDelete.Size = New System.Drawing.Size(193, 22)
        Me.mnuEntryDelete.Text = "Delete Entry"
        '
        'LanguageToolStripMenuItem
        '
        Me.LanguageToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuLangEng, Me.mnuLangHeb})
        Me.LanguageToolStripMenuItem.Name = "LanguageToolStripMenuItem"
        Me.LanguageToolStripMenuItem.Size = New System.Drawing.Size(71, 19)
        Me.LanguageToolStripMenuItem.Text = "Language"
        Me.LanguageToolStripMenuItem.Visible = False
        '
        'mnuLangEng
        '
        Me.mnuLangEng.Name = "mnuLangEng"
        Me.mnuLangEng.Size = New System.Drawing.Size(115, 22)
        Me.mnuLangEng.Text = "English"
        '
        'mnuLangHeb
        '
        Me.mnuLangHeb.Name = "mnuLangHeb"
        Me.mnuLangHeb.Size = New System.Drawing.Size(115, 22)
        Me.mnuLangHeb.Text = "Hebrew"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblStatusRealm, Me.lblStatusText, Me.sbProgress})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 635)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Padding = New System.Windows.Forms.Padding(1, 0, 19, 0)
        Me.StatusStrip1.Size = New System.Drawing.Size(1186, 34)
        Me.StatusStrip1.TabIndex = 1
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'lblStatusRealm
        '
        Me.lblStatusRealm.Name = "lblStatusRealm"
        Me.lblStatusRealm.Size = New System.Drawing.Size(13, 29)
        Me.lblStatusRealm.Text = "L"
        '
        'lblStatusText
        '
        Me.lblStatusText.Name = "lblStatusText"
        Me.lblStatusText.Size = New System.Drawing.Size(1013, 29)
        Me.lblStatusText.Spring = True
        Me.lblStatusText.Text = "status"
        Me.lblStatusText.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'sbProgress
        '
        Me.sbProgress.Name = "sbProgress"
        Me.sbProgress.Size = New System.Drawing.Size(138, 28)
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btAdd, Me.btDelete, Me.ToolStripSeparator1, Me.ToolStripSeparator3, Me.btnPreview})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 25)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1186, 25)
        Me.ToolStrip1.TabIndex = 3
        '
        'btAdd
        '
        Me.btAdd.Image = CType(resources.GetObject("btAdd.Image"), System.Drawing.Image)
        Me.btAdd.ImageTransparentColor = System.Drawing.Color.White
        Me.btAdd.Name = "btAdd"
        Me.btAdd.Size = New System.Drawing.Size(49, 22)
        Me.btAdd.Text = "Add"
        '
        'btDelete
        '
        Me.btDelete.Image = CType(resources.GetObject("btDelete.Image"), System.Drawing.Image)
        Me.btDelete.ImageTransparentColor = System.Drawing.Color.White
        Me.btDelete.Name = "btDelete"
        Me.btDelete.Size = New System.Drawing.Size(60, 22)
        Me.btDelete.Text = "Delete"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'btnPreview
        '
        Me.btnPreview.Image = CType(resources.GetObject("btnPreview.Image"), System.Drawing.Image)
        Me.btnPreview.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnPreview.Name = "btnPreview"
        Me.btnPreview.Size = New System.Drawing.Size(108, 22)
        Me.btnPreview.Text = "Preview Results"
        '
        'tpg_Titles
        '
        Me.tpg_Titles.Location = New System.Drawing.Point(4, 33)
        Me.tpg_Titles.Margin = New System.Windows.Forms.Padding(4)
        Me.tpg_Titles.Name = "tpg_Titles"
        Me.tpg_Titles.Padding = New System.Windows.Forms.Padding(4)
        Me.tpg_Titles.Size = New System.Drawing.Size(849, 523)
        Me.tpg_Titles.TabIndex = 0
        Me.tpg_Titles.Text = "Titles"
        Me.tpg_Titles.UseVisualStyleBackColor = True
        '
        'tpg_Names
        '
        Me.tpg_Names.Location = New System.Drawing.Point(4, 33)
        Me.tpg_Names.Margin = New System.Windows.Forms.Padding(4)
        Me.tpg_Names.Name = "tpg_Names"
        Me.tpg_Names.Padding = New System.Windows.Forms.Padding(4)
        Me.tpg_Names.Size = New System.Drawing.Size(849, 523)
        Me.tpg_Names.TabIndex = 1
        Me.tpg_Names.Text = "Names"
        Me.tpg_Names.UseVisualStyleBackColor = True
        '
        'tpg_AMPS
        '
        Me.tpg_AMPS.Controls.Add(Me.pnlAMPSData)
        Me.tpg_AMPS.Location = New System.Drawing.Point(4, 33)
        Me.tpg_AMPS.Margin = New System.Windows.Forms.Padding(4)
        Me.tpg_AMPS.Name = "tpg_AMPS"
        Me.tpg_AMPS.Padding = New System.Windows.Forms.Padding(4)
        Me.tpg_AMPS.Size = New System.Drawing.Size(849, 523)
        Me.tpg_AMPS.TabIndex = 2
        Me.tpg_AMPS.Text = "AMPS"
        Me.tpg_AMPS.UseVisualStyleBackColor = True
        '
        'pnlAMPSData
        '
        Me.pnlAMPSData.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlAMPSData.Location = New System.Drawing.Point(4, 4)
        Me.pnlAMPSData.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlAMPSData.Name = "pnlAMPSData"
        Me.pnlAMPSData.Size = New System.Drawing.Size(241, 515)
        Me.pnlAMPSData.TabIndex = 0
        '
        'pnlDataUpdate
        '
        Me.pnlDataUpdate.Controls.Add(Me.lblGenerated)
        Me.pnlDataUpdate.Controls.Add(Me.txtGenerated)
        Me.pnlDataUpdate.Controls.Add(Me.lblSource)
        Me.pnlDataUpdate.Controls.Add(Me.txtSource)
        Me.pnlDataUpdate.Controls.Add(Me.lblUsage)
        Me.pnlDataUpdate.Controls.Add(Me.lblTitle)
        Me.pnlDataUpdate.Controls.Add(Me.txtDictionary)
        Me.pnlDataUpdate.Controls.Add(Me.txtUsage)
        Me.pnlDataUpdate.Controls.Add(Me.Label1)
        Me.pnlDataUpdate.Controls.Add(Me.txtFind)
        Me.pnlDataUpdate.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlDataUpdate.Location = New System.Drawing.Point(0, 50)
        Me.pnlDataUpdate.Name = "pnlDataUpdate"
        Me.pnlDataUpdate.Size = New System.Drawing.Size(328, 585)
        Me.pnlDataUpdate.TabIndex = 4
        '
        'lblGenerated
        '
        Me.lblGenerated.AutoSize = True
        Me.lblGenerated.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGenerated.Location = New System.Drawing.Point(13, 326)
        Me.lblGenerated.Name = "lblGenerated"
        Me.lblGenerated.Size = New System.Drawing.Size(62, 13)
        Me.lblGenerated.TabIndex = 29
        Me.lblGenerated.Text = "Time Stamp"
        '
        'txtGenerated
        '
        Me.txtGenerated.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGenerated.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGenerated.Location = New System.Drawing.Point(10, 346)
        Me.txtGenerated.Name = "txtGenerated"
        Me.txtGenerated.ReadOnly = True
        Me.txtGenerated.Size = New System.Drawing.Size(303, 20)
        Me.txtGenerated.TabIndex = 28
        '
        'lblSource
        '
        Me.lblSource.AutoSize = True
        Me.lblSource.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSource.Location = New System.Drawing.Point(13, 280)
        Me.lblSource.Name = "lblSource"
        Me.lblSource.Size = New System.Drawing.Size(40, 13)
        Me.lblSource.TabIndex = 27
        Me.lblSource.Text = "Source"
        '
        'txtSource
        '
        Me.txtSource.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSource.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSource.Location = New System.Drawing.Point(10, 300)
        Me.txtSource.Name = "txtSource"
        Me.txtSource.ReadOnly = True
        Me.txtSource.Size = New System.Drawing.Size(303, 20)
        Me.txtSource.TabIndex = 22
        '
        'lblUsage
        '
        Me.lblUsage.AutoSize = True
        Me.lblUsage.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUsage.Location = New System.Drawing.Point(12, 150)
        Me.lblUsage.Name = "lblUsage"
        Me.lblUsage.Size = New System.Drawing.Size(88, 13)
        Me.lblUsage.TabIndex = 24
        Me.lblUsage.Text = "Dictionary Usage"
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(12, 93)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(78, 13)
        Me.lblTitle.TabIndex = 23
        Me.lblTitle.Text = "Dictionary Title"
        '
        'txtDictionary
        '
        Me.txtDictionary.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDictionary.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDictionary.Location = New System.Drawing.Point(9, 113)
        Me.txtDictionary.Name = "txtDictionary"
        Me.txtDictionary.ReadOnly = True
        Me.txtDictionary.Size = New System.Drawing.Size(304, 20)
        Me.txtDictionary.TabIndex = 18
        '
        'txtUsage
        '
        Me.txtUsage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtUsage.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUsage.Location = New System.Drawing.Point(9, 170)
        Me.txtUsage.Multiline = True
        Me.txtUsage.Name = "txtUsage"
        Me.txtUsage.ReadOnly = True
        Me.txtUsage.Size = New System.Drawing.Size(304, 75)
        Me.txtUsage.TabIndex = 19
        '
        'Label1
        '
        Me.Label1.Image = CType(resources.GetObject("Label1.Image"), System.Drawing.Image)
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(12, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 24)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Find"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtFind
        '
        Me.txtFind.Location = New System.Drawing.Point(12, 40)
        Me.txtFind.Name = "txtFind"
        Me.txtFind.Size = New System.Drawing.Size(301, 27)
        Me.txtFind.TabIndex = 2
        '
        'iGridWords
        '
        Me.iGridWords.DefaultCol.CellStyle = Me.IGrid1DefaultCellStyle
        Me.iGridWords.DefaultCol.ColHdrStyle = Me.IGrid1DefaultColHdrStyle
        Me.iGridWords.Dock = System.Windows.Forms.DockStyle.Fill
        Me.iGridWords.ForeColor = System.Drawing.SystemColors.WindowText
        Me.iGridWords.Header.Height = 26
        Me.iGridWords.Location = New System.Drawing.Point(328, 50)
        Me.iGridWords.Name = "iGridWords"
        Me.iGridWords.RowTextCol.CellStyle = Me.IGrid1RowTextColCellStyle
        Me.iGridWords.Size = New System.Drawing.Size(858, 585)
        Me.iGridWords.TabIndex = 5
        Me.iGridWords.TreeCol = Nothing
        Me.iGridWords.TreeLines.Color = System.Drawing.SystemColors.WindowText
        '
        'mnuFileSaveReverse
        '
        Me.mnuFileSaveReverse.Name = "mnuFileSaveReverse"
        Me.mnuFileSaveReverse.Size = New System.Drawing.Size(266, 22)
        Me.mnuFileSaveReverse.Text = "Save Reverse Dictionary"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1186, 669)
        Me.Controls.Add(Me.iGridWords)
        Me.Controls.Add(Me.pnlDataUpdate)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.mnuMain)
        Me.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.mnuMain
        Me.Margin = New System.Windows.Forms.Padding(6)
        Me.Name = "frmMain"
        Me.RightToLeftLayout = True
        Me.Text = "AMPS Dictionary Editor"
        Me.mnuMain.ResumeLayout(False)
        Me.mnuMain.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.tpg_AMPS.ResumeLayout(False)
        Me.pnlDataUpdate.ResumeLayout(False)
        Me.pnlDataUpdate.PerformLayout()
        CType(Me.iGridWords, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents mnuMain As System.Windows.Forms.MenuStrip
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFileExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblStatusText As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents sbProgress As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents LanguageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLangEng As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLangHeb As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IGrid2DefaultCellStyle As TenTec.Windows.iGridLib.iGCellStyle
    Friend WithEvents IGrid2DefaultColHdrStyle As TenTec.Windows.iGridLib.iGColHdrStyle
    Friend WithEvents IGrid2RowTextColCellStyle As TenTec.Windows.iGridLib.iGCellStyle
    Friend WithEvents tpg_Titles As System.Windows.Forms.TabPage
    Friend WithEvents tpg_Names As System.Windows.Forms.TabPage
    Friend WithEvents tpg_AMPS As System.Windows.Forms.TabPage
    Friend WithEvents pnlAMPSData As System.Windows.Forms.Panel
    Friend WithEvents mnuFileLoad As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pnlDataUpdate As System.Windows.Forms.Panel
    Friend WithEvents iGridWords As TenTec.Windows.iGridLib.iGrid
    Friend WithEvents IGrid1DefaultCellStyle As TenTec.Windows.iGridLib.iGCellStyle
    Friend WithEvents IGrid1DefaultColHdrStyle As TenTec.Windows.iGridLib.iGColHdrStyle
    Friend WithEvents IGrid1RowTextColCellStyle As TenTec.Windows.iGridLib.iGCellStyle
    Friend WithEvents lblStatusRealm As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents btAdd As System.Windows.Forms.ToolStripButton
    Friend WithEvents btDelete As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents txtFind As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents mnuEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEntryAdd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEntryDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuFileSave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnPreview As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuFileSaveAs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFileNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents lblSource As System.Windows.Forms.Label
    Friend WithEvents txtSource As System.Windows.Forms.TextBox
    Friend WithEvents lblUsage As System.Windows.Forms.Label
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents txtDictionary As System.Windows.Forms.TextBox
    Friend WithEvents txtUsage As System.Windows.Forms.TextBox
    Friend WithEvents lblGenerated As System.Windows.Forms.Label
    Friend WithEvents txtGenerated As System.Windows.Forms.TextBox
    Friend WithEvents mnuCacheLoad As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFileSaveReverse As System.Windows.Forms.ToolStripMenuItem
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnNew = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnOpen = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnSave = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnSaveAs = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnPageSetup = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnPrint = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnUndo = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnRedo = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnCut = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnCopy = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnPaste = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnFind = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnFindNext = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnReplace = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnGoTo = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnSelectAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnDeselectAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnTimeDate = New System.Windows.Forms.ToolStripMenuItem()
        Me.FormatToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnWordWrap = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnFont = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnColor = New System.Windows.Forms.ToolStripMenuItem()
        Me.TBackcolor = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnSpeaking = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnStatusBar = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnViewHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnAboutNotepad = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.Tcount = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TCountLines = New System.Windows.Forms.ToolStripStatusLabel()
        Me.RTB = New System.Windows.Forms.RichTextBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.TNew = New System.Windows.Forms.ToolStripButton()
        Me.TOpen = New System.Windows.Forms.ToolStripButton()
        Me.TSave = New System.Windows.Forms.ToolStripButton()
        Me.TPrint = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.TCut = New System.Windows.Forms.ToolStripButton()
        Me.TCopy = New System.Windows.Forms.ToolStripButton()
        Me.TPaste = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSpeaking = New System.Windows.Forms.ToolStripButton()
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.EditToolStripMenuItem, Me.FormatToolStripMenuItem, Me.ViewToolStripMenuItem, Me.MnHelp})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(637, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnNew, Me.MnOpen, Me.MnSave, Me.MnSaveAs, Me.ToolStripSeparator1, Me.MnPageSetup, Me.MnPrint, Me.ToolStripSeparator2, Me.MnExit})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'MnNew
        '
        Me.MnNew.Image = CType(resources.GetObject("MnNew.Image"), System.Drawing.Image)
        Me.MnNew.Name = "MnNew"
        Me.MnNew.Size = New System.Drawing.Size(142, 22)
        Me.MnNew.Text = "New"
        '
        'MnOpen
        '
        Me.MnOpen.Image = CType(resources.GetObject("MnOpen.Image"), System.Drawing.Image)
        Me.MnOpen.Name = "MnOpen"
        Me.MnOpen.Size = New System.Drawing.Size(142, 22)
        Me.MnOpen.Text = "Open"
        '
        'MnSave
        '
        Me.MnSave.Image = CType(resources.GetObject("MnSave.Image"), System.Drawing.Image)
        Me.MnSave.Name = "MnSave"
        Me.MnSave.Size = New System.Drawing.Size(142, 22)
        Me.MnSave.Text = "Save"
        '
        'MnSaveAs
        '
        Me.MnSaveAs.Image = CType(resources.GetObject("MnSaveAs.Image"), System.Drawing.Image)
        Me.MnSaveAs.Name = "MnSaveAs"
        Me.MnSaveAs.Size = New System.Drawing.Size(142, 22)
        Me.MnSaveAs.Text = "Save As"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(139, 6)
        '
        'MnPageSetup
        '
        Me.MnPageSetup.Name = "MnPageSetup"
        Me.MnPageSetup.Size = New System.Drawing.Size(142, 22)
        Me.MnPageSetup.Text = "Page Setup..."
        '
        'MnPrint
        '
        Me.MnPrint.Image = CType(resources.GetObject("MnPrint.Image"), System.Drawing.Image)
        Me.MnPrint.Name = "MnPrint"
        Me.MnPrint.Size = New System.Drawing.Size(142, 22)
        Me.MnPrint.Text = "Print..."
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(139, 6)
        '
        'MnExit
        '
        Me.MnExit.Image = CType(resources.GetObject("MnExit.Image"), System.Drawing.Image)
        Me.MnExit.Name = "MnExit"
        Me.MnExit.Size = New System.Drawing.Size(142, 22)
        Me.MnExit.Text = "Exit"
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnUndo, Me.MnRedo, Me.ToolStripSeparator5, Me.MnCut, Me.MnCopy, Me.MnPaste, Me.MnDelete, Me.ToolStripSeparator4, Me.MnFind, Me.MnFindNext, Me.MnReplace, Me.MnGoTo, Me.ToolStripSeparator3, Me.MnSelectAll, Me.MnDeselectAll, Me.MnTimeDate})
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        Me.EditToolStripMenuItem.Size = New System.Drawing.Size(39, 20)
        Me.EditToolStripMenuItem.Text = "Edit"
        '
        'MnUndo
        '
        Me.MnUndo.Image = CType(resources.GetObject("MnUndo.Image"), System.Drawing.Image)
        Me.MnUndo.Name = "MnUndo"
        Me.MnUndo.Size = New System.Drawing.Size(135, 22)
        Me.MnUndo.Text = "Undo"
        '
        'MnRedo
        '
        Me.MnRedo.Name = "MnRedo"
        Me.MnRedo.Size = New System.Drawing.Size(135, 22)
        Me.MnRedo.Text = "Redo"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(132, 6)
        '
        'MnCut
        '
        Me.MnCut.Image = CType(resources.GetObject("MnCut.Image"), System.Drawing.Image)
        Me.MnCut.Name = "MnCut"
        Me.MnCut.Size = New System.Drawing.Size(135, 22)
        Me.MnCut.Text = "Cut"
        '
        'MnCopy
        '
        Me.MnCopy.Name = "MnCopy"
        Me.MnCopy.Size = New System.Drawing.Size(135, 22)
        Me.MnCopy.Text = "Copy"
        '
        'MnPaste
        '
        Me.MnPaste.Name = "MnPaste"
        Me.MnPaste.Size = New System.Drawing.Size(135, 22)
        Me.MnPaste.Text = "Paste"
        '
        'MnDelete
        '
        Me.MnDelete.Image = CType(resources.GetObject("MnDelete.Image"), System.Drawing.Image)
        Me.MnDelete.Name = "MnDelete"
        Me.MnDelete.Size = New System.Drawing.Size(135, 22)
        Me.MnDelete.Text = "Delete"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(132, 6)
        '
        'MnFind
        '
        Me.MnFind.Image = CType(resources.GetObject("MnFind.Image"), System.Drawing.Image)
        Me.MnFind.Name = "MnFind"
        Me.MnFind.Size = New System.Drawing.Size(135, 22)
        Me.MnFind.Text = "Find..."
        '
        'MnFindNext
        '
        Me.MnFindNext.Name = "MnFindNext"
        Me.MnFindNext.Size = New System.Drawing.Size(135, 22)
        Me.MnFindNext.Text = "Find Next"
        '
        'MnReplace
        '
        Me.MnReplace.Name = "MnReplace"
        Me.MnReplace.Size = New System.Drawing.Size(135, 22)
        Me.MnReplace.Text = "Replace..."
        '
        'MnGoTo
        '
        Me.MnGoTo.Name = "MnGoTo"
        Me.MnGoTo.Size = New System.Drawing.Size(135, 22)
        Me.MnGoTo.Text = "Go to..."
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(132, 6)
        '
        'MnSelectAll
        '
        Me.MnSelectAll.Name = "MnSelectAll"
        Me.MnSelectAll.Size = New System.Drawing.Size(135, 22)
        Me.MnSelectAll.Text = "Select All"
        '
        'MnDeselectAll
        '
        Me.MnDeselectAll.Name = "MnDeselectAll"
        Me.MnDeselectAll.Size = New System.Drawing.Size(135, 22)
        Me.MnDeselectAll.Text = "Deselect All"
        '
        'MnTimeDate
        '
        Me.MnTimeDate.Image = CType(resources.GetObject("MnTimeDate.Image"), System.Drawing.Image)
        Me.MnTimeDate.Name = "MnTimeDate"
        Me.MnTimeDate.Size = New System.Drawing.Size(135, 22)
        Me.MnTimeDate.Text = "Time/Date"
        '
        'FormatToolStripMenuItem
        '
        Me.FormatToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnWordWrap, Me.MnFont, Me.MnColor, Me.TBackcolor, Me.MnSpeaking})
        Me.FormatToolStripMenuItem.Name = "FormatToolStripMenuItem"
        Me.FormatToolStripMenuItem.Size = New System.Drawing.Size(57, 20)
        Me.FormatToolStripMenuItem.Text = "Format"
        '
        'MnWordWrap
        '
        Me.MnWordWrap.Checked = True
        Me.MnWordWrap.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MnWordWrap.Name = "MnWordWrap"
        Me.MnWordWrap.Size = New System.Drawing.Size(134, 22)
        Me.MnWordWrap.Text = "Word Wrap"
        '
        'MnFont
        '
        Me.MnFont.Image = CType(resources.GetObject("MnFont.Image"), System.Drawing.Image)
        Me.MnFont.Name = "MnFont"
        Me.MnFont.Size = New System.Drawing.Size(134, 22)
        Me.MnFont.Text = "Font"
        '
        'MnColor
        '
        Me.MnColor.Name = "MnColor"
        Me.MnColor.Size = New System.Drawing.Size(134, 22)
        Me.MnColor.Text = "Color"
        '
        'TBackcolor
        '
        Me.TBackcolor.Name = "TBackcolor"
        Me.TBackcolor.Size = New System.Drawing.Size(134, 22)
        Me.TBackcolor.Text = "Back Color"
        '
        'MnSpeaking
        '
        Me.MnSpeaking.Image = CType(resources.GetObject("MnSpeaking.Image"), System.Drawing.Image)
        Me.MnSpeaking.Name = "MnSpeaking"
        Me.MnSpeaking.Size = New System.Drawing.Size(134, 22)
        Me.MnSpeaking.Text = "Speaking"
        '
        'ViewToolStripMenuItem
        '
        Me.ViewToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnStatusBar})
        Me.ViewToolStripMenuItem.Name = "ViewToolStripMenuItem"
        Me.ViewToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.ViewToolStripMenuItem.Text = "View"
        '
        'MnStatusBar
        '
        Me.MnStatusBar.Checked = True
        Me.MnStatusBar.CheckOnClick = True
        Me.MnStatusBar.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MnStatusBar.Name = "MnStatusBar"
        Me.MnStatusBar.Size = New System.Drawing.Size(126, 22)
        Me.MnStatusBar.Text = "Status Bar"
        '
        'MnHelp
        '
        Me.MnHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnViewHelp, Me.MnAboutNotepad})
        Me.MnHelp.Name = "MnHelp"
        Me.MnHelp.Size = New System.Drawing.Size(44, 20)
        Me.MnHelp.Text = "Help"
        '
        'MnViewHelp
        '
        Me.MnViewHelp.Name = "MnViewHelp"
        Me.MnViewHelp.Size = New System.Drawing.Size(156, 22)
        Me.MnViewHelp.Text = "View Help"
        '
        'MnAboutNotepad
        '
        Me.MnAboutNotepad.Name = "MnAboutNotepad"
        Me.MnAboutNotepad.Size = New System.Drawing.Size(156, 22)
        Me.MnAboutNotepad.Text = "About Notepad"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Tcount, Me.TCountLines})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 428)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(637, 22)
        Me.StatusStrip1.TabIndex = 1
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'Tcount
        '
        Me.Tcount.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Tcount.Name = "Tcount"
        Me.Tcount.Size = New System.Drawing.Size(0, 17)
        '
        'TCountLines
        '
        Me.TCountLines.Name = "TCountLines"
        Me.TCountLines.Size = New System.Drawing.Size(79, 17)
        Me.TCountLines.Text = "Count Lines : "
        '
        'RTB
        '
        Me.RTB.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RTB.EnableAutoDragDrop = True
        Me.RTB.Location = New System.Drawing.Point(0, 52)
        Me.RTB.Name = "RTB"
        Me.RTB.Size = New System.Drawing.Size(637, 376)
        Me.RTB.TabIndex = 2
        Me.RTB.Text = ""
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        Me.OpenFileDialog1.Filter = "Text Documents (*.txt)|*.txt"
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.Filter = "Text Documents (*.txt)|*.txt"
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'PageSetupDialog1
        '
        Me.PageSetupDialog1.Document = Me.PrintDocument1
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TNew, Me.TOpen, Me.TSave, Me.TPrint, Me.toolStripSeparator, Me.TCut, Me.TCopy, Me.TPaste, Me.toolStripSeparator6, Me.TSpeaking})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(637, 25)
        Me.ToolStrip1.TabIndex = 3
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'TNew
        '
        Me.TNew.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TNew.Image = CType(resources.GetObject("TNew.Image"), System.Drawing.Image)
        Me.TNew.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TNew.Name = "TNew"
        Me.TNew.Size = New System.Drawing.Size(23, 22)
        Me.TNew.Text = "&New"
        '
        'TOpen
        '
        Me.TOpen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TOpen.Image = CType(resources.GetObject("TOpen.Image"), System.Drawing.Image)
        Me.TOpen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TOpen.Name = "TOpen"
        Me.TOpen.Size = New System.Drawing.Size(23, 22)
        Me.TOpen.Text = "&Open"
        '
        'TSave
        '
        Me.TSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSave.Image = CType(resources.GetObject("TSave.Image"), System.Drawing.Image)
        Me.TSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSave.Name = "TSave"
        Me.TSave.Size = New System.Drawing.Size(23, 22)
        Me.TSave.Text = "&Save"
        '
        'TPrint
        '
        Me.TPrint.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TPrint.Image = CType(resources.GetObject("TPrint.Image"), System.Drawing.Image)
        Me.TPrint.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TPrint.Name = "TPrint"
        Me.TPrint.Size = New System.Drawing.Size(23, 22)
        Me.TPrint.Text = "&Print"
        '
        'toolStripSeparator
        '
        Me.toolStripSeparator.Name = "toolStripSeparator"
        Me.toolStripSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'TCut
        '
        Me.TCut.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TCut.Image = CType(resources.GetObject("TCut.Image"), System.Drawing.Image)
        Me.TCut.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TCut.Name = "TCut"
        Me.TCut.Size = New System.Drawing.Size(23, 22)
        Me.TCut.Text = "C&ut"
        '
        'TCopy
        '
        Me.TCopy.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TCopy.Image = CType(resources.GetObject("TCopy.Image"), System.Drawing.Image)
        Me.TCopy.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TCopy.Name = "TCopy"
        Me.TCopy.Size = New System.Drawing.Size(23, 22)
        Me.TCopy.Text = "&Copy"
        '
        'TPaste
        '
        Me.TPaste.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TPaste.Image = CType(resources.GetObject("TPaste.Image"), System.Drawing.Image)
        Me.TPaste.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TPaste.Name = "TPaste"
        Me.TPaste.Size = New System.Drawing.Size(23, 22)
        Me.TPaste.Text = "&Paste"
        '
        'toolStripSeparator6
        '
        Me.toolStripSeparator6.Name = "toolStripSeparator6"
        Me.toolStripSeparator6.Size = New System.Drawing.Size(6, 25)
        '
        'TSpeaking
        '
        Me.TSpeaking.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSpeaking.Image = CType(resources.GetObject("TSpeaking.Image"), System.Drawing.Image)
        Me.TSpeaking.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSpeaking.Name = "TSpeaking"
        Me.TSpeaking.Size = New System.Drawing.Size(23, 22)
        Me.TSpeaking.Text = "Speaking"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(637, 450)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.RTB)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Vb.Net Notepad 1.0"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnOpen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnSave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnSaveAs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnPageSetup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnPrint As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents EditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnUndo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnCut As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnCopy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnPaste As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnFind As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnFindNext As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnReplace As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnGoTo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnSelectAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnTimeDate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FormatToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnWordWrap As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnFont As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnColor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnStatusBar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnViewHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnAboutNotepad As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnSpeaking As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents Tcount As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents RTB As System.Windows.Forms.RichTextBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Friend WithEvents MnRedo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnDeselectAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents TCountLines As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TBackcolor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents TNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents TOpen As System.Windows.Forms.ToolStripButton
    Friend WithEvents TSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents TPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolStripSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TCut As System.Windows.Forms.ToolStripButton
    Friend WithEvents TCopy As System.Windows.Forms.ToolStripButton
    Friend WithEvents TPaste As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSpeaking As System.Windows.Forms.ToolStripButton

End Class

Partial Class frmCalrelinMain
    Inherits System.Windows.Forms.Form

    'NOTE: This procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCalrelinMain))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NewMI = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenMI = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveMI = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.DeleteMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.PrintSetupMI = New System.Windows.Forms.ToolStripMenuItem
        Me.PrintMI = New System.Windows.Forms.ToolStripMenuItem
        Me.PrintSchedMI = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.Recent = New System.Windows.Forms.ToolStripMenuItem
        Me.Label1 = New System.Windows.Forms.ToolStripMenuItem
        Me.Label2 = New System.Windows.Forms.ToolStripMenuItem
        Me.Label3 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.ExitMI = New System.Windows.Forms.ToolStripMenuItem
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TextModeMI = New System.Windows.Forms.ToolStripMenuItem
        Me.GraphicModeMI = New System.Windows.Forms.ToolStripMenuItem
        Me.ViewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FormEditorMI = New System.Windows.Forms.ToolStripMenuItem
        Me.MergeFileMI = New System.Windows.Forms.ToolStripMenuItem
        Me.VPrintSchedMI = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CalibrateRulerMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AdjLinSpMI = New System.Windows.Forms.ToolStripMenuItem
        Me.MarginCheckMI = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.OptionsMI = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutMI = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpMI = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.NewTSB = New System.Windows.Forms.ToolStripButton
        Me.OpenTSB = New System.Windows.Forms.ToolStripButton
        Me.SaveTSB = New System.Windows.Forms.ToolStripButton
        Me.PrintTSB = New System.Windows.Forms.ToolStripButton
        Me.toolStripSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.DeleteTSB = New System.Windows.Forms.ToolStripButton
        Me.GraphicsTSB = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.FontSelTSB = New System.Windows.Forms.ToolStripButton
        Me.FontColorTSB = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.FontBoldTSB = New System.Windows.Forms.ToolStripButton
        Me.FontULTSB = New System.Windows.Forms.ToolStripButton
        Me.FontItalTSB = New System.Windows.Forms.ToolStripButton
        Me.JustLeftTSB = New System.Windows.Forms.ToolStripButton
        Me.JustCtrTSB = New System.Windows.Forms.ToolStripButton
        Me.JustRightTSB = New System.Windows.Forms.ToolStripButton
        Me.toolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.HelpTSB = New System.Windows.Forms.ToolStripButton
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip
        Me.TextTSB = New System.Windows.Forms.ToolStripButton
        Me.PictureTSB = New System.Windows.Forms.ToolStripButton
        Me.BarcodeTSB = New System.Windows.Forms.ToolStripButton
        Me.CareSymbolTSB = New System.Windows.Forms.ToolStripButton
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.LabelContentsRTB = New BelvaZa.RichTextBoxEx
        Me.VertRuler = New System.Windows.Forms.PictureBox
        Me.WriteLabelPB = New System.Windows.Forms.PictureBox
        Me.HorzRuler = New System.Windows.Forms.PictureBox
        Me.LabelFormPanel = New System.Windows.Forms.Panel
        Me.MainCanvasContextMenu = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.InsertLineItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CopyLineMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CutLineMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PasteLineMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DeleteLineMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FontDialog1 = New System.Windows.Forms.FontDialog
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me._components)
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.InsertVariableToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VAR1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VAR2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VAR3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VAR4ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VAR5ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VAR6ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VAR7ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VAR8ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VAR9ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VAR10ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.InsertGraphicToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PictureToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CareSymbolToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AdjustTabStopsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.VertRuler, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WriteLabelPB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HorzRuler, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainCanvasContextMenu.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.EditToolStripMenuItem, Me.ViewToolStripMenuItem, Me.ToolsToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(9, 3, 0, 3)
        Me.MenuStrip1.Size = New System.Drawing.Size(1176, 35)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewMI, Me.OpenMI, Me.SaveMI, Me.ToolStripSeparator2, Me.DeleteMenuItem, Me.ToolStripSeparator3, Me.PrintSetupMI, Me.PrintMI, Me.PrintSchedMI, Me.ToolStripSeparator7, Me.Recent, Me.ToolStripSeparator8, Me.ExitMI})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(50, 29)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'NewMI
        '
        Me.NewMI.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.NewMI.Image = CType(resources.GetObject("NewMI.Image"), System.Drawing.Image)
        Me.NewMI.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.NewMI.Name = "NewMI"
        Me.NewMI.Size = New System.Drawing.Size(256, 30)
        Me.NewMI.Text = "&New"
        '
        'OpenMI
        '
        Me.OpenMI.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.OpenMI.Image = CType(resources.GetObject("OpenMI.Image"), System.Drawing.Image)
        Me.OpenMI.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.OpenMI.Name = "OpenMI"
        Me.OpenMI.Size = New System.Drawing.Size(256, 30)
        Me.OpenMI.Text = "&Open"
        '
        'SaveMI
        '
        Me.SaveMI.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.SaveMI.Image = CType(resources.GetObject("SaveMI.Image"), System.Drawing.Image)
        Me.SaveMI.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.SaveMI.Name = "SaveMI"
        Me.SaveMI.Size = New System.Drawing.Size(256, 30)
        Me.SaveMI.Text = "Save"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(253, 6)
        '
        'DeleteMenuItem
        '
        Me.DeleteMenuItem.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.DeleteMenuItem.Image = CType(resources.GetObject("DeleteMenuItem.Image"), System.Drawing.Image)
        Me.DeleteMenuItem.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.DeleteMenuItem.Name = "DeleteMenuItem"
        Me.DeleteMenuItem.Size = New System.Drawing.Size(256, 30)
        Me.DeleteMenuItem.Text = "&Delete File"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(253, 6)
        '
        'PrintSetupMI
        '
        Me.PrintSetupMI.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.PrintSetupMI.Image = CType(resources.GetObject("PrintSetupMI.Image"), System.Drawing.Image)
        Me.PrintSetupMI.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.PrintSetupMI.Name = "PrintSetupMI"
        Me.PrintSetupMI.Size = New System.Drawing.Size(256, 30)
        Me.PrintSetupMI.Text = "Printer Selection"
        '
        'PrintMI
        '
        Me.PrintMI.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.PrintMI.Enabled = False
        Me.PrintMI.Image = CType(resources.GetObject("PrintMI.Image"), System.Drawing.Image)
        Me.PrintMI.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.PrintMI.Name = "PrintMI"
        Me.PrintMI.Size = New System.Drawing.Size(256, 30)
        Me.PrintMI.Text = "Print Label"
        '
        'PrintSchedMI
        '
        Me.PrintSchedMI.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.PrintSchedMI.Image = CType(resources.GetObject("PrintSchedMI.Image"), System.Drawing.Image)
        Me.PrintSchedMI.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.PrintSchedMI.Name = "PrintSchedMI"
        Me.PrintSchedMI.Size = New System.Drawing.Size(256, 30)
        Me.PrintSchedMI.Text = "Printer Schedule"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(253, 6)
        '
        'Recent
        '
        Me.Recent.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.Recent.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Label1, Me.Label2, Me.Label3})
        Me.Recent.Name = "Recent"
        Me.Recent.Size = New System.Drawing.Size(256, 30)
        Me.Recent.Text = "Recently Edited"
        '
        'Label1
        '
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(155, 30)
        Me.Label1.Tag = "Label1"
        Me.Label1.Text = "Label1"
        '
        'Label2
        '
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(155, 30)
        Me.Label2.Tag = "Label2"
        Me.Label2.Text = "Label1"
        '
        'Label3
        '
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(155, 30)
        Me.Label3.Tag = "Label3"
        Me.Label3.Text = "Label1"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(253, 6)
        '
        'ExitMI
        '
        Me.ExitMI.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.ExitMI.Image = CType(resources.GetObject("ExitMI.Image"), System.Drawing.Image)
        Me.ExitMI.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ExitMI.Name = "ExitMI"
        Me.ExitMI.Size = New System.Drawing.Size(256, 30)
        Me.ExitMI.Text = "E&xit"
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TextModeMI, Me.GraphicModeMI})
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        Me.EditToolStripMenuItem.Size = New System.Drawing.Size(54, 29)
        Me.EditToolStripMenuItem.Text = "&Edit"
        '
        'TextModeMI
        '
        Me.TextModeMI.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.TextModeMI.Checked = True
        Me.TextModeMI.CheckState = System.Windows.Forms.CheckState.Checked
        Me.TextModeMI.Name = "TextModeMI"
        Me.TextModeMI.Size = New System.Drawing.Size(209, 30)
        Me.TextModeMI.Text = "Text Mode"
        '
        'GraphicModeMI
        '
        Me.GraphicModeMI.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.GraphicModeMI.Name = "GraphicModeMI"
        Me.GraphicModeMI.Size = New System.Drawing.Size(209, 30)
        Me.GraphicModeMI.Text = "Graphic Mode"
        '
        'ViewToolStripMenuItem
        '
        Me.ViewToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FormEditorMI, Me.MergeFileMI, Me.VPrintSchedMI})
        Me.ViewToolStripMenuItem.Name = "ViewToolStripMenuItem"
        Me.ViewToolStripMenuItem.Size = New System.Drawing.Size(61, 29)
        Me.ViewToolStripMenuItem.Text = "&View"
        '
        'FormEditorMI
        '
        Me.FormEditorMI.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.FormEditorMI.Image = CType(resources.GetObject("FormEditorMI.Image"), System.Drawing.Image)
        Me.FormEditorMI.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.FormEditorMI.Name = "FormEditorMI"
        Me.FormEditorMI.Size = New System.Drawing.Size(231, 30)
        Me.FormEditorMI.Text = "Editor Window"
        '
        'MergeFileMI
        '
        Me.MergeFileMI.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.MergeFileMI.Image = CType(resources.GetObject("MergeFileMI.Image"), System.Drawing.Image)
        Me.MergeFileMI.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.MergeFileMI.Name = "MergeFileMI"
        Me.MergeFileMI.Size = New System.Drawing.Size(231, 30)
        Me.MergeFileMI.Text = "Merge File"
        '
        'VPrintSchedMI
        '
        Me.VPrintSchedMI.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.VPrintSchedMI.Image = CType(resources.GetObject("VPrintSchedMI.Image"), System.Drawing.Image)
        Me.VPrintSchedMI.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.VPrintSchedMI.Name = "VPrintSchedMI"
        Me.VPrintSchedMI.Size = New System.Drawing.Size(231, 30)
        Me.VPrintSchedMI.Text = "Printer Schedule"
        '
        'ToolsToolStripMenuItem
        '
        Me.ToolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CalibrateRulerMenuItem, Me.AdjLinSpMI, Me.MarginCheckMI, Me.ToolStripSeparator4, Me.OptionsMI})
        Me.ToolsToolStripMenuItem.Name = "ToolsToolStripMenuItem"
        Me.ToolsToolStripMenuItem.Size = New System.Drawing.Size(65, 29)
        Me.ToolsToolStripMenuItem.Text = "Tools"
        '
        'CalibrateRulerMenuItem
        '
        Me.CalibrateRulerMenuItem.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.CalibrateRulerMenuItem.Enabled = False
        Me.CalibrateRulerMenuItem.Image = CType(resources.GetObject("CalibrateRulerMenuItem.Image"), System.Drawing.Image)
        Me.CalibrateRulerMenuItem.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.CalibrateRulerMenuItem.Name = "CalibrateRulerMenuItem"
        Me.CalibrateRulerMenuItem.Size = New System.Drawing.Size(298, 30)
        Me.CalibrateRulerMenuItem.Text = "Calibrate Ruler"
        Me.CalibrateRulerMenuItem.Visible = False
        '
        'AdjLinSpMI
        '
        Me.AdjLinSpMI.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.AdjLinSpMI.Enabled = False
        Me.AdjLinSpMI.Image = CType(resources.GetObject("AdjLinSpMI.Image"), System.Drawing.Image)
        Me.AdjLinSpMI.Name = "AdjLinSpMI"
        Me.AdjLinSpMI.Size = New System.Drawing.Size(298, 30)
        Me.AdjLinSpMI.Text = "Line Spacing"
        '
        'MarginCheckMI
        '
        Me.MarginCheckMI.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.MarginCheckMI.Image = CType(resources.GetObject("MarginCheckMI.Image"), System.Drawing.Image)
        Me.MarginCheckMI.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.MarginCheckMI.Name = "MarginCheckMI"
        Me.MarginCheckMI.Size = New System.Drawing.Size(298, 30)
        Me.MarginCheckMI.Text = "Check Margins"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(295, 6)
        '
        'OptionsMI
        '
        Me.OptionsMI.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.OptionsMI.Image = CType(resources.GetObject("OptionsMI.Image"), System.Drawing.Image)
        Me.OptionsMI.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.OptionsMI.Name = "OptionsMI"
        Me.OptionsMI.Size = New System.Drawing.Size(298, 30)
        Me.OptionsMI.Text = "Options"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutMI, Me.HelpMI})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(61, 29)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'AboutMI
        '
        Me.AboutMI.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.AboutMI.Image = CType(resources.GetObject("AboutMI.Image"), System.Drawing.Image)
        Me.AboutMI.Name = "AboutMI"
        Me.AboutMI.Size = New System.Drawing.Size(159, 30)
        Me.AboutMI.Text = "About"
        '
        'HelpMI
        '
        Me.HelpMI.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.HelpMI.Image = CType(resources.GetObject("HelpMI.Image"), System.Drawing.Image)
        Me.HelpMI.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.HelpMI.Name = "HelpMI"
        Me.HelpMI.Size = New System.Drawing.Size(159, 30)
        Me.HelpMI.Text = "Help"
        '
        'ToolStrip1
        '
        Me.HelpProvider1.SetHelpKeyword(Me.ToolStrip1, "Designing_the_Label_Toolbars")
        Me.HelpProvider1.SetHelpNavigator(Me.ToolStrip1, System.Windows.Forms.HelpNavigator.Topic)
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewTSB, Me.OpenTSB, Me.SaveTSB, Me.PrintTSB, Me.toolStripSeparator, Me.DeleteTSB, Me.GraphicsTSB, Me.ToolStripSeparator6, Me.FontSelTSB, Me.FontColorTSB, Me.ToolStripSeparator5, Me.FontBoldTSB, Me.FontULTSB, Me.FontItalTSB, Me.JustLeftTSB, Me.JustCtrTSB, Me.JustRightTSB, Me.toolStripSeparator1, Me.HelpTSB})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 35)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Padding = New System.Windows.Forms.Padding(0, 0, 2, 0)
        Me.HelpProvider1.SetShowHelp(Me.ToolStrip1, True)
        Me.ToolStrip1.Size = New System.Drawing.Size(1176, 31)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'NewTSB
        '
        Me.NewTSB.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.NewTSB.Image = CType(resources.GetObject("NewTSB.Image"), System.Drawing.Image)
        Me.NewTSB.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.NewTSB.Name = "NewTSB"
        Me.NewTSB.Size = New System.Drawing.Size(28, 28)
        Me.NewTSB.Text = "&New"
        '
        'OpenTSB
        '
        Me.OpenTSB.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.OpenTSB.Image = CType(resources.GetObject("OpenTSB.Image"), System.Drawing.Image)
        Me.OpenTSB.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.OpenTSB.Name = "OpenTSB"
        Me.OpenTSB.Size = New System.Drawing.Size(28, 28)
        Me.OpenTSB.Text = "Open a Label File"
        '
        'SaveTSB
        '
        Me.SaveTSB.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SaveTSB.Enabled = False
        Me.SaveTSB.Image = CType(resources.GetObject("SaveTSB.Image"), System.Drawing.Image)
        Me.SaveTSB.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SaveTSB.Name = "SaveTSB"
        Me.SaveTSB.Size = New System.Drawing.Size(28, 28)
        Me.SaveTSB.Text = "Save This Label"
        '
        'PrintTSB
        '
        Me.PrintTSB.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.PrintTSB.Enabled = False
        Me.PrintTSB.Image = CType(resources.GetObject("PrintTSB.Image"), System.Drawing.Image)
        Me.PrintTSB.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.PrintTSB.Name = "PrintTSB"
        Me.PrintTSB.Size = New System.Drawing.Size(28, 28)
        Me.PrintTSB.Text = "Print Label"
        '
        'toolStripSeparator
        '
        Me.toolStripSeparator.Name = "toolStripSeparator"
        Me.toolStripSeparator.Size = New System.Drawing.Size(6, 31)
        '
        'DeleteTSB
        '
        Me.DeleteTSB.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.DeleteTSB.Image = CType(resources.GetObject("DeleteTSB.Image"), System.Drawing.Image)
        Me.DeleteTSB.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.DeleteTSB.Name = "DeleteTSB"
        Me.DeleteTSB.Size = New System.Drawing.Size(28, 28)
        Me.DeleteTSB.Text = "Delete Label File"
        Me.DeleteTSB.ToolTipText = "Delete Label File"
        '
        'GraphicsTSB
        '
        Me.GraphicsTSB.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.GraphicsTSB.Image = CType(resources.GetObject("GraphicsTSB.Image"), System.Drawing.Image)
        Me.GraphicsTSB.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.GraphicsTSB.Name = "GraphicsTSB"
        Me.GraphicsTSB.Size = New System.Drawing.Size(28, 28)
        Me.GraphicsTSB.Text = "Graphics Mode"
        Me.GraphicsTSB.ToolTipText = "Change To Graphic Mode"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 31)
        '
        'FontSelTSB
        '
        Me.FontSelTSB.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.FontSelTSB.Image = CType(resources.GetObject("FontSelTSB.Image"), System.Drawing.Image)
        Me.FontSelTSB.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.FontSelTSB.Name = "FontSelTSB"
        Me.FontSelTSB.Size = New System.Drawing.Size(28, 28)
        Me.FontSelTSB.Text = "Select a Font"
        '
        'FontColorTSB
        '
        Me.FontColorTSB.Image = CType(resources.GetObject("FontColorTSB.Image"), System.Drawing.Image)
        Me.FontColorTSB.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.FontColorTSB.Name = "FontColorTSB"
        Me.FontColorTSB.Size = New System.Drawing.Size(24, 28)
        Me.FontColorTSB.ToolTipText = "Select Label Color"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 31)
        '
        'FontBoldTSB
        '
        Me.FontBoldTSB.CheckOnClick = True
        Me.FontBoldTSB.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.FontBoldTSB.Image = CType(resources.GetObject("FontBoldTSB.Image"), System.Drawing.Image)
        Me.FontBoldTSB.ImageTransparentColor = System.Drawing.Color.Gray
        Me.FontBoldTSB.Name = "FontBoldTSB"
        Me.FontBoldTSB.Size = New System.Drawing.Size(28, 28)
        Me.FontBoldTSB.Tag = "Bold"
        Me.FontBoldTSB.Text = "Bold"
        Me.FontBoldTSB.ToolTipText = "Select BOLD Text"
        '
        'FontULTSB
        '
        Me.FontULTSB.CheckOnClick = True
        Me.FontULTSB.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.FontULTSB.Image = CType(resources.GetObject("FontULTSB.Image"), System.Drawing.Image)
        Me.FontULTSB.ImageTransparentColor = System.Drawing.Color.Gray
        Me.FontULTSB.Name = "FontULTSB"
        Me.FontULTSB.Size = New System.Drawing.Size(28, 28)
        Me.FontULTSB.Tag = "Underline"
        Me.FontULTSB.Text = "UnderLine"
        Me.FontULTSB.ToolTipText = "Select UNDERLINED Text"
        '
        'FontItalTSB
        '
        Me.FontItalTSB.CheckOnClick = True
        Me.FontItalTSB.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.FontItalTSB.Image = CType(resources.GetObject("FontItalTSB.Image"), System.Drawing.Image)
        Me.FontItalTSB.ImageTransparentColor = System.Drawing.Color.Gray
        Me.FontItalTSB.Name = "FontItalTSB"
        Me.FontItalTSB.Size = New System.Drawing.Size(28, 28)
        Me.FontItalTSB.Tag = "Italic"
        Me.FontItalTSB.Text = "ToolStripButton4"
        Me.FontItalTSB.ToolTipText = "Select ITALIC Text"
        '
        'JustLeftTSB
        '
        Me.JustLeftTSB.CheckOnClick = True
        Me.JustLeftTSB.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.JustLeftTSB.Image = CType(resources.GetObject("JustLeftTSB.Image"), System.Drawing.Image)
        Me.JustLeftTSB.ImageTransparentColor = System.Drawing.Color.Gray
        Me.JustLeftTSB.Name = "JustLeftTSB"
        Me.JustLeftTSB.Size = New System.Drawing.Size(28, 28)
        Me.JustLeftTSB.Text = "Left Justify"
        Me.JustLeftTSB.ToolTipText = "Center Lines Left"
        '
        'JustCtrTSB
        '
        Me.JustCtrTSB.CheckOnClick = True
        Me.JustCtrTSB.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.JustCtrTSB.Image = CType(resources.GetObject("JustCtrTSB.Image"), System.Drawing.Image)
        Me.JustCtrTSB.ImageTransparentColor = System.Drawing.Color.Gray
        Me.JustCtrTSB.Name = "JustCtrTSB"
        Me.JustCtrTSB.Size = New System.Drawing.Size(28, 28)
        Me.JustCtrTSB.Text = "ToolStripButton4"
        Me.JustCtrTSB.ToolTipText = "Ctr Justify"
        '
        'JustRightTSB
        '
        Me.JustRightTSB.CheckOnClick = True
        Me.JustRightTSB.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.JustRightTSB.Image = CType(resources.GetObject("JustRightTSB.Image"), System.Drawing.Image)
        Me.JustRightTSB.ImageTransparentColor = System.Drawing.Color.Gray
        Me.JustRightTSB.Name = "JustRightTSB"
        Me.JustRightTSB.Size = New System.Drawing.Size(28, 28)
        Me.JustRightTSB.Text = "ToolStripButton1"
        Me.JustRightTSB.ToolTipText = "Center Lines Right"
        '
        'toolStripSeparator1
        '
        Me.toolStripSeparator1.Name = "toolStripSeparator1"
        Me.toolStripSeparator1.Size = New System.Drawing.Size(6, 31)
        '
        'HelpTSB
        '
        Me.HelpTSB.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.HelpTSB.Image = CType(resources.GetObject("HelpTSB.Image"), System.Drawing.Image)
        Me.HelpTSB.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.HelpTSB.Name = "HelpTSB"
        Me.HelpTSB.Size = New System.Drawing.Size(28, 28)
        Me.HelpTSB.Text = "Get Help"
        '
        'ToolStrip2
        '
        Me.HelpProvider1.SetHelpKeyword(Me.ToolStrip2, "Designing_the_Label_Toolbars")
        Me.HelpProvider1.SetHelpNavigator(Me.ToolStrip2, System.Windows.Forms.HelpNavigator.Topic)
        Me.ToolStrip2.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TextTSB, Me.PictureTSB, Me.BarcodeTSB, Me.CareSymbolTSB})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 75)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Padding = New System.Windows.Forms.Padding(0, 0, 2, 0)
        Me.HelpProvider1.SetShowHelp(Me.ToolStrip2, True)
        Me.ToolStrip2.Size = New System.Drawing.Size(1176, 38)
        Me.ToolStrip2.TabIndex = 2
        Me.ToolStrip2.Text = "ToolStrip2"
        Me.ToolStrip2.Visible = False
        '
        'TextTSB
        '
        Me.TextTSB.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TextTSB.Image = CType(resources.GetObject("TextTSB.Image"), System.Drawing.Image)
        Me.TextTSB.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.TextTSB.Name = "TextTSB"
        Me.TextTSB.Size = New System.Drawing.Size(28, 35)
        Me.TextTSB.Text = "ToolStripButton1"
        Me.TextTSB.ToolTipText = "Click to select Text"
        '
        'PictureTSB
        '
        Me.PictureTSB.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.PictureTSB.Image = CType(resources.GetObject("PictureTSB.Image"), System.Drawing.Image)
        Me.PictureTSB.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.PictureTSB.Name = "PictureTSB"
        Me.PictureTSB.Size = New System.Drawing.Size(28, 35)
        Me.PictureTSB.Text = "Select Image"
        Me.PictureTSB.ToolTipText = "Click to select and insert an image"
        '
        'BarcodeTSB
        '
        Me.BarcodeTSB.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BarcodeTSB.Image = CType(resources.GetObject("BarcodeTSB.Image"), System.Drawing.Image)
        Me.BarcodeTSB.ImageTransparentColor = System.Drawing.Color.Gray
        Me.BarcodeTSB.Name = "BarcodeTSB"
        Me.BarcodeTSB.Size = New System.Drawing.Size(28, 35)
        Me.BarcodeTSB.Text = "Create Barcode"
        Me.BarcodeTSB.ToolTipText = "Click to ""Create a Barcode Label"""
        Me.BarcodeTSB.Visible = False
        '
        'CareSymbolTSB
        '
        Me.CareSymbolTSB.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CareSymbolTSB.Image = CType(resources.GetObject("CareSymbolTSB.Image"), System.Drawing.Image)
        Me.CareSymbolTSB.ImageTransparentColor = System.Drawing.Color.Gray
        Me.CareSymbolTSB.Name = "CareSymbolTSB"
        Me.CareSymbolTSB.Size = New System.Drawing.Size(28, 35)
        Me.CareSymbolTSB.Text = "Create Care Symbol Label"
        Me.CareSymbolTSB.ToolTipText = "Click to select a ""Care Symbol"""
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.AutoScroll = True
        Me.Panel1.AutoScrollMargin = New System.Drawing.Size(20, 20)
        Me.Panel1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Panel1.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.ContextMenuStrip = Me.MainCanvasContextMenu
        Me.Panel1.Controls.Add(Me.LabelContentsRTB)
        Me.Panel1.Controls.Add(Me.VertRuler)
        Me.Panel1.Controls.Add(Me.WriteLabelPB)
        Me.Panel1.Controls.Add(Me.HorzRuler)
        Me.Panel1.Controls.Add(Me.LabelFormPanel)
        Me.Panel1.Location = New System.Drawing.Point(3, 82)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(30, 31, 30, 31)
        Me.Panel1.MaximumSize = New System.Drawing.Size(2549, 2614)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1172, 954)
        Me.Panel1.TabIndex = 3
        '
        'LabelContentsRTB
        '
        Me.LabelContentsRTB.AcceptsTab = True
        Me.LabelContentsRTB.BackColor = System.Drawing.Color.Maroon
        Me.LabelContentsRTB.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LabelContentsRTB.ContextMenuStrip = Me.ContextMenuStrip1
        Me.LabelContentsRTB.DetectUrls = False
        Me.LabelContentsRTB.ForeColor = System.Drawing.Color.Black
        Me.LabelContentsRTB.Location = New System.Drawing.Point(612, 150)
        Me.LabelContentsRTB.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LabelContentsRTB.Name = "LabelContentsRTB"
        Me.LabelContentsRTB.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.LabelContentsRTB.Size = New System.Drawing.Size(360, 498)
        Me.LabelContentsRTB.TabIndex = 9
        Me.LabelContentsRTB.Text = ""
        '
        'VertRuler
        '
        Me.VertRuler.BackColor = System.Drawing.Color.LightYellow
        Me.VertRuler.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.VertRuler.Location = New System.Drawing.Point(0, 0)
        Me.VertRuler.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.VertRuler.Name = "VertRuler"
        Me.VertRuler.Size = New System.Drawing.Size(35, 2497)
        Me.VertRuler.TabIndex = 1
        Me.VertRuler.TabStop = False
        '
        'WriteLabelPB
        '
        Me.WriteLabelPB.BackColor = System.Drawing.Color.White
        Me.WriteLabelPB.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.WriteLabelPB.Location = New System.Drawing.Point(172, 526)
        Me.WriteLabelPB.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.WriteLabelPB.Name = "WriteLabelPB"
        Me.WriteLabelPB.Size = New System.Drawing.Size(442, 234)
        Me.WriteLabelPB.TabIndex = 10
        Me.WriteLabelPB.TabStop = False
        '
        'HorzRuler
        '
        Me.HorzRuler.BackColor = System.Drawing.Color.LightYellow
        Me.HorzRuler.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.HorzRuler.Location = New System.Drawing.Point(0, 0)
        Me.HorzRuler.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.HorzRuler.Name = "HorzRuler"
        Me.HorzRuler.Size = New System.Drawing.Size(2399, 36)
        Me.HorzRuler.TabIndex = 4
        Me.HorzRuler.TabStop = False
        '
        'LabelFormPanel
        '
        Me.LabelFormPanel.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.LabelFormPanel.BackColor = System.Drawing.Color.Lime
        Me.LabelFormPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.LabelFormPanel.Location = New System.Drawing.Point(38, 38)
        Me.LabelFormPanel.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LabelFormPanel.Name = "LabelFormPanel"
        Me.LabelFormPanel.Size = New System.Drawing.Size(332, 378)
        Me.LabelFormPanel.TabIndex = 7
        Me.LabelFormPanel.Visible = False
        '
        'MainCanvasContextMenu
        '
        Me.MainCanvasContextMenu.BackColor = System.Drawing.SystemColors.ControlDark
        Me.MainCanvasContextMenu.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.MainCanvasContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InsertLineItem, Me.CopyLineMenuItem, Me.CutLineMenuItem, Me.PasteLineMenuItem, Me.DeleteLineMenuItem})
        Me.MainCanvasContextMenu.Name = "MainCanvasContextMenu"
        Me.MainCanvasContextMenu.Size = New System.Drawing.Size(225, 154)
        '
        'InsertLineItem
        '
        Me.InsertLineItem.Name = "InsertLineItem"
        Me.InsertLineItem.Size = New System.Drawing.Size(224, 30)
        Me.InsertLineItem.Text = "Insert Line"
        '
        'CopyLineMenuItem
        '
        Me.CopyLineMenuItem.Name = "CopyLineMenuItem"
        Me.CopyLineMenuItem.Size = New System.Drawing.Size(224, 30)
        Me.CopyLineMenuItem.Text = "Copy Line"
        '
        'CutLineMenuItem
        '
        Me.CutLineMenuItem.Name = "CutLineMenuItem"
        Me.CutLineMenuItem.Size = New System.Drawing.Size(224, 30)
        Me.CutLineMenuItem.Text = "Cut Line "
        '
        'PasteLineMenuItem
        '
        Me.PasteLineMenuItem.Name = "PasteLineMenuItem"
        Me.PasteLineMenuItem.Size = New System.Drawing.Size(224, 30)
        Me.PasteLineMenuItem.Text = "Paste Line"
        '
        'DeleteLineMenuItem
        '
        Me.DeleteLineMenuItem.Name = "DeleteLineMenuItem"
        Me.DeleteLineMenuItem.Size = New System.Drawing.Size(224, 30)
        Me.DeleteLineMenuItem.Text = "Delete Line"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel3, Me.ToolStripStatusLabel4})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 1052)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Padding = New System.Windows.Forms.Padding(2, 0, 21, 0)
        Me.StatusStrip1.Size = New System.Drawing.Size(1176, 30)
        Me.StatusStrip1.TabIndex = 4
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(121, 25)
        Me.ToolStripStatusLabel1.Text = "Page 1 / 1"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(55, 25)
        Me.ToolStripStatusLabel2.Text = "1.5"" * 1"""
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(120, 25)
        Me.ToolStripStatusLabel3.Text = "VariableType"
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(55, 25)
        Me.ToolStripStatusLabel4.Text = "1.5"" * 1"""
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InsertVariableToolStripMenuItem, Me.InsertGraphicToolStripMenuItem, Me.AdjustTabStopsToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(231, 94)
        '
        'InsertVariableToolStripMenuItem
        '
        Me.InsertVariableToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VAR1ToolStripMenuItem, Me.VAR2ToolStripMenuItem, Me.VAR3ToolStripMenuItem, Me.VAR4ToolStripMenuItem, Me.VAR5ToolStripMenuItem, Me.VAR6ToolStripMenuItem, Me.VAR7ToolStripMenuItem, Me.VAR8ToolStripMenuItem, Me.VAR9ToolStripMenuItem, Me.VAR10ToolStripMenuItem})
        Me.InsertVariableToolStripMenuItem.Name = "InsertVariableToolStripMenuItem"
        Me.InsertVariableToolStripMenuItem.Size = New System.Drawing.Size(230, 30)
        Me.InsertVariableToolStripMenuItem.Text = "Insert Variable"
        '
        'VAR1ToolStripMenuItem
        '
        Me.VAR1ToolStripMenuItem.Name = "VAR1ToolStripMenuItem"
        Me.VAR1ToolStripMenuItem.Size = New System.Drawing.Size(174, 30)
        Me.VAR1ToolStripMenuItem.Text = "Var01"
        '
        'VAR2ToolStripMenuItem
        '
        Me.VAR2ToolStripMenuItem.Name = "VAR2ToolStripMenuItem"
        Me.VAR2ToolStripMenuItem.Size = New System.Drawing.Size(174, 30)
        Me.VAR2ToolStripMenuItem.Text = "Var02"
        '
        'VAR3ToolStripMenuItem
        '
        Me.VAR3ToolStripMenuItem.Name = "VAR3ToolStripMenuItem"
        Me.VAR3ToolStripMenuItem.Size = New System.Drawing.Size(174, 30)
        Me.VAR3ToolStripMenuItem.Text = "Var03"
        '
        'VAR4ToolStripMenuItem
        '
        Me.VAR4ToolStripMenuItem.Name = "VAR4ToolStripMenuItem"
        Me.VAR4ToolStripMenuItem.Size = New System.Drawing.Size(174, 30)
        Me.VAR4ToolStripMenuItem.Text = "Var04"
        '
        'VAR5ToolStripMenuItem
        '
        Me.VAR5ToolStripMenuItem.Name = "VAR5ToolStripMenuItem"
        Me.VAR5ToolStripMenuItem.Size = New System.Drawing.Size(174, 30)
        Me.VAR5ToolStripMenuItem.Text = "Var05"
        '
        'VAR6ToolStripMenuItem
        '
        Me.VAR6ToolStripMenuItem.Name = "VAR6ToolStripMenuItem"
        Me.VAR6ToolStripMenuItem.Size = New System.Drawing.Size(174, 30)
        Me.VAR6ToolStripMenuItem.Text = "Var06"
        '
        'VAR7ToolStripMenuItem
        '
        Me.VAR7ToolStripMenuItem.Name = "VAR7ToolStripMenuItem"
        Me.VAR7ToolStripMenuItem.Size = New System.Drawing.Size(174, 30)
        Me.VAR7ToolStripMenuItem.Text = "Var07"
        '
        'VAR8ToolStripMenuItem
        '
        Me.VAR8ToolStripMenuItem.Name = "VAR8ToolStripMenuItem"
        Me.VAR8ToolStripMenuItem.Size = New System.Drawing.Size(174, 30)
        Me.VAR8ToolStripMenuItem.Text = "Var08"
        '
        'VAR9ToolStripMenuItem
        '
        Me.VAR9ToolStripMenuItem.Name = "VAR9ToolStripMenuItem"
        Me.VAR9ToolStripMenuItem.Size = New System.Drawing.Size(174, 30)
        Me.VAR9ToolStripMenuItem.Text = "Var09"
        '
        'VAR10ToolStripMenuItem
        '
        Me.VAR10ToolStripMenuItem.Name = "VAR10ToolStripMenuItem"
        Me.VAR10ToolStripMenuItem.Size = New System.Drawing.Size(174, 30)
        Me.VAR10ToolStripMenuItem.Text = "Var10"
        '
        'InsertGraphicToolStripMenuItem
        '
        Me.InsertGraphicToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PictureToolStripMenuItem, Me.CareSymbolToolStripMenuItem})
        Me.InsertGraphicToolStripMenuItem.Name = "InsertGraphicToolStripMenuItem"
        Me.InsertGraphicToolStripMenuItem.Size = New System.Drawing.Size(230, 30)
        Me.InsertGraphicToolStripMenuItem.Text = "Insert Graphic"
        '
        'PictureToolStripMenuItem
        '
        Me.PictureToolStripMenuItem.Name = "PictureToolStripMenuItem"
        Me.PictureToolStripMenuItem.Size = New System.Drawing.Size(197, 30)
        Me.PictureToolStripMenuItem.Text = "Picture"
        '
        'CareSymbolToolStripMenuItem
        '
        Me.CareSymbolToolStripMenuItem.Name = "CareSymbolToolStripMenuItem"
        Me.CareSymbolToolStripMenuItem.Size = New System.Drawing.Size(197, 30)
        Me.CareSymbolToolStripMenuItem.Text = "Care Symbol"
        '
        'AdjustTabStopsToolStripMenuItem
        '
        Me.AdjustTabStopsToolStripMenuItem.Name = "AdjustTabStopsToolStripMenuItem"
        Me.AdjustTabStopsToolStripMenuItem.Size = New System.Drawing.Size(230, 30)
        Me.AdjustTabStopsToolStripMenuItem.Text = "Adjust Tab Stops"
        '
        'frmCalrelinMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1176, 1082)
        Me.Controls.Add(Me.ToolStrip2)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.Panel1)
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "frmCalrelinMain"
        Me.Opacity = 0
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Calrelin"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        CType(Me.VertRuler, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WriteLabelPB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HorzRuler, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainCanvasContextMenu.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class

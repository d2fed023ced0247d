Partial Class frmCalrelinMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FormEditorMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MergeFileMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VPrintSchedMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents NewTSB As System.Windows.Forms.ToolStripButton
    Friend WithEvents OpenTSB As System.Windows.Forms.ToolStripButton
    Friend WithEvents SaveTSB As System.Windows.Forms.ToolStripButton
    Friend WithEvents PrintTSB As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolStripSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents toolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents HelpTSB As System.Windows.Forms.ToolStripButton
    Friend WithEvents PrintSetupMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ExitMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VertRuler As System.Windows.Forms.PictureBox
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DeleteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FontBoldTSB As System.Windows.Forms.ToolStripButton
    Friend WithEvents FontULTSB As System.Windows.Forms.ToolStripButton
    Friend WithEvents FontItalTSB As System.Windows.Forms.ToolStripButton
    Friend WithEvents JustLeftTSB As System.Windows.Forms.ToolStripButton
    Friend WithEvents JustCtrTSB As System.Windows.Forms.ToolStripButton
    Friend WithEvents JustRightTSB As System.Windows.Forms.ToolStripButton
    Friend WithEvents PrintMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TextModeMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GraphicModeMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents NewMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MainCanvasContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents InsertLineItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteLineMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyLineMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CutLineMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PasteLineMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class

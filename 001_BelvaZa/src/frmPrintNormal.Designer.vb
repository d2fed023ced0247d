<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrintNormal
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPrintNormal))
        Me.DataGridViewPrintNormal = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.InsertToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.CutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PasteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ComboBoxPrintMerge = New System.Windows.Forms.ComboBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.TextBoxMergeDescr = New System.Windows.Forms.TextBox()
        Me.NumericUpDownVar = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintPreviewMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.PrintTSB = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.PrintPreviewTSB = New System.Windows.Forms.ToolStripButton()
        Me.HelpTSB = New System.Windows.Forms.ToolStripButton()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.LastPrintJob = New System.Windows.Forms.Button()
        CType(Me.DataGridViewPrintNormal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.NumericUpDownVar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'DataGridViewPrintNormal
        '
        Me.DataGridViewPrintNormal.AllowUserToAddRows = False
        Me.DataGridViewPrintNormal.AllowUserToDeleteRows = False
        Me.DataGridViewPrintNormal.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridViewPrintNormal.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewPrintNormal.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column6, Me.Column7, Me.Column8, Me.Column9, Me.Column10, Me.Column11})
        Me.DataGridViewPrintNormal.ContextMenuStrip = Me.ContextMenuStrip1
        Me.DataGridViewPrintNormal.Location = New System.Drawing.Point(26, 137)
        Me.DataGridViewPrintNormal.Name = "DataGridViewPrintNormal"
        Me.DataGridViewPrintNormal.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DataGridViewPrintNormal.RowTemplate.Height = 18
        Me.DataGridViewPrintNormal.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.DataGridViewPrintNormal.Size = New System.Drawing.Size(505, 358)
        Me.DataGridViewPrintNormal.TabIndex = 6
        '
        'Column1
        '
        Me.Column1.HeaderText = "Quantity"
        Me.Column1.MaxInputLength = 5
        Me.Column1.Name = "Column1"
        Me.Column1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column1.Width = 70
        '
        'Column2
        '
        Me.Column2.HeaderText = "Data"
        Me.Column2.Name = "Column2"
        Me.Column2.Width = 70
        '
        'Column3
        '
        Me.Column3.HeaderText = "Data"
        Me.Column3.Name = "Column3"
        Me.Column3.Width = 70
        '
        'Column4
        '
        Me.Column4.HeaderText = "Data"
        Me.Column4.Name = "Column4"
        Me.Column4.Width = 70
        '
        'Column5
        '
        Me.Column5.HeaderText = "Data"
        Me.Column5.Name = "Column5"
        Me.Column5.Width = 70
        '
        'Column6
        '
        Me.Column6.HeaderText = "Data"
        Me.Column6.Name = "Column6"
        Me.Column6.Width = 70
        '
        'Column7
        '
        Me.Column7.HeaderText = "Data"
        Me.Column7.Name = "Column7"
        Me.Column7.Width = 70
        '
        'Column8
        '
        Me.Column8.HeaderText = "Data"
        Me.Column8.Name = "Column8"
        Me.Column8.Width = 70
        '
        'Column9
        '
        Me.Column9.HeaderText = "Data"
        Me.Column9.Name = "Column9"
        Me.Column9.Width = 70
        '
        'Column10
        '
        Me.Column10.HeaderText = "Data"
        Me.Column10.Name = "Column10"
        Me.Column10.Width = 70
        '
        'Column11
        '
        Me.Column11.HeaderText = "Data"
        Me.Column11.Name = "Column11"
        Me.Column11.Width = 70
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InsertToolStripMenuItem, Me.EditToolStripMenuItem, Me.DelToolStripMenuItem, Me.ToolStripSeparator2, Me.CutToolStripMenuItem, Me.CopyToolStripMenuItem, Me.PasteToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(153, 164)
        '
        'InsertToolStripMenuItem
        '
        Me.InsertToolStripMenuItem.Name = "InsertToolStripMenuItem"
        Me.InsertToolStripMenuItem.ShortcutKeyDisplayString = ""
        Me.InsertToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.Insert
        Me.InsertToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.InsertToolStripMenuItem.Text = "Insert"
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        Me.EditToolStripMenuItem.ShortcutKeyDisplayString = "Ctrl+I"
        Me.EditToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.EditToolStripMenuItem.Text = "Edit"
        '
        'DelToolStripMenuItem
        '
        Me.DelToolStripMenuItem.Name = "DelToolStripMenuItem"
        Me.DelToolStripMenuItem.ShortcutKeyDisplayString = ""
        Me.DelToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.Delete
        Me.DelToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.DelToolStripMenuItem.Text = "Delete"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(149, 6)
        '
        'CutToolStripMenuItem
        '
        Me.CutToolStripMenuItem.Name = "CutToolStripMenuItem"
        Me.CutToolStripMenuItem.ShortcutKeyDisplayString = ""
        Me.CutToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.CutToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.CutToolStripMenuItem.Text = "Cut"
        '
        'CopyToolStripMenuItem
        '
        Me.CopyToolStripMenuItem.Name = "CopyToolStripMenuItem"
        Me.CopyToolStripMenuItem.ShortcutKeyDisplayString = ""
        Me.CopyToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.CopyToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.CopyToolStripMenuItem.Text = "Copy"
        '
        'PasteToolStripMenuItem
        '
        Me.PasteToolStripMenuItem.Name = "PasteToolStripMenuItem"
        Me.PasteToolStripMenuItem.ShortcutKeyDisplayString = ""
        Me.PasteToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.PasteToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.PasteToolStripMenuItem.Text = "Paste"
        '
        'ComboBoxPrintMerge
        '
        Me.ComboBoxPrintMerge.FormattingEnabled = True
        Me.ComboBoxPrintMerge.Location = New System.Drawing.Point(133, 69)
        Me.ComboBoxPrintMerge.Name = "ComboBoxPrintMerge"
        Me.ComboBoxPrintMerge.Size = New System.Drawing.Size(245, 21)
        Me.ComboBoxPrintMerge.TabIndex = 10
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(463, 520)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(68, 25)
        Me.Button3.TabIndex = 12
        Me.Button3.Text = "Exit"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'TextBoxMergeDescr
        '
        Me.TextBoxMergeDescr.Location = New System.Drawing.Point(134, 101)
        Me.TextBoxMergeDescr.Name = "TextBoxMergeDescr"
        Me.TextBoxMergeDescr.Size = New System.Drawing.Size(243, 20)
        Me.TextBoxMergeDescr.TabIndex = 13
        '
        'NumericUpDownVar
        '
        Me.NumericUpDownVar.Location = New System.Drawing.Point(486, 105)
        Me.NumericUpDownVar.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumericUpDownVar.Name = "NumericUpDownVar"
        Me.NumericUpDownVar.Size = New System.Drawing.Size(45, 20)
        Me.NumericUpDownVar.TabIndex = 14
        Me.NumericUpDownVar.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(20, 107)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 13)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "Description"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(383, 107)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(96, 13)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "Max Var Fields"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(26, 70)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 13)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = "Merge File"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(54, 501)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(299, 59)
        Me.TextBox1.TabIndex = 18
        Me.TextBox1.Text = resources.GetString("TextBox1.Text")
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(566, 24)
        Me.MenuStrip1.TabIndex = 19
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PrintMI, Me.PrintPreviewMI, Me.ExitMI})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'PrintMI
        '
        Me.PrintMI.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.PrintMI.Image = CType(resources.GetObject("PrintMI.Image"), System.Drawing.Image)
        Me.PrintMI.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.PrintMI.Name = "PrintMI"
        Me.PrintMI.Size = New System.Drawing.Size(143, 22)
        Me.PrintMI.Text = "Print"
        '
        'PrintPreviewMI
        '
        Me.PrintPreviewMI.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.PrintPreviewMI.Name = "PrintPreviewMI"
        Me.PrintPreviewMI.Size = New System.Drawing.Size(143, 22)
        Me.PrintPreviewMI.Text = "Print Preview"
        '
        'ExitMI
        '
        Me.ExitMI.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.ExitMI.Image = CType(resources.GetObject("ExitMI.Image"), System.Drawing.Image)
        Me.ExitMI.ImageTransparentColor = System.Drawing.Color.White
        Me.ExitMI.Name = "ExitMI"
        Me.ExitMI.Size = New System.Drawing.Size(143, 22)
        Me.ExitMI.Text = "Exit"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutMI, Me.HelpMI})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'AboutMI
        '
        Me.AboutMI.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.AboutMI.Image = CType(resources.GetObject("AboutMI.Image"), System.Drawing.Image)
        Me.AboutMI.Name = "AboutMI"
        Me.AboutMI.Size = New System.Drawing.Size(116, 22)
        Me.AboutMI.Text = "About"
        '
        'HelpMI
        '
        Me.HelpMI.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.HelpMI.Image = CType(resources.GetObject("HelpMI.Image"), System.Drawing.Image)
        Me.HelpMI.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.HelpMI.Name = "HelpMI"
        Me.HelpMI.Size = New System.Drawing.Size(116, 22)
        Me.HelpMI.Text = "Help"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PrintTSB, Me.toolStripSeparator, Me.PrintPreviewTSB, Me.HelpTSB})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(566, 25)
        Me.ToolStrip1.TabIndex = 20
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'PrintTSB
        '
        Me.PrintTSB.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.PrintTSB.Image = CType(resources.GetObject("PrintTSB.Image"), System.Drawing.Image)
        Me.PrintTSB.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.PrintTSB.Name = "PrintTSB"
        Me.PrintTSB.Size = New System.Drawing.Size(23, 22)
        Me.PrintTSB.Text = "Print"
        '
        'toolStripSeparator
        '
        Me.toolStripSeparator.Name = "toolStripSeparator"
        Me.toolStripSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'PrintPreviewTSB
        '
        Me.PrintPreviewTSB.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.PrintPreviewTSB.Image = CType(resources.GetObject("PrintPreviewTSB.Image"), System.Drawing.Image)
        Me.PrintPreviewTSB.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.PrintPreviewTSB.Name = "PrintPreviewTSB"
        Me.PrintPreviewTSB.Size = New System.Drawing.Size(23, 22)
        Me.PrintPreviewTSB.Text = "Print Preview"
        Me.PrintPreviewTSB.ToolTipText = "Print Preview"
        '
        'HelpTSB
        '
        Me.HelpTSB.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.HelpTSB.Image = CType(resources.GetObject("HelpTSB.Image"), System.Drawing.Image)
        Me.HelpTSB.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.HelpTSB.Name = "HelpTSB"
        Me.HelpTSB.Size = New System.Drawing.Size(23, 22)
        Me.HelpTSB.Text = "Help"
        '
        'LastPrintJob
        '
        Me.LastPrintJob.Location = New System.Drawing.Point(386, 67)
        Me.LastPrintJob.Name = "LastPrintJob"
        Me.LastPrintJob.Size = New System.Drawing.Size(118, 23)
        Me.LastPrintJob.TabIndex = 21
        Me.LastPrintJob.Text = "Last Print Job"
        Me.LastPrintJob.UseVisualStyleBackColor = True
        '
        'frmPrintNormal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(566, 569)
        Me.Controls.Add(Me.LastPrintJob)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.NumericUpDownVar)
        Me.Controls.Add(Me.TextBoxMergeDescr)
        Me.Controls.Add(Me.ComboBoxPrintMerge)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.DataGridViewPrintNormal)
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmPrintNormal"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Print New Job"
        CType(Me.DataGridViewPrintNormal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.NumericUpDownVar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DataGridViewPrintNormal As System.Windows.Forms.DataGridView
    Friend WithEvents ComboBoxPrintMerge As System.Windows.Forms.ComboBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents TextBoxMergeDescr As System.Windows.Forms.TextBox
    Friend WithEvents NumericUpDownVar As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents InsertToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PasteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents PrintTSB As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolStripSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents HelpTSB As System.Windows.Forms.ToolStripButton
    Friend WithEvents PrintPreviewMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintPreviewTSB As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents LastPrintJob As System.Windows.Forms.Button
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column11 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class

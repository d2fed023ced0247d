<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGridInputField
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGridInputField))
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBoxGridInput = New System.Windows.Forms.GroupBox
        Me.IntfCutRB = New System.Windows.Forms.RadioButton
        Me.ButtonViewMerge = New System.Windows.Forms.Button
        Me.ButtonViewLabel = New System.Windows.Forms.Button
        Me.MergeFileCB = New System.Windows.Forms.ComboBox
        Me.ComboBoxLabel = New System.Windows.Forms.ComboBox
        Me.MaskedTextBoxQuantity = New System.Windows.Forms.MaskedTextBox
        Me.QuantityRB = New System.Windows.Forms.RadioButton
        Me.MergeRB = New System.Windows.Forms.RadioButton
        Me.ButtonOK = New System.Windows.Forms.Button
        Me.ButtonCancel = New System.Windows.Forms.Button
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.GroupBoxGridInput.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(33, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Label"
        '
        'GroupBoxGridInput
        '
        Me.GroupBoxGridInput.Controls.Add(Me.IntfCutRB)
        Me.GroupBoxGridInput.Controls.Add(Me.ButtonViewMerge)
        Me.GroupBoxGridInput.Controls.Add(Me.ButtonViewLabel)
        Me.GroupBoxGridInput.Controls.Add(Me.MergeFileCB)
        Me.GroupBoxGridInput.Controls.Add(Me.ComboBoxLabel)
        Me.GroupBoxGridInput.Controls.Add(Me.MaskedTextBoxQuantity)
        Me.GroupBoxGridInput.Controls.Add(Me.QuantityRB)
        Me.GroupBoxGridInput.Controls.Add(Me.MergeRB)
        Me.GroupBoxGridInput.Controls.Add(Me.Label1)
        Me.GroupBoxGridInput.Location = New System.Drawing.Point(12, 12)
        Me.GroupBoxGridInput.Name = "GroupBoxGridInput"
        Me.GroupBoxGridInput.Size = New System.Drawing.Size(524, 137)
        Me.GroupBoxGridInput.TabIndex = 1
        Me.GroupBoxGridInput.TabStop = False
        '
        'IntfCutRB
        '
        Me.IntfCutRB.AutoSize = True
        Me.IntfCutRB.Enabled = False
        Me.IntfCutRB.Location = New System.Drawing.Point(223, 65)
        Me.IntfCutRB.Name = "IntfCutRB"
        Me.IntfCutRB.Size = New System.Drawing.Size(86, 17)
        Me.IntfCutRB.TabIndex = 12
        Me.IntfCutRB.TabStop = True
        Me.IntfCutRB.Text = "Intelli Cut"
        Me.IntfCutRB.UseVisualStyleBackColor = True
        '
        'ButtonViewMerge
        '
        Me.ButtonViewMerge.Location = New System.Drawing.Point(431, 86)
        Me.ButtonViewMerge.Name = "ButtonViewMerge"
        Me.ButtonViewMerge.Size = New System.Drawing.Size(74, 24)
        Me.ButtonViewMerge.TabIndex = 11
        Me.ButtonViewMerge.Text = "View.."
        Me.ButtonViewMerge.UseVisualStyleBackColor = True
        '
        'ButtonViewLabel
        '
        Me.ButtonViewLabel.Location = New System.Drawing.Point(431, 15)
        Me.ButtonViewLabel.Name = "ButtonViewLabel"
        Me.ButtonViewLabel.Size = New System.Drawing.Size(74, 24)
        Me.ButtonViewLabel.TabIndex = 10
        Me.ButtonViewLabel.Text = "View.."
        Me.ButtonViewLabel.UseVisualStyleBackColor = True
        '
        'MergeFileCB
        '
        Me.MergeFileCB.FormattingEnabled = True
        Me.MergeFileCB.Location = New System.Drawing.Point(79, 88)
        Me.MergeFileCB.Name = "MergeFileCB"
        Me.MergeFileCB.Size = New System.Drawing.Size(309, 21)
        Me.MergeFileCB.TabIndex = 8
        '
        'ComboBoxLabel
        '
        Me.ComboBoxLabel.FormattingEnabled = True
        Me.ComboBoxLabel.Location = New System.Drawing.Point(79, 16)
        Me.ComboBoxLabel.Name = "ComboBoxLabel"
        Me.ComboBoxLabel.Size = New System.Drawing.Size(309, 21)
        Me.ComboBoxLabel.TabIndex = 7
        '
        'MaskedTextBoxQuantity
        '
        Me.MaskedTextBoxQuantity.Location = New System.Drawing.Point(79, 89)
        Me.MaskedTextBoxQuantity.Mask = "999999999"
        Me.MaskedTextBoxQuantity.Name = "MaskedTextBoxQuantity"
        Me.MaskedTextBoxQuantity.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.MaskedTextBoxQuantity.Size = New System.Drawing.Size(309, 20)
        Me.MaskedTextBoxQuantity.TabIndex = 5
        Me.MaskedTextBoxQuantity.Visible = False
        '
        'QuantityRB
        '
        Me.QuantityRB.AutoSize = True
        Me.QuantityRB.Location = New System.Drawing.Point(135, 65)
        Me.QuantityRB.Name = "QuantityRB"
        Me.QuantityRB.Size = New System.Drawing.Size(64, 17)
        Me.QuantityRB.TabIndex = 2
        Me.QuantityRB.Text = "Quantity"
        Me.QuantityRB.UseVisualStyleBackColor = True
        '
        'MergeRB
        '
        Me.MergeRB.AutoSize = True
        Me.MergeRB.Checked = True
        Me.MergeRB.Location = New System.Drawing.Point(37, 65)
        Me.MergeRB.Name = "MergeRB"
        Me.MergeRB.Size = New System.Drawing.Size(74, 17)
        Me.MergeRB.TabIndex = 1
        Me.MergeRB.TabStop = True
        Me.MergeRB.Text = "No merge"
        Me.MergeRB.UseVisualStyleBackColor = True
        '
        'ButtonOK
        '
        Me.ButtonOK.Location = New System.Drawing.Point(3, 3)
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.Size = New System.Drawing.Size(74, 24)
        Me.ButtonOK.TabIndex = 2
        Me.ButtonOK.Text = "OK"
        Me.ButtonOK.UseVisualStyleBackColor = True
        '
        'ButtonCancel
        '
        Me.ButtonCancel.Location = New System.Drawing.Point(83, 3)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(74, 24)
        Me.ButtonCancel.TabIndex = 3
        Me.ButtonCancel.Text = "Cancel"
        Me.ButtonCancel.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.ButtonOK, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.ButtonCancel, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(376, 155)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(160, 30)
        Me.TableLayoutPanel1.TabIndex = 4
        '
        'frmGridInputField
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(548, 192)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.GroupBoxGridInput)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmGridInputField"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Grid input"
        Me.GroupBoxGridInput.ResumeLayout(False)
        Me.GroupBoxGridInput.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBoxGridInput As System.Windows.Forms.GroupBox
    Friend WithEvents QuantityRB As System.Windows.Forms.RadioButton
    Friend WithEvents MergeRB As System.Windows.Forms.RadioButton
    Friend WithEvents ButtonOK As System.Windows.Forms.Button
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
    Friend WithEvents MaskedTextBoxQuantity As System.Windows.Forms.MaskedTextBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents MergeFileCB As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxLabel As System.Windows.Forms.ComboBox
    Friend WithEvents ButtonViewMerge As System.Windows.Forms.Button
    Friend WithEvents ButtonViewLabel As System.Windows.Forms.Button
    Friend WithEvents IntfCutRB As System.Windows.Forms.RadioButton
End Class

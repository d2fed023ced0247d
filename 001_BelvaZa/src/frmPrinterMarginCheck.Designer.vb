<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrinterMarginCheck
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                RemoveHandler Microsoft.Win32.SystemEvents.UserPreferenceChanged, AddressOf SystemEvents_UserPreferenceChanged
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.LeftLimit = New System.Windows.Forms.Label
        Me.TopLimit = New System.Windows.Forms.Label
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.RadioButtonPML4 = New System.Windows.Forms.RadioButton
        Me.RadioButtonPML2 = New System.Windows.Forms.RadioButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.MaskedTextBox1 = New System.Windows.Forms.MaskedTextBox
        Me.RadioButtonPML3 = New System.Windows.Forms.RadioButton
        Me.RadioButtonPML1 = New System.Windows.Forms.RadioButton
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.RadioButtonPMT4 = New System.Windows.Forms.RadioButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.MaskedTextBox2 = New System.Windows.Forms.MaskedTextBox
        Me.RadioButtonPMT3 = New System.Windows.Forms.RadioButton
        Me.RadioButtonPMT2 = New System.Windows.Forms.RadioButton
        Me.RadioButtonPMT1 = New System.Windows.Forms.RadioButton
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(364, 292)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Cancel"
        '
        'LeftLimit
        '
        Me.LeftLimit.AutoSize = True
        Me.LeftLimit.Location = New System.Drawing.Point(96, 18)
        Me.LeftLimit.Name = "LeftLimit"
        Me.LeftLimit.Size = New System.Drawing.Size(84, 13)
        Me.LeftLimit.TabIndex = 2
        Me.LeftLimit.Text = "Page Left Limit "
        '
        'TopLimit
        '
        Me.TopLimit.AutoSize = True
        Me.TopLimit.Location = New System.Drawing.Point(303, 18)
        Me.TopLimit.Name = "TopLimit"
        Me.TopLimit.Size = New System.Drawing.Size(85, 13)
        Me.TopLimit.TabIndex = 3
        Me.TopLimit.Text = "Page Top Limit is"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RadioButtonPML4)
        Me.GroupBox1.Controls.Add(Me.RadioButtonPML2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.MaskedTextBox1)
        Me.GroupBox1.Controls.Add(Me.RadioButtonPML3)
        Me.GroupBox1.Controls.Add(Me.RadioButtonPML1)
        Me.HelpProvider1.SetHelpKeyword(Me.GroupBox1, "frmPrinterMarginCheck.htm#Page_Left_Margin_Problem")
        Me.HelpProvider1.SetHelpNavigator(Me.GroupBox1, System.Windows.Forms.HelpNavigator.Topic)
        Me.GroupBox1.Location = New System.Drawing.Point(4, 44)
        Me.GroupBox1.Name = "GroupBox1"
        Me.HelpProvider1.SetShowHelp(Me.GroupBox1, True)
        Me.GroupBox1.Size = New System.Drawing.Size(515, 122)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Page Left Margin Problem"
        '
        'RadioButtonPML4
        '
        Me.RadioButtonPML4.AutoSize = True
        Me.RadioButtonPML4.Checked = True
        Me.RadioButtonPML4.Location = New System.Drawing.Point(12, 90)
        Me.RadioButtonPML4.Name = "RadioButtonPML4"
        Me.RadioButtonPML4.Size = New System.Drawing.Size(90, 17)
        Me.RadioButtonPML4.TabIndex = 7
        Me.RadioButtonPML4.TabStop = True
        Me.RadioButtonPML4.Text = "No Changes"
        Me.RadioButtonPML4.UseVisualStyleBackColor = True
        '
        'RadioButtonPML2
        '
        Me.RadioButtonPML2.AutoSize = True
        Me.RadioButtonPML2.Location = New System.Drawing.Point(12, 44)
        Me.RadioButtonPML2.Name = "RadioButtonPML2"
        Me.RadioButtonPML2.Size = New System.Drawing.Size(254, 17)
        Me.RadioButtonPML2.TabIndex = 6
        Me.RadioButtonPML2.Text = "Increase Left Margin - Unequal Printer Margins"
        Me.RadioButtonPML2.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(421, 69)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(34, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "inches"
        '
        'MaskedTextBox1
        '
        Me.MaskedTextBox1.Location = New System.Drawing.Point(461, 66)
        Me.MaskedTextBox1.Name = "MaskedTextBox1"
        Me.MaskedTextBox1.Size = New System.Drawing.Size(38, 20)
        Me.MaskedTextBox1.TabIndex = 2
        '
        'RadioButtonPML3
        '
        Me.RadioButtonPML3.AutoSize = True
        Me.RadioButtonPML3.Location = New System.Drawing.Point(12, 67)
        Me.RadioButtonPML3.Name = "RadioButtonPML3"
        Me.RadioButtonPML3.Size = New System.Drawing.Size(395, 17)
        Me.RadioButtonPML3.TabIndex = 1
        Me.RadioButtonPML3.Text = "Reduce Left Margin - Use Smaller Printer Margins - Reduce To"
        Me.RadioButtonPML3.UseVisualStyleBackColor = True
        '
        'RadioButtonPML1
        '
        Me.RadioButtonPML1.AutoSize = True
        Me.RadioButtonPML1.Location = New System.Drawing.Point(12, 21)
        Me.RadioButtonPML1.Name = "RadioButtonPML1"
        Me.RadioButtonPML1.Size = New System.Drawing.Size(265, 17)
        Me.RadioButtonPML1.TabIndex = 0
        Me.RadioButtonPML1.Text = "Reduce Left Margin - Use Equal Printer Left Margins"
        Me.RadioButtonPML1.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.RadioButtonPMT4)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.MaskedTextBox2)
        Me.GroupBox2.Controls.Add(Me.RadioButtonPMT3)
        Me.GroupBox2.Controls.Add(Me.RadioButtonPMT2)
        Me.GroupBox2.Controls.Add(Me.RadioButtonPMT1)
        Me.HelpProvider1.SetHelpKeyword(Me.GroupBox2, "frmPrinterMarginCheck.htm#Page_Left_Margin_Problem")
        Me.HelpProvider1.SetHelpNavigator(Me.GroupBox2, System.Windows.Forms.HelpNavigator.Topic)
        Me.GroupBox2.Location = New System.Drawing.Point(4, 172)
        Me.GroupBox2.Name = "GroupBox2"
        Me.HelpProvider1.SetShowHelp(Me.GroupBox2, True)
        Me.GroupBox2.Size = New System.Drawing.Size(515, 114)
        Me.GroupBox2.TabIndex = 6
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Page Top Margin Problem"
        '
        'RadioButtonPMT4
        '
        Me.RadioButtonPMT4.AutoSize = True
        Me.RadioButtonPMT4.Checked = True
        Me.RadioButtonPMT4.Location = New System.Drawing.Point(8, 88)
        Me.RadioButtonPMT4.Name = "RadioButtonPMT4"
        Me.RadioButtonPMT4.Size = New System.Drawing.Size(90, 17)
        Me.RadioButtonPMT4.TabIndex = 11
        Me.RadioButtonPMT4.TabStop = True
        Me.RadioButtonPMT4.Text = "No Changes"
        Me.RadioButtonPMT4.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(419, 67)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(34, 13)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "inches"
        '
        'MaskedTextBox2
        '
        Me.MaskedTextBox2.Location = New System.Drawing.Point(459, 64)
        Me.MaskedTextBox2.Name = "MaskedTextBox2"
        Me.MaskedTextBox2.Size = New System.Drawing.Size(38, 20)
        Me.MaskedTextBox2.TabIndex = 9
        '
        'RadioButtonPMT3
        '
        Me.RadioButtonPMT3.AutoSize = True
        Me.RadioButtonPMT3.Location = New System.Drawing.Point(8, 65)
        Me.RadioButtonPMT3.Name = "RadioButtonPMT3"
        Me.RadioButtonPMT3.Size = New System.Drawing.Size(399, 17)
        Me.RadioButtonPMT3.TabIndex = 8
        Me.RadioButtonPMT3.Text = "Reduce Top Margin - Use Smaller Printer Margins - Reduce To"
        Me.RadioButtonPMT3.UseVisualStyleBackColor = True
        '
        'RadioButtonPMT2
        '
        Me.RadioButtonPMT2.AutoSize = True
        Me.RadioButtonPMT2.Location = New System.Drawing.Point(8, 42)
        Me.RadioButtonPMT2.Name = "RadioButtonPMT2"
        Me.RadioButtonPMT2.Size = New System.Drawing.Size(251, 17)
        Me.RadioButtonPMT2.TabIndex = 7
        Me.RadioButtonPMT2.Text = "Increase Top Margin - Unequal Printer Margins"
        Me.RadioButtonPMT2.UseVisualStyleBackColor = True
        '
        'RadioButtonPMT1
        '
        Me.RadioButtonPMT1.AutoSize = True
        Me.RadioButtonPMT1.Location = New System.Drawing.Point(8, 19)
        Me.RadioButtonPMT1.Name = "RadioButtonPMT1"
        Me.RadioButtonPMT1.Size = New System.Drawing.Size(262, 17)
        Me.RadioButtonPMT1.TabIndex = 1
        Me.RadioButtonPMT1.Text = "Reduce Top Margin - Use Equal Printer Top Margins"
        Me.RadioButtonPMT1.UseVisualStyleBackColor = True
        '
        'frmPrinterMarginCheck
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(522, 333)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.TopLimit)
        Me.Controls.Add(Me.LeftLimit)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpButton = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPrinterMarginCheck"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Form Print Test Margin Problems"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents LeftLimit As System.Windows.Forms.Label
    Friend WithEvents TopLimit As System.Windows.Forms.Label
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButtonPML3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonPML1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents MaskedTextBox1 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents RadioButtonPML2 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButtonPMT2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonPMT1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonPML4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonPMT4 As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents MaskedTextBox2 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents RadioButtonPMT3 As System.Windows.Forms.RadioButton

End Class

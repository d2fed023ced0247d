<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogNewLabel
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DialogNewLabel))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ComboNewForm = New System.Windows.Forms.ComboBox()
        Me.OpenFileDialogRTF = New System.Windows.Forms.OpenFileDialog()
        Me.CheckBoxClear = New System.Windows.Forms.CheckBox()
        Me.TextBoxLabelName = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RadioButton8LPI = New System.Windows.Forms.RadioButton()
        Me.RadioButton6LPI = New System.Windows.Forms.RadioButton()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.BackgroundTB = New System.Windows.Forms.TextBox()
        Me.BackgroundBTN = New System.Windows.Forms.Button()
        Me.BackgroundCB = New System.Windows.Forms.CheckBox()
        Me.BIGroupBox = New System.Windows.Forms.GroupBox()
        Me.BIStretchRB = New System.Windows.Forms.RadioButton()
        Me.BITileRB = New System.Windows.Forms.RadioButton()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.BIGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(263, 363)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(160, 30)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(86, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 10
        Me.Cancel_Button.Text = "Anuluj"
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Enabled = False
        Me.OK_Button.Location = New System.Drawing.Point(6, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 9
        Me.OK_Button.Text = "OK"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(14, 62)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(52, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Nazwa fo&rmatki:"
        '
        'ComboNewForm
        '
        Me.ComboNewForm.FormattingEnabled = True
        Me.ComboNewForm.Location = New System.Drawing.Point(82, 54)
        Me.ComboNewForm.Name = "ComboNewForm"
        Me.ComboNewForm.Size = New System.Drawing.Size(254, 21)
        Me.ComboNewForm.TabIndex = 3
        '
        'OpenFileDialogRTF
        '
        Me.OpenFileDialogRTF.FileName = "OpenFileDialog1"
        '
        'CheckBoxClear
        '
        Me.CheckBoxClear.AutoSize = True
        Me.CheckBoxClear.Checked = True
        Me.CheckBoxClear.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxClear.Location = New System.Drawing.Point(17, 270)
        Me.CheckBoxClear.Name = "CheckBoxClear"
        Me.CheckBoxClear.Size = New System.Drawing.Size(131, 17)
        Me.CheckBoxClear.TabIndex = 7
        Me.CheckBoxClear.Text = "Wyczy&ść zawartość"
        Me.CheckBoxClear.UseVisualStyleBackColor = True
        '
        'TextBoxLabelName
        '
        Me.TextBoxLabelName.Location = New System.Drawing.Point(92, 19)
        Me.TextBoxLabelName.Name = "TextBoxLabelName"
        Me.TextBoxLabelName.Size = New System.Drawing.Size(253, 20)
        Me.TextBoxLabelName.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(14, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Nazwa &etykiety:"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(351, 22)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(71, 17)
        Me.CheckBox1.TabIndex = 1
        Me.CheckBox1.Text = "Matryca"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RadioButton8LPI)
        Me.GroupBox1.Controls.Add(Me.RadioButton6LPI)
        Me.GroupBox1.Location = New System.Drawing.Point(348, 46)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(67, 82)
        Me.GroupBox1.TabIndex = 8
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Dot/cal"
        Me.GroupBox1.Visible = False
        '
        'RadioButton8LPI
        '
        Me.RadioButton8LPI.AutoSize = True
        Me.RadioButton8LPI.Checked = True
        Me.RadioButton8LPI.Location = New System.Drawing.Point(10, 54)
        Me.RadioButton8LPI.Name = "RadioButton8LPI"
        Me.RadioButton8LPI.Size = New System.Drawing.Size(50, 17)
        Me.RadioButton8LPI.TabIndex = 2
        Me.RadioButton8LPI.TabStop = True
        Me.RadioButton8LPI.Text = "8 dpi"
        Me.RadioButton8LPI.UseVisualStyleBackColor = True
        '
        'RadioButton6LPI
        '
        Me.RadioButton6LPI.AutoSize = True
        Me.RadioButton6LPI.Location = New System.Drawing.Point(10, 22)
        Me.RadioButton6LPI.Name = "RadioButton6LPI"
        Me.RadioButton6LPI.Size = New System.Drawing.Size(50, 17)
        Me.RadioButton6LPI.TabIndex = 0
        Me.RadioButton6LPI.Text = "6 dpi"
        Me.RadioButton6LPI.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(17, 293)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(26, 19)
        Me.Button1.TabIndex = 8
        Me.Button1.Text = "..."
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(57, 296)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(121, 13)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "Wczytaj zawartość z pliku"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(56, 329)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(39, 13)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "Label4"
        Me.Label4.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(10, 92)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(65, 13)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "Tło etykiety:"
        '
        'BackgroundTB
        '
        Me.BackgroundTB.Location = New System.Drawing.Point(90, 88)
        Me.BackgroundTB.Name = "BackgroundTB"
        Me.BackgroundTB.Size = New System.Drawing.Size(205, 20)
        Me.BackgroundTB.TabIndex = 4
        '
        'BackgroundBTN
        '
        Me.BackgroundBTN.Location = New System.Drawing.Point(309, 89)
        Me.BackgroundBTN.Name = "BackgroundBTN"
        Me.BackgroundBTN.Size = New System.Drawing.Size(26, 19)
        Me.BackgroundBTN.TabIndex = 5
        Me.BackgroundBTN.Text = "..."
        Me.BackgroundBTN.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BackgroundBTN.UseVisualStyleBackColor = True
        '
        'BackgroundCB
        '
        Me.BackgroundCB.AutoSize = True
        Me.BackgroundCB.Location = New System.Drawing.Point(12, 122)
        Me.BackgroundCB.Name = "BackgroundCB"
        Me.BackgroundCB.Size = New System.Drawing.Size(75, 17)
        Me.BackgroundCB.TabIndex = 6
        Me.BackgroundCB.Text = "Przezroczyste"
        Me.BackgroundCB.UseVisualStyleBackColor = True
        Me.BackgroundCB.Visible = False
        '
        'BIGroupBox
        '
        Me.BIGroupBox.Controls.Add(Me.BIStretchRB)
        Me.BIGroupBox.Controls.Add(Me.BITileRB)
        Me.BIGroupBox.Location = New System.Drawing.Point(13, 145)
        Me.BIGroupBox.Name = "BIGroupBox"
        Me.BIGroupBox.Size = New System.Drawing.Size(142, 58)
        Me.BIGroupBox.TabIndex = 13
        Me.BIGroupBox.TabStop = False
        Me.BIGroupBox.Text = "Rozmieszczenie grafiki"
        Me.BIGroupBox.Visible = False
        '
        'BIStretchRB
        '
        Me.BIStretchRB.AutoSize = True
        Me.BIStretchRB.Checked = True
        Me.BIStretchRB.Location = New System.Drawing.Point(6, 19)
        Me.BIStretchRB.Name = "BIStretchRB"
        Me.BIStretchRB.Size = New System.Drawing.Size(59, 17)
        Me.BIStretchRB.TabIndex = 2
        Me.BIStretchRB.TabStop = True
        Me.BIStretchRB.Text = "Skaluj"
        Me.BIStretchRB.UseVisualStyleBackColor = True
        '
        'BITileRB
        '
        Me.BITileRB.AutoSize = True
        Me.BITileRB.Location = New System.Drawing.Point(88, 19)
        Me.BITileRB.Name = "BITileRB"
        Me.BITileRB.Size = New System.Drawing.Size(42, 17)
        Me.BITileRB.TabIndex = 1
        Me.BITileRB.Text = "Kafle"
        Me.BITileRB.UseVisualStyleBackColor = True
        '
        'DialogNewLabel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(435, 397)
        Me.Controls.Add(Me.BIGroupBox)
        Me.Controls.Add(Me.BackgroundCB)
        Me.Controls.Add(Me.BackgroundBTN)
        Me.Controls.Add(Me.BackgroundTB)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TextBoxLabelName)
        Me.Controls.Add(Me.CheckBoxClear)
        Me.Controls.Add(Me.ComboNewForm)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpProvider1.SetHelpKeyword(Me, "/Help/newlabel.htm")
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogNewLabel"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Nowa etykieta"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.BIGroupBox.ResumeLayout(False)
        Me.BIGroupBox.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComboNewForm As System.Windows.Forms.ComboBox
    Friend WithEvents OpenFileDialogRTF As System.Windows.Forms.OpenFileDialog
    Friend WithEvents CheckBoxClear As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxLabelName As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton8LPI As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton6LPI As System.Windows.Forms.RadioButton
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents BackgroundTB As System.Windows.Forms.TextBox
    Friend WithEvents BackgroundBTN As System.Windows.Forms.Button
    Friend WithEvents BackgroundCB As System.Windows.Forms.CheckBox
    Friend WithEvents BIGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents BIStretchRB As System.Windows.Forms.RadioButton
    Friend WithEvents BITileRB As System.Windows.Forms.RadioButton

End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPicturePanel
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                If components IsNot Nothing Then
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPicturePanel))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.CheckBoxProportional = New System.Windows.Forms.CheckBox
        Me.ImageNewWidth = New System.Windows.Forms.MaskedTextBox
        Me.ImageNewHeight = New System.Windows.Forms.MaskedTextBox
        Me.WidthLabel = New System.Windows.Forms.Label
        Me.HeightLabel = New System.Windows.Forms.Label
        Me.RadioButtonSpecified = New System.Windows.Forms.RadioButton
        Me.RadioButtonActual = New System.Windows.Forms.RadioButton
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.ButtonGetImage = New System.Windows.Forms.Button
        Me.ButtonOK = New System.Windows.Forms.Button
        Me.ButtonCancel = New System.Windows.Forms.Button
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.ImageWidth = New System.Windows.Forms.Label
        Me.ImageHeight = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TextBox1)
        Me.GroupBox1.Controls.Add(Me.CheckBoxProportional)
        Me.GroupBox1.Controls.Add(Me.ImageNewWidth)
        Me.GroupBox1.Controls.Add(Me.ImageNewHeight)
        Me.GroupBox1.Controls.Add(Me.WidthLabel)
        Me.GroupBox1.Controls.Add(Me.HeightLabel)
        Me.GroupBox1.Controls.Add(Me.RadioButtonSpecified)
        Me.GroupBox1.Controls.Add(Me.RadioButtonActual)
        Me.GroupBox1.Location = New System.Drawing.Point(251, 163)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(186, 228)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "New Size"
        '
        'TextBox1
        '
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1.Location = New System.Drawing.Point(6, 164)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(174, 45)
        Me.TextBox1.TabIndex = 7
        Me.TextBox1.Text = "You can change the default dimensions to any integer value to crop the image as y" & _
            "ou see fit"
        '
        'CheckBoxProportional
        '
        Me.CheckBoxProportional.AutoSize = True
        Me.CheckBoxProportional.Checked = True
        Me.CheckBoxProportional.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxProportional.Location = New System.Drawing.Point(38, 79)
        Me.CheckBoxProportional.Name = "CheckBoxProportional"
        Me.CheckBoxProportional.Size = New System.Drawing.Size(110, 17)
        Me.CheckBoxProportional.TabIndex = 6
        Me.CheckBoxProportional.Text = "Change Proportinal"
        Me.CheckBoxProportional.UseVisualStyleBackColor = True
        Me.CheckBoxProportional.Visible = False
        '
        'ImageNewWidth
        '
        Me.ImageNewWidth.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.ImageNewWidth.Enabled = False
        Me.ImageNewWidth.Location = New System.Drawing.Point(68, 129)
        Me.ImageNewWidth.Name = "ImageNewWidth"
        Me.ImageNewWidth.PromptChar = Global.Microsoft.VisualBasic.ChrW(48)
        Me.ImageNewWidth.Size = New System.Drawing.Size(54, 20)
        Me.ImageNewWidth.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.ImageNewWidth, "Width in points (72 points to an inch")
        Me.ImageNewWidth.Visible = False
        '
        'ImageNewHeight
        '
        Me.ImageNewHeight.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.ImageNewHeight.Enabled = False
        Me.ImageNewHeight.Location = New System.Drawing.Point(68, 96)
        Me.ImageNewHeight.Name = "ImageNewHeight"
        Me.ImageNewHeight.PromptChar = Global.Microsoft.VisualBasic.ChrW(48)
        Me.ImageNewHeight.Size = New System.Drawing.Size(54, 20)
        Me.ImageNewHeight.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.ImageNewHeight, "Height in points (72 points to an inch)")
        Me.ImageNewHeight.Visible = False
        '
        'WidthLabel
        '
        Me.WidthLabel.AutoSize = True
        Me.WidthLabel.Location = New System.Drawing.Point(27, 136)
        Me.WidthLabel.Name = "WidthLabel"
        Me.WidthLabel.Size = New System.Drawing.Size(35, 13)
        Me.WidthLabel.TabIndex = 3
        Me.WidthLabel.Text = "Width"
        Me.WidthLabel.Visible = False
        '
        'HeightLabel
        '
        Me.HeightLabel.AutoSize = True
        Me.HeightLabel.Location = New System.Drawing.Point(24, 99)
        Me.HeightLabel.Name = "HeightLabel"
        Me.HeightLabel.Size = New System.Drawing.Size(38, 13)
        Me.HeightLabel.TabIndex = 2
        Me.HeightLabel.Text = "Height"
        Me.HeightLabel.Visible = False
        '
        'RadioButtonSpecified
        '
        Me.RadioButtonSpecified.AutoSize = True
        Me.RadioButtonSpecified.Location = New System.Drawing.Point(22, 48)
        Me.RadioButtonSpecified.Name = "RadioButtonSpecified"
        Me.RadioButtonSpecified.Size = New System.Drawing.Size(92, 17)
        Me.RadioButtonSpecified.TabIndex = 1
        Me.RadioButtonSpecified.Text = "Specified size"
        Me.ToolTip1.SetToolTip(Me.RadioButtonSpecified, "Use a specified size for the imported image")
        Me.RadioButtonSpecified.UseVisualStyleBackColor = True
        '
        'RadioButtonActual
        '
        Me.RadioButtonActual.AutoSize = True
        Me.RadioButtonActual.Checked = True
        Me.RadioButtonActual.Location = New System.Drawing.Point(22, 25)
        Me.RadioButtonActual.Name = "RadioButtonActual"
        Me.RadioButtonActual.Size = New System.Drawing.Size(78, 17)
        Me.RadioButtonActual.TabIndex = 0
        Me.RadioButtonActual.TabStop = True
        Me.RadioButtonActual.Text = "Actual size"
        Me.RadioButtonActual.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Location = New System.Drawing.Point(12, 166)
        Me.PictureBox1.MaximumSize = New System.Drawing.Size(225, 225)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(225, 225)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'ButtonGetImage
        '
        Me.ButtonGetImage.Location = New System.Drawing.Point(3, 3)
        Me.ButtonGetImage.Name = "ButtonGetImage"
        Me.ButtonGetImage.Size = New System.Drawing.Size(73, 24)
        Me.ButtonGetImage.TabIndex = 2
        Me.ButtonGetImage.Text = "Get Image"
        Me.ButtonGetImage.UseVisualStyleBackColor = True
        '
        'ButtonOK
        '
        Me.ButtonOK.Enabled = False
        Me.ButtonOK.Location = New System.Drawing.Point(83, 3)
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.Size = New System.Drawing.Size(73, 24)
        Me.ButtonOK.TabIndex = 3
        Me.ButtonOK.Text = "OK"
        Me.ButtonOK.UseVisualStyleBackColor = True
        '
        'ButtonCancel
        '
        Me.ButtonCancel.Location = New System.Drawing.Point(163, 3)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(74, 24)
        Me.ButtonCancel.TabIndex = 4
        Me.ButtonCancel.Text = "Cancel"
        Me.ButtonCancel.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ImageWidth)
        Me.GroupBox2.Controls.Add(Me.ImageHeight)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Location = New System.Drawing.Point(10, 25)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(226, 95)
        Me.GroupBox2.TabIndex = 5
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Image Excepted Size"
        '
        'ImageWidth
        '
        Me.ImageWidth.AutoSize = True
        Me.ImageWidth.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImageWidth.Location = New System.Drawing.Point(70, 56)
        Me.ImageWidth.Name = "ImageWidth"
        Me.ImageWidth.Size = New System.Drawing.Size(30, 15)
        Me.ImageWidth.TabIndex = 9
        Me.ImageWidth.Text = "None"
        '
        'ImageHeight
        '
        Me.ImageHeight.AutoSize = True
        Me.ImageHeight.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImageHeight.Location = New System.Drawing.Point(70, 31)
        Me.ImageHeight.Name = "ImageHeight"
        Me.ImageHeight.Size = New System.Drawing.Size(30, 15)
        Me.ImageHeight.TabIndex = 8
        Me.ImageHeight.Text = "None"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(19, 57)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(38, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Width"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(16, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 13)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Height"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel1.Controls.Add(Me.ButtonCancel, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.ButtonGetImage, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.ButtonOK, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(197, 411)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(240, 30)
        Me.TableLayoutPanel1.TabIndex = 6
        '
        'frmPicturePanel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(449, 453)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmPicturePanel"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmPicturePanel"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ImageNewWidth As System.Windows.Forms.MaskedTextBox
    Friend WithEvents ImageNewHeight As System.Windows.Forms.MaskedTextBox
    Friend WithEvents WidthLabel As System.Windows.Forms.Label
    Friend WithEvents HeightLabel As System.Windows.Forms.Label
    Friend WithEvents RadioButtonSpecified As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonActual As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ButtonGetImage As System.Windows.Forms.Button
    Friend WithEvents ButtonOK As System.Windows.Forms.Button
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents CheckBoxProportional As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ImageWidth As System.Windows.Forms.Label
    Friend WithEvents ImageHeight As System.Windows.Forms.Label
End Class

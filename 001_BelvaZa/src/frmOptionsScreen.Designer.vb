Partial Class frmOptionsScreen
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOptionsScreen))
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPath = New System.Windows.Forms.TabPage()
        Me.PanelPath = New System.Windows.Forms.Panel()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.ButtonBrowseGraphics = New System.Windows.Forms.Button()
        Me.ButtonBrowseData = New System.Windows.Forms.Button()
        Me.TextBoxGraphicFiles = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TextBoxLabelsForms = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TabForm = New System.Windows.Forms.TabPage()
        Me.PanelForm = New System.Windows.Forms.Panel()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.CBWrap = New System.Windows.Forms.CheckBox()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.RadioButtonMM = New System.Windows.Forms.RadioButton()
        Me.RadioButtonCM = New System.Windows.Forms.RadioButton()
        Me.RadioButtonInch = New System.Windows.Forms.RadioButton()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.RadioButtonLabel = New System.Windows.Forms.RadioButton()
        Me.RadioButtonForm = New System.Windows.Forms.RadioButton()
        Me.ComboBoxForm = New System.Windows.Forms.ComboBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.MaskedTextCareLg = New System.Windows.Forms.MaskedTextBox()
        Me.MaskedTextCareMed = New System.Windows.Forms.MaskedTextBox()
        Me.MaskedTextCareSmall = New System.Windows.Forms.MaskedTextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.LabelRPP = New System.Windows.Forms.Label()
        Me.LabelLPR = New System.Windows.Forms.Label()
        Me.LabelWidth = New System.Windows.Forms.Label()
        Me.LabelHeight = New System.Windows.Forms.Label()
        Me.LabelFormDes = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TabFont = New System.Windows.Forms.TabPage()
        Me.PanelFont = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ButtonSetFont = New System.Windows.Forms.Button()
        Me.RadioJustR = New System.Windows.Forms.RadioButton()
        Me.RadioJustC = New System.Windows.Forms.RadioButton()
        Me.RadioJustL = New System.Windows.Forms.RadioButton()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.LabelFont = New System.Windows.Forms.Label()
        Me.NumericUpDownPoints = New System.Windows.Forms.NumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CheckBoxItalic = New System.Windows.Forms.CheckBox()
        Me.CheckBoxUnderline = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CheckBoxBold = New System.Windows.Forms.CheckBox()
        Me.TabPrinting = New System.Windows.Forms.TabPage()
        Me.ByteAmountMTB = New System.Windows.Forms.MaskedTextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.ExtraQtyCKB = New System.Windows.Forms.RadioButton()
        Me.ExtraPercentCKB = New System.Windows.Forms.RadioButton()
        Me.EnableDataCKB = New System.Windows.Forms.CheckBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.SetPrinterBTN = New System.Windows.Forms.Button()
        Me.DMPrinterTB = New System.Windows.Forms.TextBox()
        Me.ScreenFontLabel = New System.Windows.Forms.Label()
        Me.ComboBoxScreenFont = New System.Windows.Forms.ComboBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.ListBox2 = New System.Windows.Forms.ListBox()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.RadioButtonNewPage = New System.Windows.Forms.RadioButton()
        Me.RadioButtonNewRow = New System.Windows.Forms.RadioButton()
        Me.RadioButtonDoNothing = New System.Windows.Forms.RadioButton()
        Me.TabIntf = New System.Windows.Forms.TabPage()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.ByBundleRB = New System.Windows.Forms.RadioButton()
        Me.byCutRB = New System.Windows.Forms.RadioButton()
        Me.DatabaseTB = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.ServerTB = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.PassTB = New System.Windows.Forms.TextBox()
        Me.PassLbl = New System.Windows.Forms.Label()
        Me.UserTB = New System.Windows.Forms.TextBox()
        Me.UserLbl = New System.Windows.Forms.Label()
        Me.SQLAuthRB = New System.Windows.Forms.RadioButton()
        Me.WindowsAuthRB = New System.Windows.Forms.RadioButton()
        Me.CalcSizeLabel = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.HelpToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me._components)
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPath.SuspendLayout()
        Me.PanelPath.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.TabForm.SuspendLayout()
        Me.PanelForm.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.TabFont.SuspendLayout()
        Me.PanelFont.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.NumericUpDownPoints, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPrinting.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.TabIntf.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Button1.Location = New System.Drawing.Point(3, 3)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(74, 23)
        Me.Button1.TabIndex = 5
        Me.Button1.Tag = "Save"
        Me.Button1.Text = "Save"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'FontDialog1
        '
        Me.FontDialog1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        '
        'Button2
        '
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button2.Location = New System.Drawing.Point(83, 3)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(74, 23)
        Me.Button2.TabIndex = 6
        Me.Button2.Tag = ""
        Me.Button2.Text = "Cancel"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Dim TableLayoutPanel1_TLP_Col_0 As Integer = Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Dim TableLayoutPanel1_TLP_Col_1 As Integer = Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Button1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Button2, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(294, 476)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Dim TableLayoutPanel1_TLP_Row_0 As Integer = Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(160, 30)
        Me.TableLayoutPanel1.TabIndex = 7
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPath)
        Me.TabControl1.Controls.Add(Me.TabForm)
        Me.TabControl1.Controls.Add(Me.TabFont)
        Me.TabControl1.Controls.Add(Me.TabPrinting)
        Me.TabControl1.Controls.Add(Me.TabIntf)
        Me.TabControl1.Location = New System.Drawing.Point(3, 52)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(473, 418)
        Me.TabControl1.TabIndex = 8
        '
        'TabPath
        '
        Me.TabPath.Controls.Add(Me.PanelPath)
        Me.TabPath.Location = New System.Drawing.Point(4, 22)
        Me.TabPath.Name = "TabPath"
        Me.TabPath.Padding = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.TabPath.Size = New System.Drawing.Size(465, 392)
        Me.TabPath.TabIndex = 0
        Me.TabPath.Text = "Path"
        Me.TabPath.UseVisualStyleBackColor = True
        '
        'PanelPath
        '
        Me.PanelPath.Controls.Add(Me.GroupBox6)
        Me.PanelPath.Location = New System.Drawing.Point(6, 3)
        Me.PanelPath.Name = "PanelPath"
        Me.PanelPath.Size = New System.Drawing.Size(453, 172)
        Me.PanelPath.TabIndex = 5
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.ButtonBrowseGraphics)
        Me.GroupBox6.Controls.Add(Me.ButtonBrowseData)
        Me.GroupBox6.Controls.Add(Me.TextBoxGraphicFiles)
        Me.GroupBox6.Controls.Add(Me.Label13)
        Me.GroupBox6.Controls.Add(Me.TextBoxLabelsForms)
        Me.GroupBox6.Controls.Add(Me.Label12)
        Me.GroupBox6.Location = New System.Drawing.Point(15, 24)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(426, 131)
        Me.GroupBox6.TabIndex = 0
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Path Settings:"
        '
        'ButtonBrowseGraphics
        '
        Me.ButtonBrowseGraphics.Location = New System.Drawing.Point(358, 89)
        Me.ButtonBrowseGraphics.Name = "ButtonBrowseGraphics"
        Me.ButtonBrowseGraphics.Size = New System.Drawing.Size(62, 20)
        Me.ButtonBrowseGraphics.TabIndex = 5
        Me.ButtonBrowseGraphics.Text = "Browse"
        Me.ButtonBrowseGraphics.UseVisualStyleBackColor = True
        '
        'ButtonBrowseData
        '
        Me.ButtonBrowseData.Location = New System.Drawing.Point(359, 31)
        Me.ButtonBrowseData.Name = "ButtonBrowseData"
        Me.ButtonBrowseData.Size = New System.Drawing.Size(61, 19)
        Me.ButtonBrowseData.TabIndex = 4
        Me.ButtonBrowseData.Text = "Browse"
        Me.ButtonBrowseData.UseVisualStyleBackColor = True
        '
        'TextBoxGraphicFiles
        '
        Me.TextBoxGraphicFiles.Location = New System.Drawing.Point(21, 90)
        Me.TextBoxGraphicFiles.Name = "TextBoxGraphicFiles"
        Me.TextBoxGraphicFiles.Size = New System.Drawing.Size(332, 20)
        Me.TextBoxGraphicFiles.TabIndex = 3
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(18, 69)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(68, 13)
        Me.Label13.TabIndex = 2
        Me.Label13.Text = "Graphic Files"
        '
        'TextBoxLabelsForms
        '
        Me.TextBoxLabelsForms.Location = New System.Drawing.Point(21, 30)
        Me.TextBoxLabelsForms.Name = "TextBoxLabelsForms"
        Me.TextBoxLabelsForms.Size = New System.Drawing.Size(332, 20)
        Me.TextBoxLabelsForms.TabIndex = 1
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(18, 16)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(90, 13)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "Labels && Forms:"
        '
        'TabForm
        '
        Me.TabForm.Controls.Add(Me.PanelForm)
        Me.TabForm.Location = New System.Drawing.Point(4, 22)
        Me.TabForm.Name = "TabForm"
        Me.TabForm.Padding = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.TabForm.Size = New System.Drawing.Size(465, 392)
        Me.TabForm.TabIndex = 1
        Me.TabForm.Text = "Form"
        Me.TabForm.UseVisualStyleBackColor = True
        '
        'PanelForm
        '
        Me.PanelForm.Controls.Add(Me.GroupBox4)
        Me.PanelForm.Location = New System.Drawing.Point(0, 0)
        Me.PanelForm.Name = "PanelForm"
        Me.PanelForm.Size = New System.Drawing.Size(434, 431)
        Me.PanelForm.TabIndex = 4
        Me.PanelForm.Tag = "Printing Defaults working area"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.CBWrap)
        Me.GroupBox4.Controls.Add(Me.GroupBox10)
        Me.GroupBox4.Controls.Add(Me.RadioButtonMM)
        Me.GroupBox4.Controls.Add(Me.RadioButtonCM)
        Me.GroupBox4.Controls.Add(Me.RadioButtonInch)
        Me.GroupBox4.Controls.Add(Me.GroupBox8)
        Me.GroupBox4.Controls.Add(Me.GroupBox7)
        Me.GroupBox4.Controls.Add(Me.GroupBox5)
        Me.GroupBox4.Controls.Add(Me.Label8)
        Me.GroupBox4.Location = New System.Drawing.Point(44, 17)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(346, 364)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Form"
        '
        'CBWrap
        '
        Me.CBWrap.AutoSize = True
        Me.CBWrap.Location = New System.Drawing.Point(20, 336)
        Me.CBWrap.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.CBWrap.Name = "CBWrap"
        Me.CBWrap.Size = New System.Drawing.Size(104, 17)
        Me.CBWrap.TabIndex = 14
        Me.CBWrap.Text = "Wrap data field"
        Me.CBWrap.UseVisualStyleBackColor = True
        Me.CBWrap.Visible = False
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.NumericUpDown1)
        Me.GroupBox10.Location = New System.Drawing.Point(12, 261)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(133, 62)
        Me.GroupBox10.TabIndex = 13
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Number of Labels"
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Location = New System.Drawing.Point(31, 23)
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(48, 20)
        Me.NumericUpDown1.TabIndex = 0
        Me.NumericUpDown1.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'RadioButtonMM
        '
        Me.RadioButtonMM.AutoSize = True
        Me.RadioButtonMM.Location = New System.Drawing.Point(256, 105)
        Me.RadioButtonMM.Name = "RadioButtonMM"
        Me.RadioButtonMM.Size = New System.Drawing.Size(73, 17)
        Me.RadioButtonMM.TabIndex = 11
        Me.RadioButtonMM.Text = ".02 millimeter"
        Me.RadioButtonMM.UseVisualStyleBackColor = True
        '
        'RadioButtonCM
        '
        Me.RadioButtonCM.AutoSize = True
        Me.RadioButtonCM.Location = New System.Drawing.Point(156, 105)
        Me.RadioButtonCM.Name = "RadioButtonCM"
        Me.RadioButtonCM.Size = New System.Drawing.Size(80, 17)
        Me.RadioButtonCM.TabIndex = 10
        Me.RadioButtonCM.Text = ".01 centimeter"
        Me.RadioButtonCM.UseVisualStyleBackColor = True
        '
        'RadioButtonInch
        '
        Me.RadioButtonInch.AutoSize = True
        Me.RadioButtonInch.Checked = True
        Me.RadioButtonInch.Location = New System.Drawing.Point(79, 105)
        Me.RadioButtonInch.Name = "RadioButtonInch"
        Me.RadioButtonInch.Size = New System.Drawing.Size(57, 17)
        Me.RadioButtonInch.TabIndex = 9
        Me.RadioButtonInch.TabStop = True
        Me.RadioButtonInch.Text = "1/100 in"
        Me.RadioButtonInch.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.RadioButtonLabel)
        Me.GroupBox8.Controls.Add(Me.RadioButtonForm)
        Me.GroupBox8.Controls.Add(Me.ComboBoxForm)
        Me.GroupBox8.Location = New System.Drawing.Point(12, 17)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(323, 68)
        Me.GroupBox8.TabIndex = 8
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Form Designer"
        '
        'RadioButtonLabel
        '
        Me.RadioButtonLabel.AutoSize = True
        Me.RadioButtonLabel.Location = New System.Drawing.Point(142, 21)
        Me.RadioButtonLabel.Name = "RadioButtonLabel"
        Me.RadioButtonLabel.Size = New System.Drawing.Size(51, 17)
        Me.RadioButtonLabel.TabIndex = 3
        Me.RadioButtonLabel.Text = "Label"
        Me.RadioButtonLabel.UseVisualStyleBackColor = True
        '
        'RadioButtonForm
        '
        Me.RadioButtonForm.AutoSize = True
        Me.RadioButtonForm.Checked = True
        Me.RadioButtonForm.Location = New System.Drawing.Point(61, 21)
        Me.RadioButtonForm.Name = "RadioButtonForm"
        Me.RadioButtonForm.Size = New System.Drawing.Size(48, 17)
        Me.RadioButtonForm.TabIndex = 2
        Me.RadioButtonForm.TabStop = True
        Me.RadioButtonForm.Text = "Form"
        Me.RadioButtonForm.UseVisualStyleBackColor = True
        '
        'ComboBoxForm
        '
        Me.ComboBoxForm.FormattingEnabled = True
        Me.ComboBoxForm.Location = New System.Drawing.Point(50, 41)
        Me.ComboBoxForm.Name = "ComboBoxForm"
        Me.ComboBoxForm.Size = New System.Drawing.Size(235, 21)
        Me.ComboBoxForm.TabIndex = 1
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label19)
        Me.GroupBox7.Controls.Add(Me.Label6)
        Me.GroupBox7.Controls.Add(Me.Label5)
        Me.GroupBox7.Controls.Add(Me.MaskedTextCareLg)
        Me.GroupBox7.Controls.Add(Me.MaskedTextCareMed)
        Me.GroupBox7.Controls.Add(Me.MaskedTextCareSmall)
        Me.GroupBox7.Controls.Add(Me.Label17)
        Me.GroupBox7.Controls.Add(Me.Label16)
        Me.GroupBox7.Controls.Add(Me.Label15)
        Me.GroupBox7.Location = New System.Drawing.Point(156, 261)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(231, 99)
        Me.GroupBox7.TabIndex = 7
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Cut/Carewash/Bandsaw Translation (in DayBreak)"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(136, 75)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(46, 13)
        Me.Label19.TabIndex = 8
        Me.Label19.Text = "CAREC"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(136, 49)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(46, 13)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "CAREC"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(134, 23)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(46, 13)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "CAREC"
        '
        'MaskedTextCareLg
        '
        Me.MaskedTextCareLg.Location = New System.Drawing.Point(94, 72)
        Me.MaskedTextCareLg.Mask = "00"
        Me.MaskedTextCareLg.Name = "MaskedTextCareLg"
        Me.MaskedTextCareLg.PromptChar = Global.Microsoft.VisualBasic.ChrW(48)
        Me.MaskedTextCareLg.Size = New System.Drawing.Size(42, 20)
        Me.MaskedTextCareLg.TabIndex = 5
        Me.MaskedTextCareLg.Tag = "00"
        Me.MaskedTextCareLg.Text = "1"
        Me.MaskedTextCareLg.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        '
        'MaskedTextCareMed
        '
        Me.MaskedTextCareMed.Location = New System.Drawing.Point(94, 46)
        Me.MaskedTextCareMed.Mask = "00"
        Me.MaskedTextCareMed.Name = "MaskedTextCareMed"
        Me.MaskedTextCareMed.PromptChar = Global.Microsoft.VisualBasic.ChrW(48)
        Me.MaskedTextCareMed.Size = New System.Drawing.Size(42, 20)
        Me.MaskedTextCareMed.TabIndex = 4
        Me.MaskedTextCareMed.Tag = "00"
        Me.MaskedTextCareMed.Text = "1"
        Me.MaskedTextCareMed.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        '
        'MaskedTextCareSmall
        '
        Me.MaskedTextCareSmall.Location = New System.Drawing.Point(94, 20)
        Me.MaskedTextCareSmall.Mask = "00"
        Me.MaskedTextCareSmall.Name = "MaskedTextCareSmall"
        Me.MaskedTextCareSmall.PromptChar = Global.Microsoft.VisualBasic.ChrW(48)
        Me.MaskedTextCareSmall.Size = New System.Drawing.Size(42, 20)
        Me.MaskedTextCareSmall.TabIndex = 3
        Me.MaskedTextCareSmall.Tag = "00"
        Me.MaskedTextCareSmall.Text = "1"
        Me.MaskedTextCareSmall.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.MaskedTextCareSmall.ValidatingType = GetType(Integer)
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(18, 75)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(60, 13)
        Me.Label17.TabIndex = 2
        Me.Label17.Text = "Large Size"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(18, 47)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(70, 13)
        Me.Label16.TabIndex = 1
        Me.Label16.Text = "Medium Size"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(19, 23)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(61, 13)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "Small Size"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.LabelRPP)
        Me.GroupBox5.Controls.Add(Me.LabelLPR)
        Me.GroupBox5.Controls.Add(Me.LabelWidth)
        Me.GroupBox5.Controls.Add(Me.LabelHeight)
        Me.GroupBox5.Controls.Add(Me.LabelFormDes)
        Me.GroupBox5.Controls.Add(Me.Label18)
        Me.GroupBox5.Controls.Add(Me.Label14)
        Me.GroupBox5.Controls.Add(Me.Label11)
        Me.GroupBox5.Controls.Add(Me.Label10)
        Me.GroupBox5.Controls.Add(Me.Label9)
        Me.GroupBox5.Location = New System.Drawing.Point(12, 142)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(323, 103)
        Me.GroupBox5.TabIndex = 6
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Product Label"
        '
        'LabelRPP
        '
        Me.LabelRPP.AutoSize = True
        Me.LabelRPP.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelRPP.Location = New System.Drawing.Point(226, 70)
        Me.LabelRPP.Name = "LabelRPP"
        Me.LabelRPP.Size = New System.Drawing.Size(2, 15)
        Me.LabelRPP.TabIndex = 12
        '
        'LabelLPR
        '
        Me.LabelLPR.AutoSize = True
        Me.LabelLPR.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelLPR.Location = New System.Drawing.Point(92, 71)
        Me.LabelLPR.Name = "LabelLPR"
        Me.LabelLPR.Size = New System.Drawing.Size(2, 15)
        Me.LabelLPR.TabIndex = 11
        '
        'LabelWidth
        '
        Me.LabelWidth.AutoSize = True
        Me.LabelWidth.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelWidth.Location = New System.Drawing.Point(182, 48)
        Me.LabelWidth.Name = "LabelWidth"
        Me.LabelWidth.Size = New System.Drawing.Size(2, 15)
        Me.LabelWidth.TabIndex = 10
        '
        'LabelHeight
        '
        Me.LabelHeight.AutoSize = True
        Me.LabelHeight.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelHeight.Location = New System.Drawing.Point(77, 46)
        Me.LabelHeight.Name = "LabelHeight"
        Me.LabelHeight.Size = New System.Drawing.Size(2, 15)
        Me.LabelHeight.TabIndex = 9
        '
        'LabelFormDes
        '
        Me.LabelFormDes.AutoSize = True
        Me.LabelFormDes.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelFormDes.Location = New System.Drawing.Point(77, 22)
        Me.LabelFormDes.Name = "LabelFormDes"
        Me.LabelFormDes.Size = New System.Drawing.Size(2, 15)
        Me.LabelFormDes.TabIndex = 8
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(139, 71)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(81, 13)
        Me.Label18.TabIndex = 7
        Me.Label18.Text = "Rows per Page"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(9, 70)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(82, 13)
        Me.Label14.TabIndex = 6
        Me.Label14.Text = "Labels per Row"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(141, 48)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(35, 13)
        Me.Label11.TabIndex = 5
        Me.Label11.Text = "Width"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(9, 48)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(38, 13)
        Me.Label10.TabIndex = 4
        Me.Label10.Text = "Height"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(9, 22)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(60, 13)
        Me.Label9.TabIndex = 3
        Me.Label9.Text = "Dimensions"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(17, 98)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(53, 13)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "Table One"
        '
        'TabFont
        '
        Me.TabFont.Controls.Add(Me.PanelFont)
        Me.TabFont.Location = New System.Drawing.Point(4, 22)
        Me.TabFont.Name = "TabFont"
        Me.TabFont.Size = New System.Drawing.Size(465, 392)
        Me.TabFont.TabIndex = 2
        Me.TabFont.Text = "Font"
        Me.TabFont.UseVisualStyleBackColor = True
        '
        'PanelFont
        '
        Me.PanelFont.Controls.Add(Me.GroupBox1)
        Me.PanelFont.Location = New System.Drawing.Point(5, 3)
        Me.PanelFont.Name = "PanelFont"
        Me.PanelFont.Size = New System.Drawing.Size(437, 418)
        Me.PanelFont.TabIndex = 3
        Me.PanelFont.Tag = "font working area invisible"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ButtonSetFont)
        Me.GroupBox1.Controls.Add(Me.RadioJustR)
        Me.GroupBox1.Controls.Add(Me.RadioJustC)
        Me.GroupBox1.Controls.Add(Me.RadioJustL)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.LabelFont)
        Me.GroupBox1.Controls.Add(Me.NumericUpDownPoints)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.CheckBoxItalic)
        Me.GroupBox1.Controls.Add(Me.CheckBoxUnderline)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.CheckBoxBold)
        Me.GroupBox1.Location = New System.Drawing.Point(66, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(304, 136)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Font Options"
        '
        'ButtonSetFont
        '
        Me.ButtonSetFont.Location = New System.Drawing.Point(246, 16)
        Me.ButtonSetFont.Name = "ButtonSetFont"
        Me.ButtonSetFont.Size = New System.Drawing.Size(51, 20)
        Me.ButtonSetFont.TabIndex = 13
        Me.ButtonSetFont.Text = "Set Font"
        Me.ButtonSetFont.UseVisualStyleBackColor = True
        '
        'RadioJustR
        '
        Me.RadioJustR.AutoSize = True
        Me.RadioJustR.Location = New System.Drawing.Point(232, 103)
        Me.RadioJustR.Name = "RadioJustR"
        Me.RadioJustR.Size = New System.Drawing.Size(50, 17)
        Me.RadioJustR.TabIndex = 12
        Me.RadioJustR.TabStop = True
        Me.RadioJustR.Text = "Right"
        Me.RadioJustR.UseVisualStyleBackColor = True
        '
        'RadioJustC
        '
        Me.RadioJustC.AutoSize = True
        Me.RadioJustC.Location = New System.Drawing.Point(173, 103)
        Me.RadioJustC.Name = "RadioJustC"
        Me.RadioJustC.Size = New System.Drawing.Size(56, 17)
        Me.RadioJustC.TabIndex = 11
        Me.RadioJustC.TabStop = True
        Me.RadioJustC.Text = "Center"
        Me.RadioJustC.UseVisualStyleBackColor = True
        '
        'RadioJustL
        '
        Me.RadioJustL.AutoSize = True
        Me.RadioJustL.Location = New System.Drawing.Point(111, 104)
        Me.RadioJustL.Name = "RadioJustL"
        Me.RadioJustL.Size = New System.Drawing.Size(43, 17)
        Me.RadioJustL.TabIndex = 10
        Me.RadioJustL.TabStop = True
        Me.RadioJustL.Text = "Left"
        Me.RadioJustL.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(24, 106)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(36, 13)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "Justify"
        '
        'LabelFont
        '
        Me.LabelFont.AutoSize = True
        Me.LabelFont.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelFont.Location = New System.Drawing.Point(119, 19)
        Me.LabelFont.Name = "LabelFont"
        Me.LabelFont.Size = New System.Drawing.Size(69, 15)
        Me.LabelFont.TabIndex = 8
        Me.LabelFont.Text = "ABC def 123"
        Me.ToolTip1.SetToolTip(Me.LabelFont, "Font Sample")
        '
        'NumericUpDownPoints
        '
        Me.NumericUpDownPoints.Location = New System.Drawing.Point(119, 77)
        Me.NumericUpDownPoints.Maximum = New Decimal(New Integer() {80, 0, 0, 0})
        Me.NumericUpDownPoints.Minimum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.NumericUpDownPoints.Name = "NumericUpDownPoints"
        Me.NumericUpDownPoints.Size = New System.Drawing.Size(56, 20)
        Me.NumericUpDownPoints.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.NumericUpDownPoints, "Numbers & Letters are fitted to the size of the Label or Form; so the only change" & _
        " will be in the font's style.")
        Me.NumericUpDownPoints.Value = New Decimal(New Integer() {8, 0, 0, 0})
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(22, 81)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(54, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Font Size"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(17, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(94, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Font (Arial Narrow)"
        '
        'CheckBoxItalic
        '
        Me.CheckBoxItalic.AutoSize = True
        Me.CheckBoxItalic.Location = New System.Drawing.Point(247, 49)
        Me.CheckBoxItalic.Name = "CheckBoxItalic"
        Me.CheckBoxItalic.Size = New System.Drawing.Size(48, 17)
        Me.CheckBoxItalic.TabIndex = 5
        Me.CheckBoxItalic.Text = "Italic"
        Me.CheckBoxItalic.UseVisualStyleBackColor = True
        '
        'CheckBoxUnderline
        '
        Me.CheckBoxUnderline.AutoSize = True
        Me.CheckBoxUnderline.Location = New System.Drawing.Point(166, 49)
        Me.CheckBoxUnderline.Name = "CheckBoxUnderline"
        Me.CheckBoxUnderline.Size = New System.Drawing.Size(71, 17)
        Me.CheckBoxUnderline.TabIndex = 4
        Me.CheckBoxUnderline.Text = "Underline"
        Me.CheckBoxUnderline.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(17, 51)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(75, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Font Formating"
        '
        'CheckBoxBold
        '
        Me.CheckBoxBold.AutoSize = True
        Me.CheckBoxBold.Location = New System.Drawing.Point(113, 49)
        Me.CheckBoxBold.Name = "CheckBoxBold"
        Me.CheckBoxBold.Size = New System.Drawing.Size(47, 17)
        Me.CheckBoxBold.TabIndex = 3
        Me.CheckBoxBold.Text = "Bold"
        Me.CheckBoxBold.UseVisualStyleBackColor = True
        '
        'TabPrinting
        '
        Me.TabPrinting.Controls.Add(Me.ByteAmountMTB)
        Me.TabPrinting.Controls.Add(Me.Label24)
        Me.TabPrinting.Controls.Add(Me.ExtraQtyCKB)
        Me.TabPrinting.Controls.Add(Me.ExtraPercentCKB)
        Me.TabPrinting.Controls.Add(Me.EnableDataCKB)
        Me.TabPrinting.Controls.Add(Me.GroupBox3)
        Me.TabPrinting.Controls.Add(Me.GroupBox2)
        Me.TabPrinting.Controls.Add(Me.GroupBox9)
        Me.TabPrinting.Location = New System.Drawing.Point(4, 22)
        Me.TabPrinting.Name = "TabPrinting"
        Me.TabPrinting.Size = New System.Drawing.Size(465, 392)
        Me.TabPrinting.TabIndex = 3
        Me.TabPrinting.Text = "Printing"
        Me.TabPrinting.UseVisualStyleBackColor = True
        '
        'ByteAmountMTB
        '
        Me.ByteAmountMTB.Location = New System.Drawing.Point(243, 140)
        Me.ByteAmountMTB.Mask = "000"
        Me.ByteAmountMTB.Name = "ByteAmountMTB"
        Me.ByteAmountMTB.Size = New System.Drawing.Size(25, 20)
        Me.ByteAmountMTB.TabIndex = 20
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(175, 142)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(43, 13)
        Me.Label24.TabIndex = 19
        Me.Label24.Text = "Amount"
        '
        'ExtraQtyCKB
        '
        Me.ExtraQtyCKB.AutoSize = True
        Me.ExtraQtyCKB.Location = New System.Drawing.Point(303, 122)
        Me.ExtraQtyCKB.Name = "ExtraQtyCKB"
        Me.ExtraQtyCKB.Size = New System.Drawing.Size(153, 17)
        Me.ExtraQtyCKB.TabIndex = 18
        Me.ExtraQtyCKB.Text = "extra labels for each order"
        Me.ExtraQtyCKB.UseVisualStyleBackColor = True
        '
        'ExtraPercentCKB
        '
        Me.ExtraPercentCKB.AutoSize = True
        Me.ExtraPercentCKB.Checked = True
        Me.ExtraPercentCKB.Location = New System.Drawing.Point(159, 122)
        Me.ExtraPercentCKB.Name = "ExtraPercentCKB"
        Me.ExtraPercentCKB.Size = New System.Drawing.Size(138, 17)
        Me.ExtraPercentCKB.TabIndex = 17
        Me.ExtraPercentCKB.TabStop = True
        Me.ExtraPercentCKB.Text = "two labels every 100"
        Me.ExtraPercentCKB.UseVisualStyleBackColor = True
        '
        'EnableDataCKB
        '
        Me.EnableDataCKB.AutoSize = True
        Me.EnableDataCKB.Location = New System.Drawing.Point(23, 122)
        Me.EnableDataCKB.Name = "EnableDataCKB"
        Me.EnableDataCKB.Size = New System.Drawing.Size(130, 17)
        Me.EnableDataCKB.TabIndex = 16
        Me.EnableDataCKB.Text = "Print Extra Qty for Data"
        Me.EnableDataCKB.UseVisualStyleBackColor = True
        Me.EnableDataCKB.Visible = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.RadioButton3)
        Me.GroupBox3.Controls.Add(Me.RadioButton2)
        Me.GroupBox3.Controls.Add(Me.RadioButton1)
        Me.GroupBox3.Location = New System.Drawing.Point(21, 65)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(402, 49)
        Me.GroupBox3.TabIndex = 15
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Alternate Housekeeping and orders are manufactured"
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(213, 23)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(156, 17)
        Me.RadioButton3.TabIndex = 2
        Me.RadioButton3.Text = "in sets of 2 (performs best)"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(126, 23)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(75, 17)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.Text = "with each"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(16, 24)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(55, 17)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Singly"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.SetPrinterBTN)
        Me.GroupBox2.Controls.Add(Me.DMPrinterTB)
        Me.GroupBox2.Controls.Add(Me.ScreenFontLabel)
        Me.GroupBox2.Controls.Add(Me.ComboBoxScreenFont)
        Me.GroupBox2.Controls.Add(Me.Button4)
        Me.GroupBox2.Controls.Add(Me.Button3)
        Me.GroupBox2.Controls.Add(Me.ListBox2)
        Me.GroupBox2.Controls.Add(Me.ListBox1)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Location = New System.Drawing.Point(9, 166)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(453, 213)
        Me.GroupBox2.TabIndex = 14
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Printer Settings"
        '
        'SetPrinterBTN
        '
        Me.SetPrinterBTN.Location = New System.Drawing.Point(359, 23)
        Me.SetPrinterBTN.Name = "SetPrinterBTN"
        Me.SetPrinterBTN.Size = New System.Drawing.Size(87, 19)
        Me.SetPrinterBTN.TabIndex = 14
        Me.SetPrinterBTN.Text = "Set Printer"
        Me.SetPrinterBTN.UseVisualStyleBackColor = True
        '
        'DMPrinterTB
        '
        Me.DMPrinterTB.Location = New System.Drawing.Point(142, 22)
        Me.DMPrinterTB.Name = "DMPrinterTB"
        Me.DMPrinterTB.Size = New System.Drawing.Size(202, 20)
        Me.DMPrinterTB.TabIndex = 13
        '
        'ScreenFontLabel
        '
        Me.ScreenFontLabel.AutoSize = True
        Me.ScreenFontLabel.Location = New System.Drawing.Point(15, 56)
        Me.ScreenFontLabel.Name = "ScreenFontLabel"
        Me.ScreenFontLabel.Size = New System.Drawing.Size(65, 13)
        Me.ScreenFontLabel.TabIndex = 12
        Me.ScreenFontLabel.Text = "Screen Font"
        '
        'ComboBoxScreenFont
        '
        Me.ComboBoxScreenFont.FormattingEnabled = True
        Me.ComboBoxScreenFont.Location = New System.Drawing.Point(138, 48)
        Me.ComboBoxScreenFont.Name = "ComboBoxScreenFont"
        Me.ComboBoxScreenFont.Size = New System.Drawing.Size(206, 21)
        Me.ComboBoxScreenFont.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.ComboBoxScreenFont, "Displayed default")
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(197, 139)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(47, 25)
        Me.Button4.TabIndex = 10
        Me.Button4.Text = "<<"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(197, 92)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(47, 25)
        Me.Button3.TabIndex = 9
        Me.Button3.Text = ">>"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'ListBox2
        '
        Me.ListBox2.FormattingEnabled = True
        Me.ListBox2.Location = New System.Drawing.Point(250, 80)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.Size = New System.Drawing.Size(183, 121)
        Me.ListBox2.Sorted = True
        Me.ListBox2.TabIndex = 8
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(10, 81)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(181, 121)
        Me.ListBox1.Sorted = True
        Me.ListBox1.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(7, 29)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(86, 13)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Digital Main Printer"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.RadioButtonNewPage)
        Me.GroupBox9.Controls.Add(Me.RadioButtonNewRow)
        Me.GroupBox9.Controls.Add(Me.RadioButtonDoNothing)
        Me.GroupBox9.Location = New System.Drawing.Point(21, 16)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(402, 42)
        Me.GroupBox9.TabIndex = 13
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "When the start column is greater than 0:"
        '
        'RadioButtonNewPage
        '
        Me.RadioButtonNewPage.AutoSize = True
        Me.RadioButtonNewPage.Location = New System.Drawing.Point(213, 16)
        Me.RadioButtonNewPage.Name = "RadioButtonNewPage"
        Me.RadioButtonNewPage.Size = New System.Drawing.Size(100, 17)
        Me.RadioButtonNewPage.TabIndex = 2
        Me.RadioButtonNewPage.Tag = "10"
        Me.RadioButtonNewPage.Text = "make a new page"
        Me.RadioButtonNewPage.UseVisualStyleBackColor = True
        '
        'RadioButtonNewRow
        '
        Me.RadioButtonNewRow.AutoSize = True
        Me.RadioButtonNewRow.Location = New System.Drawing.Point(126, 16)
        Me.RadioButtonNewRow.Name = "RadioButtonNewRow"
        Me.RadioButtonNewRow.Size = New System.Drawing.Size(71, 17)
        Me.RadioButtonNewRow.TabIndex = 1
        Me.RadioButtonNewRow.Tag = "1"
        Me.RadioButtonNewRow.Text = "start a row"
        Me.RadioButtonNewRow.UseVisualStyleBackColor = True
        '
        'RadioButtonDoNothing
        '
        Me.RadioButtonDoNothing.AutoSize = True
        Me.RadioButtonDoNothing.Checked = True
        Me.RadioButtonDoNothing.Location = New System.Drawing.Point(19, 16)
        Me.RadioButtonDoNothing.Name = "RadioButtonDoNothing"
        Me.RadioButtonDoNothing.Size = New System.Drawing.Size(79, 17)
        Me.RadioButtonDoNothing.TabIndex = 0
        Me.RadioButtonDoNothing.TabStop = True
        Me.RadioButtonDoNothing.Tag = "0"
        Me.RadioButtonDoNothing.Text = "do nothing"
        Me.RadioButtonDoNothing.UseVisualStyleBackColor = True
        '
        'TabIntf
        '
        Me.TabIntf.Controls.Add(Me.GroupBox12)
        Me.TabIntf.Controls.Add(Me.DatabaseTB)
        Me.TabIntf.Controls.Add(Me.Label23)
        Me.TabIntf.Controls.Add(Me.ServerTB)
        Me.TabIntf.Controls.Add(Me.Label22)
        Me.TabIntf.Controls.Add(Me.GroupBox11)
        Me.TabIntf.Location = New System.Drawing.Point(4, 22)
        Me.TabIntf.Name = "TabIntf"
        Me.TabIntf.Size = New System.Drawing.Size(465, 392)
        Me.TabIntf.TabIndex = 4
        Me.TabIntf.Text = "Interface"
        Me.TabIntf.UseVisualStyleBackColor = True
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.GroupBox13)
        Me.GroupBox12.Location = New System.Drawing.Point(51, 244)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(296, 63)
        Me.GroupBox12.TabIndex = 5
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "Reporting:"
        '
        'GroupBox13
        '
        Me.GroupBox13.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox13.Controls.Add(Me.ByBundleRB)
        Me.GroupBox13.Controls.Add(Me.byCutRB)
        Me.GroupBox13.Location = New System.Drawing.Point(6, 19)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(220, 49)
        Me.GroupBox13.TabIndex = 4
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "Reports are Per:"
        '
        'ByBundleRB
        '
        Me.ByBundleRB.AutoSize = True
        Me.ByBundleRB.BackColor = System.Drawing.Color.Transparent
        Me.ByBundleRB.Location = New System.Drawing.Point(143, 18)
        Me.ByBundleRB.Name = "ByBundleRB"
        Me.ByBundleRB.Size = New System.Drawing.Size(73, 17)
        Me.ByBundleRB.TabIndex = 1
        Me.ByBundleRB.TabStop = True
        Me.ByBundleRB.Text = "By Bundle"
        Me.ByBundleRB.UseVisualStyleBackColor = False
        '
        'byCutRB
        '
        Me.byCutRB.AutoSize = True
        Me.byCutRB.Location = New System.Drawing.Point(13, 18)
        Me.byCutRB.Name = "byCutRB"
        Me.byCutRB.Size = New System.Drawing.Size(109, 17)
        Me.byCutRB.TabIndex = 0
        Me.byCutRB.TabStop = True
        Me.byCutRB.Text = "By Cut Calculation"
        Me.byCutRB.UseVisualStyleBackColor = True
        '
        'DatabaseTB
        '
        Me.DatabaseTB.Location = New System.Drawing.Point(124, 218)
        Me.DatabaseTB.Name = "DatabaseTB"
        Me.DatabaseTB.Size = New System.Drawing.Size(220, 20)
        Me.DatabaseTB.TabIndex = 4
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(30, 220)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(84, 13)
        Me.Label23.TabIndex = 3
        Me.Label23.Text = "Database Name"
        '
        'ServerTB
        '
        Me.ServerTB.Location = New System.Drawing.Point(123, 178)
        Me.ServerTB.Name = "ServerTB"
        Me.ServerTB.Size = New System.Drawing.Size(222, 20)
        Me.ServerTB.TabIndex = 2
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(28, 179)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(69, 13)
        Me.Label22.TabIndex = 1
        Me.Label22.Text = "Server Name"
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.PassTB)
        Me.GroupBox11.Controls.Add(Me.PassLbl)
        Me.GroupBox11.Controls.Add(Me.UserTB)
        Me.GroupBox11.Controls.Add(Me.UserLbl)
        Me.GroupBox11.Controls.Add(Me.SQLAuthRB)
        Me.GroupBox11.Controls.Add(Me.WindowsAuthRB)
        Me.GroupBox11.Location = New System.Drawing.Point(22, 23)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(340, 122)
        Me.GroupBox11.TabIndex = 0
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Database Authentication:"
        '
        'PassTB
        '
        Me.PassTB.Location = New System.Drawing.Point(196, 85)
        Me.PassTB.Name = "PassTB"
        Me.PassTB.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.PassTB.Size = New System.Drawing.Size(128, 20)
        Me.PassTB.TabIndex = 5
        Me.PassTB.Visible = False
        '
        'PassLbl
        '
        Me.PassLbl.AutoSize = True
        Me.PassLbl.Location = New System.Drawing.Point(127, 88)
        Me.PassLbl.Name = "PassLbl"
        Me.PassLbl.Size = New System.Drawing.Size(53, 13)
        Me.PassLbl.TabIndex = 4
        Me.PassLbl.Text = "Password"
        Me.PassLbl.Visible = False
        '
        'UserTB
        '
        Me.UserTB.Location = New System.Drawing.Point(195, 52)
        Me.UserTB.Name = "UserTB"
        Me.UserTB.Size = New System.Drawing.Size(130, 20)
        Me.UserTB.TabIndex = 3
        Me.UserTB.Visible = False
        '
        'UserLbl
        '
        Me.UserLbl.AutoSize = True
        Me.UserLbl.Location = New System.Drawing.Point(127, 56)
        Me.UserLbl.Name = "UserLbl"
        Me.UserLbl.Size = New System.Drawing.Size(58, 13)
        Me.UserLbl.TabIndex = 2
        Me.UserLbl.Text = "User Name"
        Me.UserLbl.Visible = False
        '
        'SQLAuthRB
        '
        Me.SQLAuthRB.AutoSize = True
        Me.SQLAuthRB.Location = New System.Drawing.Point(186, 24)
        Me.SQLAuthRB.Name = "SQLAuthRB"
        Me.SQLAuthRB.Size = New System.Drawing.Size(111, 17)
        Me.SQLAuthRB.TabIndex = 1
        Me.SQLAuthRB.Text = "SQL Authenication"
        Me.SQLAuthRB.UseVisualStyleBackColor = True
        '
        'WindowsAuthRB
        '
        Me.WindowsAuthRB.AutoSize = True
        Me.WindowsAuthRB.Checked = True
        Me.WindowsAuthRB.Location = New System.Drawing.Point(11, 24)
        Me.WindowsAuthRB.Name = "WindowsAuthRB"
        Me.WindowsAuthRB.Size = New System.Drawing.Size(140, 17)
        Me.WindowsAuthRB.TabIndex = 0
        Me.WindowsAuthRB.TabStop = True
        Me.WindowsAuthRB.Text = "Windows Authenication"
        Me.WindowsAuthRB.UseVisualStyleBackColor = True
        '
        'CalcSizeLabel
        '
        Me.CalcSizeLabel.AutoSize = True
        Me.CalcSizeLabel.Location = New System.Drawing.Point(252, 9)
        Me.CalcSizeLabel.Name = "CalcSizeLabel"
        Me.CalcSizeLabel.Size = New System.Drawing.Size(74, 13)
        Me.CalcSizeLabel.TabIndex = 17
        Me.CalcSizeLabel.Text = "CalcSizeLabel"
        Me.CalcSizeLabel.Visible = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(488, 24)
        Me.MenuStrip1.TabIndex = 9
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(92, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelpToolStripMenuItem1, Me.HelpToolStripMenuItem2})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'HelpToolStripMenuItem1
        '
        Me.HelpToolStripMenuItem1.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.HelpToolStripMenuItem1.Name = "HelpToolStripMenuItem1"
        Me.HelpToolStripMenuItem1.Size = New System.Drawing.Size(107, 22)
        Me.HelpToolStripMenuItem1.Text = "Properties"
        '
        'HelpToolStripMenuItem2
        '
        Me.HelpToolStripMenuItem2.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.HelpToolStripMenuItem2.Name = "HelpToolStripMenuItem2"
        Me.HelpToolStripMenuItem2.Size = New System.Drawing.Size(107, 22)
        Me.HelpToolStripMenuItem2.Text = "Help"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelpToolStripButton})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(488, 31)
        Me.ToolStrip1.TabIndex = 10
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'HelpToolStripButton
        '
        Me.HelpToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.HelpToolStripButton.Image = CType(resources.GetObject("HelpToolStripButton.Image"), System.Drawing.Image)
        Me.HelpToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.HelpToolStripButton.Name = "HelpToolStripButton"
        Me.HelpToolStripButton.Size = New System.Drawing.Size(28, 28)
        Me.HelpToolStripButton.Text = "Help"
        '
        'frmOptionsScreen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(488, 515)
        Me.Controls.Add(Me.CalcSizeLabel)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmOptionsScreen"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "System Options"
        Me.TopMost = True
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPath.ResumeLayout(False)
        Me.PanelPath.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.TabForm.ResumeLayout(False)
        Me.PanelForm.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.TabFont.ResumeLayout(False)
        Me.PanelFont.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.NumericUpDownPoints, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPrinting.ResumeLayout(False)
        Me.TabPrinting.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.TabIntf.ResumeLayout(False)
        Me.TabIntf.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class

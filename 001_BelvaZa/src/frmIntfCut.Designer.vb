<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIntfCut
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIntfCut))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.RoutingGreenPB = New System.Windows.Forms.PictureBox
        Me.RoutingRedPB = New System.Windows.Forms.PictureBox
        Me.StyleGreenPB = New System.Windows.Forms.PictureBox
        Me.SubGreenPB = New System.Windows.Forms.PictureBox
        Me.CutGreenPB = New System.Windows.Forms.PictureBox
        Me.dateGreenPB = New System.Windows.Forms.PictureBox
        Me.StyleRedPB = New System.Windows.Forms.PictureBox
        Me.SubRedPB = New System.Windows.Forms.PictureBox
        Me.CutRedPB = New System.Windows.Forms.PictureBox
        Me.DateRedPB = New System.Windows.Forms.PictureBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.ToSubTB = New System.Windows.Forms.TextBox
        Me.FromSubTB = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.ProjectedRB = New System.Windows.Forms.RadioButton
        Me.ToRoutingTB = New System.Windows.Forms.TextBox
        Me.FromRoutingTB = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.ToCutLbl = New System.Windows.Forms.Label
        Me.ToCutTB = New System.Windows.Forms.TextBox
        Me.FromCutTB = New System.Windows.Forms.TextBox
        Me.FromCutLbl = New System.Windows.Forms.Label
        Me.ToStyleLbl = New System.Windows.Forms.Label
        Me.ToStyleTB = New System.Windows.Forms.TextBox
        Me.FromStyleTB = New System.Windows.Forms.TextBox
        Me.FromStyleLBL = New System.Windows.Forms.Label
        Me.ToDateLbl = New System.Windows.Forms.Label
        Me.ToDateTB = New System.Windows.Forms.TextBox
        Me.FromDateTB = New System.Windows.Forms.TextBox
        Me.FromDateLbl = New System.Windows.Forms.Label
        Me.ScheduledRB = New System.Windows.Forms.RadioButton
        Me.IssuedRB = New System.Windows.Forms.RadioButton
        Me.SingleCutRB = New System.Windows.Forms.RadioButton
        Me.SelectAllRB = New System.Windows.Forms.RadioButton
        Me.LoadCutsBTN = New System.Windows.Forms.Button
        Me.OKBTN = New System.Windows.Forms.Button
        Me.CnxBTN = New System.Windows.Forms.Button
        Me.SelectCutsLB = New System.Windows.Forms.ListBox
        Me.ExcludeCKB = New System.Windows.Forms.CheckBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.ListCountLabel = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.HelpToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.GroupBox1.SuspendLayout()
        CType(Me.RoutingGreenPB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RoutingRedPB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StyleGreenPB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SubGreenPB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CutGreenPB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dateGreenPB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StyleRedPB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SubRedPB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CutRedPB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateRedPB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.RoutingGreenPB)
        Me.GroupBox1.Controls.Add(Me.RoutingRedPB)
        Me.GroupBox1.Controls.Add(Me.StyleGreenPB)
        Me.GroupBox1.Controls.Add(Me.SubGreenPB)
        Me.GroupBox1.Controls.Add(Me.CutGreenPB)
        Me.GroupBox1.Controls.Add(Me.dateGreenPB)
        Me.GroupBox1.Controls.Add(Me.StyleRedPB)
        Me.GroupBox1.Controls.Add(Me.SubRedPB)
        Me.GroupBox1.Controls.Add(Me.CutRedPB)
        Me.GroupBox1.Controls.Add(Me.DateRedPB)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.ToSubTB)
        Me.GroupBox1.Controls.Add(Me.FromSubTB)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.ProjectedRB)
        Me.GroupBox1.Controls.Add(Me.ToRoutingTB)
        Me.GroupBox1.Controls.Add(Me.FromRoutingTB)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.ToCutLbl)
        Me.GroupBox1.Controls.Add(Me.ToCutTB)
        Me.GroupBox1.Controls.Add(Me.FromCutTB)
        Me.GroupBox1.Controls.Add(Me.FromCutLbl)
        Me.GroupBox1.Controls.Add(Me.ToStyleLbl)
        Me.GroupBox1.Controls.Add(Me.ToStyleTB)
        Me.GroupBox1.Controls.Add(Me.FromStyleTB)
        Me.GroupBox1.Controls.Add(Me.FromStyleLBL)
        Me.GroupBox1.Controls.Add(Me.ToDateLbl)
        Me.GroupBox1.Controls.Add(Me.ToDateTB)
        Me.GroupBox1.Controls.Add(Me.FromDateTB)
        Me.GroupBox1.Controls.Add(Me.FromDateLbl)
        Me.GroupBox1.Controls.Add(Me.ScheduledRB)
        Me.GroupBox1.Controls.Add(Me.IssuedRB)
        Me.GroupBox1.Location = New System.Drawing.Point(36, 19)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(455, 198)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(387, 12)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(21, 13)
        Me.Label9.TabIndex = 36
        Me.Label9.Text = "+-="
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(330, 12)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(55, 13)
        Me.Label8.TabIndex = 35
        Me.Label8.Text = "Includes"
        '
        'RoutingGreenPB
        '
        Me.RoutingGreenPB.Image = CType(resources.GetObject("RoutingGreenPB.Image"), System.Drawing.Image)
        Me.RoutingGreenPB.Location = New System.Drawing.Point(389, 31)
        Me.RoutingGreenPB.Name = "RoutingGreenPB"
        Me.RoutingGreenPB.Size = New System.Drawing.Size(19, 18)
        Me.RoutingGreenPB.TabIndex = 34
        Me.RoutingGreenPB.TabStop = False
        Me.RoutingGreenPB.Visible = False
        '
        'RoutingRedPB
        '
        Me.RoutingRedPB.Image = CType(resources.GetObject("RoutingRedPB.Image"), System.Drawing.Image)
        Me.RoutingRedPB.Location = New System.Drawing.Point(364, 30)
        Me.RoutingRedPB.Name = "RoutingRedPB"
        Me.RoutingRedPB.Size = New System.Drawing.Size(19, 18)
        Me.RoutingRedPB.TabIndex = 33
        Me.RoutingRedPB.TabStop = False
        '
        'StyleGreenPB
        '
        Me.StyleGreenPB.Image = CType(resources.GetObject("StyleGreenPB.Image"), System.Drawing.Image)
        Me.StyleGreenPB.Location = New System.Drawing.Point(389, 164)
        Me.StyleGreenPB.Name = "StyleGreenPB"
        Me.StyleGreenPB.Size = New System.Drawing.Size(19, 18)
        Me.StyleGreenPB.TabIndex = 32
        Me.StyleGreenPB.TabStop = False
        Me.StyleGreenPB.Visible = False
        '
        'SubGreenPB
        '
        Me.SubGreenPB.Image = CType(resources.GetObject("SubGreenPB.Image"), System.Drawing.Image)
        Me.SubGreenPB.Location = New System.Drawing.Point(389, 138)
        Me.SubGreenPB.Name = "SubGreenPB"
        Me.SubGreenPB.Size = New System.Drawing.Size(19, 18)
        Me.SubGreenPB.TabIndex = 31
        Me.SubGreenPB.TabStop = False
        Me.SubGreenPB.Visible = False
        '
        'CutGreenPB
        '
        Me.CutGreenPB.Image = CType(resources.GetObject("CutGreenPB.Image"), System.Drawing.Image)
        Me.CutGreenPB.Location = New System.Drawing.Point(389, 114)
        Me.CutGreenPB.Name = "CutGreenPB"
        Me.CutGreenPB.Size = New System.Drawing.Size(19, 18)
        Me.CutGreenPB.TabIndex = 30
        Me.CutGreenPB.TabStop = False
        Me.CutGreenPB.Visible = False
        '
        'dateGreenPB
        '
        Me.dateGreenPB.Image = CType(resources.GetObject("dateGreenPB.Image"), System.Drawing.Image)
        Me.dateGreenPB.Location = New System.Drawing.Point(389, 86)
        Me.dateGreenPB.Name = "dateGreenPB"
        Me.dateGreenPB.Size = New System.Drawing.Size(19, 18)
        Me.dateGreenPB.TabIndex = 29
        Me.dateGreenPB.TabStop = False
        Me.dateGreenPB.Visible = False
        '
        'StyleRedPB
        '
        Me.StyleRedPB.Image = CType(resources.GetObject("StyleRedPB.Image"), System.Drawing.Image)
        Me.StyleRedPB.Location = New System.Drawing.Point(364, 164)
        Me.StyleRedPB.Name = "StyleRedPB"
        Me.StyleRedPB.Size = New System.Drawing.Size(19, 18)
        Me.StyleRedPB.TabIndex = 28
        Me.StyleRedPB.TabStop = False
        '
        'SubRedPB
        '
        Me.SubRedPB.Image = CType(resources.GetObject("SubRedPB.Image"), System.Drawing.Image)
        Me.SubRedPB.Location = New System.Drawing.Point(364, 138)
        Me.SubRedPB.Name = "SubRedPB"
        Me.SubRedPB.Size = New System.Drawing.Size(19, 18)
        Me.SubRedPB.TabIndex = 27
        Me.SubRedPB.TabStop = False
        '
        'CutRedPB
        '
        Me.CutRedPB.Image = CType(resources.GetObject("CutRedPB.Image"), System.Drawing.Image)
        Me.CutRedPB.Location = New System.Drawing.Point(364, 114)
        Me.CutRedPB.Name = "CutRedPB"
        Me.CutRedPB.Size = New System.Drawing.Size(19, 17)
        Me.CutRedPB.TabIndex = 26
        Me.CutRedPB.TabStop = False
        '
        'DateRedPB
        '
        Me.DateRedPB.Image = CType(resources.GetObject("DateRedPB.Image"), System.Drawing.Image)
        Me.DateRedPB.Location = New System.Drawing.Point(364, 85)
        Me.DateRedPB.Name = "DateRedPB"
        Me.DateRedPB.Size = New System.Drawing.Size(19, 18)
        Me.DateRedPB.TabIndex = 25
        Me.DateRedPB.TabStop = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(224, 136)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(42, 13)
        Me.Label6.TabIndex = 24
        Me.Label6.Text = "Through"
        '
        'ToSubTB
        '
        Me.ToSubTB.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ToSubTB.Location = New System.Drawing.Point(276, 136)
        Me.ToSubTB.Name = "ToSubTB"
        Me.ToSubTB.Size = New System.Drawing.Size(71, 20)
        Me.ToSubTB.TabIndex = 11
        '
        'FromSubTB
        '
        Me.FromSubTB.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.FromSubTB.Location = New System.Drawing.Point(147, 136)
        Me.FromSubTB.Name = "FromSubTB"
        Me.FromSubTB.Size = New System.Drawing.Size(71, 20)
        Me.FromSubTB.TabIndex = 10
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(85, 136)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(52, 13)
        Me.Label7.TabIndex = 21
        Me.Label7.Text = "Sub Style"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(13, 62)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 13)
        Me.Label5.TabIndex = 20
        Me.Label5.Text = "Cut By"
        '
        'ProjectedRB
        '
        Me.ProjectedRB.AutoSize = True
        Me.ProjectedRB.Location = New System.Drawing.Point(252, 60)
        Me.ProjectedRB.Name = "ProjectedRB"
        Me.ProjectedRB.Size = New System.Drawing.Size(96, 17)
        Me.ProjectedRB.TabIndex = 5
        Me.ProjectedRB.TabStop = True
        Me.ProjectedRB.Text = "Pick Date Date"
        Me.ProjectedRB.UseVisualStyleBackColor = True
        '
        'ToRoutingTB
        '
        Me.ToRoutingTB.Location = New System.Drawing.Point(249, 28)
        Me.ToRoutingTB.Name = "ToRoutingTB"
        Me.ToRoutingTB.Size = New System.Drawing.Size(102, 20)
        Me.ToRoutingTB.TabIndex = 2
        '
        'FromRoutingTB
        '
        Me.FromRoutingTB.Location = New System.Drawing.Point(87, 28)
        Me.FromRoutingTB.Name = "FromRoutingTB"
        Me.FromRoutingTB.Size = New System.Drawing.Size(90, 20)
        Me.FromRoutingTB.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(183, 31)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 13)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "Ending In d"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(11, 31)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 13)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "Starting With"
        '
        'ToCutLbl
        '
        Me.ToCutLbl.AutoSize = True
        Me.ToCutLbl.Location = New System.Drawing.Point(223, 111)
        Me.ToCutLbl.Name = "ToCutLbl"
        Me.ToCutLbl.Size = New System.Drawing.Size(39, 13)
        Me.ToCutLbl.TabIndex = 14
        Me.ToCutLbl.Text = "Through"
        '
        'ToCutTB
        '
        Me.ToCutTB.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ToCutTB.Location = New System.Drawing.Point(275, 111)
        Me.ToCutTB.Name = "ToCutTB"
        Me.ToCutTB.Size = New System.Drawing.Size(71, 20)
        Me.ToCutTB.TabIndex = 9
        '
        'FromCutTB
        '
        Me.FromCutTB.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.FromCutTB.Location = New System.Drawing.Point(146, 111)
        Me.FromCutTB.Name = "FromCutTB"
        Me.FromCutTB.Size = New System.Drawing.Size(71, 20)
        Me.FromCutTB.TabIndex = 8
        '
        'FromCutLbl
        '
        Me.FromCutLbl.AutoSize = True
        Me.FromCutLbl.Location = New System.Drawing.Point(84, 111)
        Me.FromCutLbl.Name = "FromCutLbl"
        Me.FromCutLbl.Size = New System.Drawing.Size(49, 13)
        Me.FromCutLbl.TabIndex = 11
        Me.FromCutLbl.Text = "From Cut"
        '
        'ToStyleLbl
        '
        Me.ToStyleLbl.AutoSize = True
        Me.ToStyleLbl.Location = New System.Drawing.Point(223, 162)
        Me.ToStyleLbl.Name = "ToStyleLbl"
        Me.ToStyleLbl.Size = New System.Drawing.Size(46, 13)
        Me.ToStyleLbl.TabIndex = 10
        Me.ToStyleLbl.Text = "Through"
        '
        'ToStyleTB
        '
        Me.ToStyleTB.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ToStyleTB.Location = New System.Drawing.Point(275, 162)
        Me.ToStyleTB.Name = "ToStyleTB"
        Me.ToStyleTB.Size = New System.Drawing.Size(71, 20)
        Me.ToStyleTB.TabIndex = 13
        '
        'FromStyleTB
        '
        Me.FromStyleTB.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.FromStyleTB.Location = New System.Drawing.Point(146, 162)
        Me.FromStyleTB.Name = "FromStyleTB"
        Me.FromStyleTB.Size = New System.Drawing.Size(71, 20)
        Me.FromStyleTB.TabIndex = 12
        '
        'FromStyleLBL
        '
        Me.FromStyleLBL.AutoSize = True
        Me.FromStyleLBL.Location = New System.Drawing.Point(84, 162)
        Me.FromStyleLBL.Name = "FromStyleLBL"
        Me.FromStyleLBL.Size = New System.Drawing.Size(56, 13)
        Me.FromStyleLBL.TabIndex = 7
        Me.FromStyleLBL.Text = "From Style"
        '
        'ToDateLbl
        '
        Me.ToDateLbl.AutoSize = True
        Me.ToDateLbl.Location = New System.Drawing.Point(223, 86)
        Me.ToDateLbl.Name = "ToDateLbl"
        Me.ToDateLbl.Size = New System.Drawing.Size(46, 13)
        Me.ToDateLbl.TabIndex = 6
        Me.ToDateLbl.Text = "Through"
        '
        'ToDateTB
        '
        Me.ToDateTB.Location = New System.Drawing.Point(275, 83)
        Me.ToDateTB.Name = "ToDateTB"
        Me.ToDateTB.Size = New System.Drawing.Size(71, 20)
        Me.ToDateTB.TabIndex = 7
        '
        'FromDateTB
        '
        Me.FromDateTB.Location = New System.Drawing.Point(146, 83)
        Me.FromDateTB.Name = "FromDateTB"
        Me.FromDateTB.Size = New System.Drawing.Size(71, 20)
        Me.FromDateTB.TabIndex = 6
        '
        'FromDateLbl
        '
        Me.FromDateLbl.AutoSize = True
        Me.FromDateLbl.Location = New System.Drawing.Point(84, 86)
        Me.FromDateLbl.Name = "FromDateLbl"
        Me.FromDateLbl.Size = New System.Drawing.Size(56, 13)
        Me.FromDateLbl.TabIndex = 3
        Me.FromDateLbl.Text = "From Date"
        '
        'ScheduledRB
        '
        Me.ScheduledRB.AutoSize = True
        Me.ScheduledRB.Location = New System.Drawing.Point(148, 60)
        Me.ScheduledRB.Name = "ScheduledRB"
        Me.ScheduledRB.Size = New System.Drawing.Size(102, 17)
        Me.ScheduledRB.TabIndex = 4
        Me.ScheduledRB.Text = "Schedule Date"
        Me.ScheduledRB.UseVisualStyleBackColor = True
        '
        'IssuedRB
        '
        Me.IssuedRB.AutoSize = True
        Me.IssuedRB.Checked = True
        Me.IssuedRB.Location = New System.Drawing.Point(62, 60)
        Me.IssuedRB.Name = "IssuedRB"
        Me.IssuedRB.Size = New System.Drawing.Size(82, 17)
        Me.IssuedRB.TabIndex = 3
        Me.IssuedRB.TabStop = True
        Me.IssuedRB.Text = "Issue Date"
        Me.IssuedRB.UseVisualStyleBackColor = True
        '
        'SingleCutRB
        '
        Me.SingleCutRB.AutoSize = True
        Me.SingleCutRB.Location = New System.Drawing.Point(7, 390)
        Me.SingleCutRB.Name = "SingleCutRB"
        Me.SingleCutRB.Size = New System.Drawing.Size(127, 17)
        Me.SingleCutRB.TabIndex = 16
        Me.SingleCutRB.Text = "Select Single Cuts"
        Me.SingleCutRB.UseVisualStyleBackColor = True
        '
        'SelectAllRB
        '
        Me.SelectAllRB.AutoSize = True
        Me.SelectAllRB.Checked = True
        Me.SelectAllRB.Location = New System.Drawing.Point(7, 367)
        Me.SelectAllRB.Name = "SelectAllRB"
        Me.SelectAllRB.Size = New System.Drawing.Size(146, 17)
        Me.SelectAllRB.TabIndex = 15
        Me.SelectAllRB.TabStop = True
        Me.SelectAllRB.Text = "Select All Cuts in Range"
        Me.SelectAllRB.UseVisualStyleBackColor = True
        '
        'LoadCutsBTN
        '
        Me.LoadCutsBTN.Location = New System.Drawing.Point(26, 252)
        Me.LoadCutsBTN.Name = "LoadCutsBTN"
        Me.LoadCutsBTN.Size = New System.Drawing.Size(86, 21)
        Me.LoadCutsBTN.TabIndex = 17
        Me.LoadCutsBTN.Text = "Load Cuts"
        Me.LoadCutsBTN.UseVisualStyleBackColor = True
        '
        'OKBTN
        '
        Me.OKBTN.Enabled = False
        Me.OKBTN.Location = New System.Drawing.Point(296, 528)
        Me.OKBTN.Name = "OKBTN"
        Me.OKBTN.Size = New System.Drawing.Size(89, 24)
        Me.OKBTN.TabIndex = 19
        Me.OKBTN.Text = "OK"
        Me.OKBTN.UseVisualStyleBackColor = True
        '
        'CnxBTN
        '
        Me.CnxBTN.Location = New System.Drawing.Point(419, 528)
        Me.CnxBTN.Name = "CnxBTN"
        Me.CnxBTN.Size = New System.Drawing.Size(89, 24)
        Me.CnxBTN.TabIndex = 20
        Me.CnxBTN.Text = "Cancel"
        Me.CnxBTN.UseVisualStyleBackColor = True
        '
        'SelectCutsLB
        '
        Me.SelectCutsLB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SelectCutsLB.FormattingEnabled = True
        Me.SelectCutsLB.ItemHeight = 14
        Me.SelectCutsLB.Location = New System.Drawing.Point(167, 222)
        Me.SelectCutsLB.Name = "SelectCutsLB"
        Me.SelectCutsLB.SelectionMode = System.Windows.Forms.SelectionMode.None
        Me.SelectCutsLB.Size = New System.Drawing.Size(340, 298)
        Me.SelectCutsLB.TabIndex = 18
        '
        'ExcludeCKB
        '
        Me.ExcludeCKB.AutoSize = True
        Me.ExcludeCKB.Checked = True
        Me.ExcludeCKB.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ExcludeCKB.Location = New System.Drawing.Point(12, 219)
        Me.ExcludeCKB.Name = "ExcludeCKB"
        Me.ExcludeCKB.Size = New System.Drawing.Size(141, 17)
        Me.ExcludeCKB.TabIndex = 14
        Me.ExcludeCKB.Text = "Auto Exclude Fin Cuts"
        Me.ExcludeCKB.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(23, 288)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(103, 13)
        Me.Label3.TabIndex = 15
        Me.Label3.Text = "Number of Cuts:"
        '
        'ListCountLabel
        '
        Me.ListCountLabel.AutoSize = True
        Me.ListCountLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ListCountLabel.Location = New System.Drawing.Point(48, 313)
        Me.ListCountLabel.Name = "ListCountLabel"
        Me.ListCountLabel.Size = New System.Drawing.Size(41, 15)
        Me.ListCountLabel.TabIndex = 16
        Me.ListCountLabel.Text = "Label4"
        Me.ListCountLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(4, 337)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(149, 13)
        Me.Label4.TabIndex = 17
        Me.Label4.Text = "? Control to Select Cuts for"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelpToolStripButton})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(520, 25)
        Me.ToolStrip1.TabIndex = 21
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'HelpToolStripButton
        '
        Me.HelpToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.HelpToolStripButton.Image = CType(resources.GetObject("HelpToolStripButton.Image"), System.Drawing.Image)
        Me.HelpToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.HelpToolStripButton.Name = "HelpToolStripButton"
        Me.HelpToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.HelpToolStripButton.Text = "Open Help File"
        '
        'frmIntfCut
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(520, 561)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.ListCountLabel)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ExcludeCKB)
        Me.Controls.Add(Me.SelectCutsLB)
        Me.Controls.Add(Me.CnxBTN)
        Me.Controls.Add(Me.OKBTN)
        Me.Controls.Add(Me.LoadCutsBTN)
        Me.Controls.Add(Me.SelectAllRB)
        Me.Controls.Add(Me.SingleCutRB)
        Me.Controls.Add(Me.GroupBox1)
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmIntfCut"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "by Cut Selection"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.RoutingGreenPB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RoutingRedPB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StyleGreenPB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SubGreenPB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CutGreenPB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dateGreenPB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StyleRedPB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SubRedPB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CutRedPB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateRedPB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ToDateLbl As System.Windows.Forms.Label
    Friend WithEvents ToDateTB As System.Windows.Forms.TextBox
    Friend WithEvents FromDateTB As System.Windows.Forms.TextBox
    Friend WithEvents FromDateLbl As System.Windows.Forms.Label
    Friend WithEvents ScheduledRB As System.Windows.Forms.RadioButton
    Friend WithEvents IssuedRB As System.Windows.Forms.RadioButton
    Friend WithEvents SingleCutRB As System.Windows.Forms.RadioButton
    Friend WithEvents SelectAllRB As System.Windows.Forms.RadioButton
    Friend WithEvents LoadCutsBTN As System.Windows.Forms.Button
    Friend WithEvents OKBTN As System.Windows.Forms.Button
    Friend WithEvents CnxBTN As System.Windows.Forms.Button
    Friend WithEvents SelectCutsLB As System.Windows.Forms.ListBox
    Friend WithEvents ToStyleLbl As System.Windows.Forms.Label
    Friend WithEvents ToStyleTB As System.Windows.Forms.TextBox
    Friend WithEvents FromStyleTB As System.Windows.Forms.TextBox
    Friend WithEvents FromStyleLBL As System.Windows.Forms.Label
    Friend WithEvents ToCutLbl As System.Windows.Forms.Label
    Friend WithEvents ToCutTB As System.Windows.Forms.TextBox
    Friend WithEvents FromCutTB As System.Windows.Forms.TextBox
    Friend WithEvents FromCutLbl As System.Windows.Forms.Label
    Friend WithEvents ExcludeCKB As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ListCountLabel As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ToSubTB As System.Windows.Forms.TextBox
    Friend WithEvents FromSubTB As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ProjectedRB As System.Windows.Forms.RadioButton
    Friend WithEvents ToRoutingTB As System.Windows.Forms.TextBox
    Friend WithEvents FromRoutingTB As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DateRedPB As System.Windows.Forms.PictureBox
    Friend WithEvents CutGreenPB As System.Windows.Forms.PictureBox
    Friend WithEvents dateGreenPB As System.Windows.Forms.PictureBox
    Friend WithEvents StyleRedPB As System.Windows.Forms.PictureBox
    Friend WithEvents SubRedPB As System.Windows.Forms.PictureBox
    Friend WithEvents CutRedPB As System.Windows.Forms.PictureBox
    Friend WithEvents StyleGreenPB As System.Windows.Forms.PictureBox
    Friend WithEvents SubGreenPB As System.Windows.Forms.PictureBox
    Friend WithEvents RoutingGreenPB As System.Windows.Forms.PictureBox
    Friend WithEvents RoutingRedPB As System.Windows.Forms.PictureBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents HelpToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
End Class

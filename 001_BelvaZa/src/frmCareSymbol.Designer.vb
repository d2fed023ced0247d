<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCareSymbol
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
        Dim TreeNode1 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("95 deg C/200 deg F")
        Dim TreeNode2 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("70 deg C/160 deg F")
        Dim TreeNode3 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("60 deg C/140 deg F")
        Dim TreeNode4 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("50 deg C/120 deg F")
        Dim TreeNode5 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("40 deg C/105 deg F")
        Dim TreeNode6 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("30 deg C/60 deg F")
        Dim TreeNode7 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Machine Wash", New System.Windows.Forms.TreeNode() {TreeNode1, TreeNode2, TreeNode3, TreeNode4, TreeNode5, TreeNode6})
        Dim TreeNode8 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("95 deg C/200 deg F")
        Dim TreeNode9 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("70 deg C/160 deg F")
        Dim TreeNode10 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("60 deg C/140 deg F")
        Dim TreeNode11 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("50 deg C/120 deg F")
        Dim TreeNode12 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("40 deg C/105 deg F")
        Dim TreeNode13 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("30 deg C/60 deg F")
        Dim TreeNode14 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Machine Wash Permanent Press", New System.Windows.Forms.TreeNode() {TreeNode8, TreeNode9, TreeNode10, TreeNode11, TreeNode12, TreeNode13})
        Dim TreeNode15 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("95 deg C/200 deg F")
        Dim TreeNode16 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("70 deg C/160 deg F")
        Dim TreeNode17 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("60 deg C/140 deg F")
        Dim TreeNode18 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("50 deg C/120 deg F")
        Dim TreeNode19 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("40 deg C/105 deg F")
        Dim TreeNode20 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("30 deg C/60 deg F")
        Dim TreeNode21 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Machine Wash Gentle", New System.Windows.Forms.TreeNode() {TreeNode15, TreeNode16, TreeNode17, TreeNode18, TreeNode19, TreeNode20})
        Dim TreeNode22 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Handwash Only")
        Dim TreeNode23 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Handwash 30 deg C")
        Dim TreeNode24 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Handwash 40 deg C")
        Dim TreeNode25 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Do Not Wring or Twist")
        Dim TreeNode26 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Handwash Only", New System.Windows.Forms.TreeNode() {TreeNode22, TreeNode23, TreeNode24, TreeNode25})
        Dim TreeNode27 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Do Not Wash")
        Dim TreeNode28 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Washing", New System.Windows.Forms.TreeNode() {TreeNode7, TreeNode14, TreeNode21, TreeNode26, TreeNode27})
        Dim TreeNode29 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Any Bleach")
        Dim TreeNode30 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Non-Chlorine Bleach Only")
        Dim TreeNode31 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Do Not Bleach")
        Dim TreeNode32 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Bleaching", New System.Windows.Forms.TreeNode() {TreeNode29, TreeNode30, TreeNode31})
        Dim TreeNode33 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("High")
        Dim TreeNode34 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Medium")
        Dim TreeNode35 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Low")
        Dim TreeNode36 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("No Heat")
        Dim TreeNode37 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Tumble Dry Normal", New System.Windows.Forms.TreeNode() {TreeNode33, TreeNode34, TreeNode35, TreeNode36})
        Dim TreeNode38 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("High")
        Dim TreeNode39 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Medium")
        Dim TreeNode40 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Low")
        Dim TreeNode41 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("No Heat")
        Dim TreeNode42 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Tumble Dry Permanent Press", New System.Windows.Forms.TreeNode() {TreeNode38, TreeNode39, TreeNode40, TreeNode41})
        Dim TreeNode43 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("High")
        Dim TreeNode44 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Medium")
        Dim TreeNode45 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Low")
        Dim TreeNode46 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("No Heat")
        Dim TreeNode47 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Tumble Dry Gentle", New System.Windows.Forms.TreeNode() {TreeNode43, TreeNode44, TreeNode45, TreeNode46})
        Dim TreeNode48 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Do Not Tumble Dry")
        Dim TreeNode49 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Line Dry")
        Dim TreeNode50 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Line Dry Shade")
        Dim TreeNode51 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Do Not Dry")
        Dim TreeNode52 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Drip Dry Shade")
        Dim TreeNode53 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Dry Flat")
        Dim TreeNode54 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Dry Flat Shade")
        Dim TreeNode55 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Dry In Shade")
        Dim TreeNode56 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Drip Dry")
        Dim TreeNode57 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Natural Drying", New System.Windows.Forms.TreeNode() {TreeNode49, TreeNode50, TreeNode51, TreeNode52, TreeNode53, TreeNode54, TreeNode55, TreeNode56})
        Dim TreeNode58 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Drying", New System.Windows.Forms.TreeNode() {TreeNode37, TreeNode42, TreeNode47, TreeNode48, TreeNode57})
        Dim TreeNode59 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Ironing")
        Dim TreeNode60 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Iron High No Steam")
        Dim TreeNode61 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Iron Medium No Steam")
        Dim TreeNode62 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Iron Low No Steam")
        Dim TreeNode63 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("No Steam")
        Dim TreeNode64 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Iron High")
        Dim TreeNode65 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Iron Medium")
        Dim TreeNode66 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Iron Low")
        Dim TreeNode67 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Do Not Iron")
        Dim TreeNode68 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Ironing", New System.Windows.Forms.TreeNode() {TreeNode59, TreeNode60, TreeNode61, TreeNode62, TreeNode63, TreeNode64, TreeNode65, TreeNode66, TreeNode67})
        Dim TreeNode69 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Low")
        Dim TreeNode70 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Low Heat")
        Dim TreeNode71 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Short Cycle")
        Dim TreeNode72 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Reduced Moisture")
        Dim TreeNode73 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Dry Clean Any Solvent", New System.Windows.Forms.TreeNode() {TreeNode69, TreeNode70, TreeNode71, TreeNode72})
        Dim TreeNode74 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Low")
        Dim TreeNode75 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Low Heat")
        Dim TreeNode76 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Short Cycle")
        Dim TreeNode77 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Reduced Moisture")
        Dim TreeNode78 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Petroleum Only", New System.Windows.Forms.TreeNode() {TreeNode74, TreeNode75, TreeNode76, TreeNode77})
        Dim TreeNode79 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Low")
        Dim TreeNode80 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Low Heat")
        Dim TreeNode81 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Short Cycle")
        Dim TreeNode82 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Reduced Moisture")
        Dim TreeNode83 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Any Solvent Except Trifluoroethane", New System.Windows.Forms.TreeNode() {TreeNode79, TreeNode80, TreeNode81, TreeNode82})
        Dim TreeNode84 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Do Not Dry Clean")
        Dim TreeNode85 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Dry Cleaning", New System.Windows.Forms.TreeNode() {TreeNode73, TreeNode78, TreeNode83, TreeNode84})
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCareSymbol))
        Me.CSTree = New System.Windows.Forms.TreeView
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.RadioButtonLg = New System.Windows.Forms.RadioButton
        Me.RadioButtonMed = New System.Windows.Forms.RadioButton
        Me.RadioButtonSmall = New System.Windows.Forms.RadioButton
        Me.Button3 = New System.Windows.Forms.Button
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Button4 = New System.Windows.Forms.Button
        Me.CSPreview = New System.Windows.Forms.PictureBox
        Me.PictureBoxCSHorz = New System.Windows.Forms.PictureBox
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.CSPreview, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxCSHorz, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'CSTree
        '
        Me.CSTree.Location = New System.Drawing.Point(312, 12)
        Me.CSTree.Name = "CSTree"
        TreeNode1.Name = "Node0"
        TreeNode1.Tag = "FGNoWetClean"
        TreeNode1.Text = "95 deg C/200 deg F"
        TreeNode2.Name = "Node1"
        TreeNode2.Tag = "FGTumbleDryHigh"
        TreeNode2.Text = "70 deg C/160 deg F"
        TreeNode3.Name = "Node2"
        TreeNode3.Tag = "FGMachineWash60"
        TreeNode3.Text = "60 deg C/140 deg F"
        TreeNode4.Name = "Node3"
        TreeNode4.Tag = "FGMachineWash50"
        TreeNode4.Text = "50 deg C/120 deg F"
        TreeNode5.Name = "Node4"
        TreeNode5.Tag = "FGIronLowMed"
        TreeNode5.Text = "40 deg C/105 deg F"
        TreeNode6.Name = "Node5"
        TreeNode6.Tag = "FGMachineWash30"
        TreeNode6.Text = "30 deg C/60 deg F"
        TreeNode7.Name = "Node6"
        TreeNode7.Text = "Machine Wash"
        TreeNode8.Name = "Node7"
        TreeNode8.Tag = "FGGenLhob"
        TreeNode8.Text = "95 deg C/200 deg F"
        TreeNode9.Name = "Node8"
        TreeNode9.Tag = "FGGenLlb"
        TreeNode9.Text = "70 deg C/160 deg F"
        TreeNode10.Name = "Node9"
        TreeNode10.Tag = "FGGenLhb"
        TreeNode10.Text = "60 deg C/140 deg F"
        TreeNode11.Name = "Node10"
        TreeNode11.Tag = "FGGenLnnb"
        TreeNode11.Text = "50 deg C/120 deg F"
        TreeNode12.Name = "Node11"
        TreeNode12.Tag = "FGGenLnb"
        TreeNode12.Text = "40 deg C/105 deg F"
        TreeNode13.Name = "Node12"
        TreeNode13.Tag = "FGGenLa"
        TreeNode13.Text = "30 deg C/60 deg F"
        TreeNode14.Name = "Node13"
        TreeNode14.Text = "Machine Wash Permanent Press"
        TreeNode15.Name = "Node14"
        TreeNode15.Tag = "FGGenMhob"
        TreeNode15.Text = "95 deg C/200 deg F"
        TreeNode16.Name = "Node15"
        TreeNode16.Tag = "FGGenMlb"
        TreeNode16.Text = "70 deg C/160 deg F"
        TreeNode17.Name = "Node0"
        TreeNode17.Tag = "FGGenMhb"
        TreeNode17.Text = "60 deg C/140 deg F"
        TreeNode18.Name = "Node16"
        TreeNode18.Tag = "FGGenMnnb"
        TreeNode18.Text = "50 deg C/120 deg F"
        TreeNode19.Name = "Node17"
        TreeNode19.Tag = "FGGenMnb"
        TreeNode19.Text = "40 deg C/105 deg F"
        TreeNode20.Name = "Node18"
        TreeNode20.Tag = "FGGenMa"
        TreeNode20.Text = "30 deg C/60 deg F"
        TreeNode21.Name = "Node19"
        TreeNode21.Text = "Machine Wash Gentle"
        TreeNode22.Name = "Node3"
        TreeNode22.Tag = "FGNoTumbleDryHeat"
        TreeNode22.Text = "Handwash Only"
        TreeNode23.Name = "Node20"
        TreeNode23.Tag = "FGDripDry2"
        TreeNode23.Text = "Handwash 30 deg C"
        TreeNode24.Name = "Node4"
        TreeNode24.Tag = "FGDripDry3"
        TreeNode24.Text = "Handwash 40 deg C"
        TreeNode25.Name = "Node5"
        TreeNode25.Tag = "FGNoWringTwist"
        TreeNode25.Text = "Do Not Wring or Twist"
        TreeNode26.Name = "Node1"
        TreeNode26.Text = "Handwash Only"
        TreeNode27.Name = "Node2"
        TreeNode27.Tag = "FGGenTL2"
        TreeNode27.Text = "Do Not Wash"
        TreeNode28.Name = "Node21"
        TreeNode28.Text = "Washing"
        TreeNode29.Name = "Node22"
        TreeNode29.Tag = "FGDripDryTL1"
        TreeNode29.Text = "Any Bleach"
        TreeNode30.Name = "Node23"
        TreeNode30.Tag = "FGNoBleach"
        TreeNode30.Text = "Non-Chlorine Bleach Only"
        TreeNode31.Name = "Node24"
        TreeNode31.Tag = "FGDNTSTL2"
        TreeNode31.Text = "Do Not Bleach"
        TreeNode32.Name = "Node25"
        TreeNode32.Text = "Bleaching"
        TreeNode33.Name = "Node26"
        TreeNode33.Tag = "FGNoDryCleanTrilF"
        TreeNode33.Text = "High"
        TreeNode34.Name = "Node27"
        TreeNode34.Tag = "FGTumbleDryMed"
        TreeNode34.Text = "Medium"
        TreeNode35.Name = "Node28"
        TreeNode35.Tag = "FGTumbleDryLow"
        TreeNode35.Text = "Low"
        TreeNode36.Name = "Node29"
        TreeNode36.Tag = "FGTumbleDryNormalR"
        TreeNode36.Text = "No Heat"
        TreeNode37.Name = "Node30"
        TreeNode37.Text = "Tumble Dry Normal"
        TreeNode38.Name = "Node31"
        TreeNode38.Tag = "FGTumbleDryPPH"
        TreeNode38.Text = "High"
        TreeNode39.Name = "Node32"
        TreeNode39.Tag = "FGTumbleDryPPM"
        TreeNode39.Text = "Medium"
        TreeNode40.Name = "Node33"
        TreeNode40.Tag = "FGTumbleDryPPL"
        TreeNode40.Text = "Low"
        TreeNode41.Name = "Node34"
        TreeNode41.Tag = "FGTumbleDryPP"
        TreeNode41.Text = "No Heat"
        TreeNode42.Name = "Node35"
        TreeNode42.Text = "Tumble Dry Permanent Press"
        TreeNode43.Name = "Node36"
        TreeNode43.Tag = "FGTumbleDryDelicateH"
        TreeNode43.Text = "High"
        TreeNode44.Name = "Node37"
        TreeNode44.Tag = "FGTumbleDryDelicateM"
        TreeNode44.Text = "Medium"
        TreeNode45.Name = "Node38"
        TreeNode45.Tag = "FGTumbleDryDelicate"
        TreeNode45.Text = "Low"
        TreeNode46.Name = "Node39"
        TreeNode46.Tag = "FGTumbleDryDelicateNH"
        TreeNode46.Text = "No Heat"
        TreeNode47.Name = "Node40"
        TreeNode47.Text = "Tumble Dry Gentle"
        TreeNode48.Name = "Node41"
        TreeNode48.Tag = "FGDryCleanSee"
        TreeNode48.Text = "Do Not Tumble Dry"
        TreeNode49.Name = "Node42"
        TreeNode49.Tag = "FGDripDrySplash"
        TreeNode49.Text = "Line Dry"
        TreeNode50.Name = "Node43"
        TreeNode50.Tag = "FGFlatShadeLine"
        TreeNode50.Text = "Line Dry Shade"
        TreeNode51.Name = "Node44"
        TreeNode51.Tag = "FGDoNotDrip"
        TreeNode51.Text = "Do Not Dry"
        TreeNode52.Name = "Node45"
        TreeNode52.Tag = "FGDoNotDry"
        TreeNode52.Text = "Drip Dry Shade"
        TreeNode53.Name = "Node46"
        TreeNode53.Tag = "FGFlatDry"
        TreeNode53.Text = "Dry Flat"
        TreeNode54.Name = "Node47"
        TreeNode54.Tag = "FGFlatDryDrain"
        TreeNode54.Text = "Dry Flat Shade"
        TreeNode55.Name = "Node48"
        TreeNode55.Tag = "FGLineDrySplash"
        TreeNode55.Text = "Dry In Shade"
        TreeNode56.Name = "Node49"
        TreeNode56.Tag = "FGDripDryStandNone"
        TreeNode56.Text = "Drip Dry"
        TreeNode57.Name = "Node50"
        TreeNode57.Tag = ""
        TreeNode57.Text = "Natural Drying"
        TreeNode58.Name = "Node51"
        TreeNode58.Text = "Drying"
        TreeNode59.Name = "Node6"
        TreeNode59.Tag = "FGGenHandle"
        TreeNode59.Text = "Ironing"
        TreeNode60.Name = "Node52"
        TreeNode60.Tag = "FGDNTSTN1"
        TreeNode60.Text = "Iron High No Steam"
        TreeNode61.Name = "Node53"
        TreeNode61.Tag = "FGIronPermanentPress"
        TreeNode61.Text = "Iron Medium No Steam"
        TreeNode62.Name = "Node54"
        TreeNode62.Tag = "FGIronMed"
        TreeNode62.Text = "Iron Low No Steam"
        TreeNode63.Name = "Node55"
        TreeNode63.Tag = "FGIronLow"
        TreeNode63.Text = "No Steam"
        TreeNode64.Name = "Node13"
        TreeNode64.Tag = "FGGenSpecInstruct"
        TreeNode64.Text = "Iron High"
        TreeNode65.Name = "Node19"
        TreeNode65.Tag = "FGGenLaro"
        TreeNode65.Text = "Iron Medium"
        TreeNode66.Name = "Node56"
        TreeNode66.Tag = "FGGenJig"
        TreeNode66.Text = "Iron Low"
        TreeNode67.Name = "Node57"
        TreeNode67.Tag = "FGIronHigh"
        TreeNode67.Text = "Do Not Iron"
        TreeNode68.Name = "Node58"
        TreeNode68.Text = "Ironing"
        TreeNode69.Name = "Node59"
        TreeNode69.Tag = "FGDryCleanNoSteamAll"
        TreeNode69.Text = "Low"
        TreeNode70.Name = "Node44"
        TreeNode70.Tag = "FGDryCleanLHAll"
        TreeNode70.Text = "Low Heat"
        TreeNode71.Name = "Node45"
        TreeNode71.Tag = "FGDryCleanSCAll"
        TreeNode71.Text = "Short Cycle"
        TreeNode72.Name = "Node46"
        TreeNode72.Tag = "FGDryCleanRMAll"
        TreeNode72.Text = "Reduced Moisture"
        TreeNode73.Name = "Node60"
        TreeNode73.Tag = "FGDryCleanAny"
        TreeNode73.Text = "Dry Clean Any Solvent"
        TreeNode74.Name = "Node48"
        TreeNode74.Tag = "FGDryCleanNoSteamF"
        TreeNode74.Text = "Low"
        TreeNode75.Name = "Node49"
        TreeNode75.Tag = "FGDryCleanLHF"
        TreeNode75.Text = "Low Heat"
        TreeNode76.Name = "Node58"
        TreeNode76.Tag = "FGDryCleanSCF"
        TreeNode76.Text = "Short Cycle"
        TreeNode77.Name = "Node57"
        TreeNode77.Tag = "FGDryCleanRMF"
        TreeNode77.Text = "Reduced Moisture"
        TreeNode78.Name = "Node42"
        TreeNode78.Tag = "FGDryCleanF"
        TreeNode78.Text = "Petroleum Only"
        TreeNode79.Name = "Node55"
        TreeNode79.Tag = "FGDryCleanNoSteamP"
        TreeNode79.Text = "Low"
        TreeNode80.Name = "Node52"
        TreeNode80.Tag = "FGDryCleanLHP"
        TreeNode80.Text = "Low Heat"
        TreeNode81.Name = "Node54"
        TreeNode81.Tag = "FGDryCleanSCP"
        TreeNode81.Text = "Short Cycle"
        TreeNode82.Name = "Node53"
        TreeNode82.Tag = "FGDryCleanRMP"
        TreeNode82.Text = "Reduced Moisture"
        TreeNode83.Name = "Node61"
        TreeNode83.Tag = "FGDryCleanP"
        TreeNode83.Text = "Any Solvent Except Trifluoroethane"
        TreeNode84.Name = "Node43"
        TreeNode84.Tag = "FGDryCleanWetAll"
        TreeNode84.Text = "Do Not Dry Clean"
        TreeNode85.Name = "Node62"
        TreeNode85.Text = "Dry Cleaning"
        Me.CSTree.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode28, TreeNode32, TreeNode58, TreeNode68, TreeNode85})
        Me.CSTree.Size = New System.Drawing.Size(309, 367)
        Me.CSTree.TabIndex = 0
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(3, 3)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(74, 24)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "Insert"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(83, 3)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(74, 24)
        Me.Button2.TabIndex = 4
        Me.Button2.Text = "CANCEL"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RadioButtonLg)
        Me.GroupBox1.Controls.Add(Me.RadioButtonMed)
        Me.GroupBox1.Controls.Add(Me.RadioButtonSmall)
        Me.GroupBox1.Location = New System.Drawing.Point(43, 27)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(228, 46)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Image Size"
        '
        'RadioButtonLg
        '
        Me.RadioButtonLg.AutoSize = True
        Me.RadioButtonLg.Location = New System.Drawing.Point(155, 19)
        Me.RadioButtonLg.Name = "RadioButtonLg"
        Me.RadioButtonLg.Size = New System.Drawing.Size(52, 17)
        Me.RadioButtonLg.TabIndex = 2
        Me.RadioButtonLg.TabStop = True
        Me.RadioButtonLg.Text = "Large"
        Me.RadioButtonLg.UseVisualStyleBackColor = True
        '
        'RadioButtonMed
        '
        Me.RadioButtonMed.AutoSize = True
        Me.RadioButtonMed.Location = New System.Drawing.Point(87, 19)
        Me.RadioButtonMed.Name = "RadioButtonMed"
        Me.RadioButtonMed.Size = New System.Drawing.Size(62, 17)
        Me.RadioButtonMed.TabIndex = 1
        Me.RadioButtonMed.TabStop = True
        Me.RadioButtonMed.Text = "Medium"
        Me.RadioButtonMed.UseVisualStyleBackColor = True
        '
        'RadioButtonSmall
        '
        Me.RadioButtonSmall.AutoSize = True
        Me.RadioButtonSmall.Checked = True
        Me.RadioButtonSmall.Location = New System.Drawing.Point(21, 19)
        Me.RadioButtonSmall.Name = "RadioButtonSmall"
        Me.RadioButtonSmall.Size = New System.Drawing.Size(50, 17)
        Me.RadioButtonSmall.TabIndex = 0
        Me.RadioButtonSmall.TabStop = True
        Me.RadioButtonSmall.Text = "Small"
        Me.RadioButtonSmall.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(112, 340)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(80, 30)
        Me.Button3.TabIndex = 7
        Me.Button3.Text = "ADD"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Button4)
        Me.GroupBox3.Controls.Add(Me.CSPreview)
        Me.GroupBox3.Location = New System.Drawing.Point(37, 100)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(234, 234)
        Me.GroupBox3.TabIndex = 8
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Preview"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(75, 188)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(80, 30)
        Me.Button4.TabIndex = 9
        Me.Button4.Text = "Reset"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'CSPreview
        '
        Me.CSPreview.Location = New System.Drawing.Point(46, 41)
        Me.CSPreview.Name = "CSPreview"
        Me.CSPreview.Size = New System.Drawing.Size(138, 132)
        Me.CSPreview.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.CSPreview.TabIndex = 0
        Me.CSPreview.TabStop = False
        '
        'PictureBoxCSHorz
        '
        Me.PictureBoxCSHorz.Image = Global.App.Reporting.LocalizedResources.BlankImage
        Me.PictureBoxCSHorz.Location = New System.Drawing.Point(37, 385)
        Me.PictureBoxCSHorz.Name = "PictureBoxCSHorz"
        Me.PictureBoxCSHorz.Size = New System.Drawing.Size(560, 90)
        Me.PictureBoxCSHorz.TabIndex = 1
        Me.PictureBoxCSHorz.TabStop = False
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Button1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Button2, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(461, 481)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(160, 30)
        Me.TableLayoutPanel1.TabIndex = 9
        '
        'frmCareSymbol
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(633, 517)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.PictureBoxCSHorz)
        Me.Controls.Add(Me.CSTree)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmCareSymbol"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Insert Care Symbol"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.CSPreview, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxCSHorz, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CSTree As System.Windows.Forms.TreeView
    Friend WithEvents PictureBoxCSHorz As System.Windows.Forms.PictureBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButtonLg As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonMed As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonSmall As System.Windows.Forms.RadioButton
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents CSPreview As System.Windows.Forms.PictureBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSplashScreen1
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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSplashScreen1))
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.TitleRTB = New RichTextBoxEx()
        Me.Memory = New System.Windows.Forms.Label()
        Me.OSDescr = New System.Windows.Forms.Label()
        Me.Copyright = New System.Windows.Forms.Label()
        Me.Version = New System.Windows.Forms.Label()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.IsSplitterFixed = True
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = ""
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.SplitContainer1.Panel1.BackgroundImage = CType(resources.GetObject(""), System.Drawing.Image)
        Me.SplitContainer1.Panel1.Controls.Add(Me.TitleRTB)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.SplitContainer1.Panel2.BackgroundImage = CType(resources.GetObject(""), System.Drawing.Image)
        Me.SplitContainer1.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.SplitContainer1.Panel2.Controls.Add(Me.Memory)
        Me.SplitContainer1.Panel2.Controls.Add(Me.OSDescr)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Copyright)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Version)
        Me.SplitContainer1.Size = New System.Drawing.Size(598, 248)
        Me.SplitContainer1.SplitterDistance = 287
        Me.SplitContainer1.SplitterWidth = 1
        Me.SplitContainer1.TabIndex = 0
        '
        'TitleRTB
        '
        Me.TitleRTB.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TitleRTB.Font = New System.Drawing.Font("", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TitleRTB.ForeColor = System.Drawing.Color.White
        Me.TitleRTB.Location = New System.Drawing.Point(41, 39)
        Me.TitleRTB.Name = ""
        Me.TitleRTB.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.TitleRTB.Size = New System.Drawing.Size(201, 143)
        Me.TitleRTB.TabIndex = 0
        Me.TitleRTB.Text = ""
        '
        'Memory
        '
        Me.Memory.AutoSize = True
        Me.Memory.Location = New System.Drawing.Point(43, 226)
        Me.Memory.Name = ""
        Me.Memory.Size = New System.Drawing.Size(92, 13)
        Me.Memory.TabIndex = 4
        Me.Memory.Text = ""
        '
        'OSDescr
        '
        Me.OSDescr.AutoSize = True
        Me.OSDescr.Location = New System.Drawing.Point(43, 207)
        Me.OSDescr.Name = ""
        Me.OSDescr.Size = New System.Drawing.Size(50, 13)
        Me.OSDescr.TabIndex = 3
        Me.OSDescr.Text = ""
        '
        'Copyright
        '
        Me.Copyright.AutoSize = True
        Me.Copyright.Location = New System.Drawing.Point(43, 188)
        Me.Copyright.Name = ""
        Me.Copyright.Size = New System.Drawing.Size(51, 13)
        Me.Copyright.TabIndex = 2
        Me.Copyright.Text = ""
        '
        'Version
        '
        Me.Version.AutoSize = True
        Me.Version.Font = New System.Drawing.Font("", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Version.Location = New System.Drawing.Point(43, 167)
        Me.Version.Name = ""
        Me.Version.Size = New System.Drawing.Size(151, 16)
        Me.Version.TabIndex = 1
        Me.Version.Text = ""
        '
        'frmSplashScreen1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(598, 248)
        Me.ControlBox = False
        Me.Controls.Add(Me.SplitContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = ""
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        Me.SplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents Copyright As System.Windows.Forms.Label
    Friend WithEvents Version As System.Windows.Forms.Label
    Friend WithEvents OSDescr As System.Windows.Forms.Label
    Friend WithEvents Memory As System.Windows.Forms.Label
    Friend WithEvents TitleRTB As RichTextBoxEx
End Class

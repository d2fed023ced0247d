<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLabelTabStops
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLabelTabStops))
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TabTB = New System.Windows.Forms.TextBox()
        Me.OKBTN = New System.Windows.Forms.Button()
        Me.CnxBTN = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(20, 16)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(246, 162)
        Me.TextBox1.TabIndex = 0
        Me.TextBox1.TabStop = False
        Me.TextBox1.Text = resources.GetString("TextBox1.Text")
        '
        'TabTB
        '
        Me.TabTB.Location = New System.Drawing.Point(20, 191)
        Me.TabTB.Name = "TabTB"
        Me.TabTB.Size = New System.Drawing.Size(245, 20)
        Me.TabTB.TabIndex = 1
        '
        'OKBTN
        '
        Me.OKBTN.Location = New System.Drawing.Point(114, 229)
        Me.OKBTN.Name = "OKBTN"
        Me.OKBTN.Size = New System.Drawing.Size(74, 23)
        Me.OKBTN.TabIndex = 2
        Me.OKBTN.Text = "OK"
        Me.OKBTN.UseVisualStyleBackColor = True
        '
        'CnxBTN
        '
        Me.CnxBTN.Location = New System.Drawing.Point(198, 229)
        Me.CnxBTN.Name = "CnxBTN"
        Me.CnxBTN.Size = New System.Drawing.Size(74, 23)
        Me.CnxBTN.TabIndex = 3
        Me.CnxBTN.Text = "Cancel"
        Me.CnxBTN.UseVisualStyleBackColor = True
        '
        'frmLabelTabStops
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 264)
        Me.Controls.Add(Me.CnxBTN)
        Me.Controls.Add(Me.OKBTN)
        Me.Controls.Add(Me.TabTB)
        Me.Controls.Add(Me.TextBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmLabelTabStops"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Label Tab Stops"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TabTB As System.Windows.Forms.TextBox
    Friend WithEvents OKBTN As System.Windows.Forms.Button
    Friend WithEvents CnxBTN As System.Windows.Forms.Button
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMergeFileEditor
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.MergeFileCB = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBoxDescr = New System.Windows.Forms.TextBox()
        Me.MergeGrid = New System.Windows.Forms.DataGridView()
        Me.NewBTN = New System.Windows.Forms.Button()
        Me.SaveBTN = New System.Windows.Forms.Button()
        Me.DeleteBTN = New System.Windows.Forms.Button()
        Me.CloseBTN = New System.Windows.Forms.Button()
        CType(Me.MergeGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Name"
        '
        'MergeFileCB
        '
        Me.MergeFileCB.FormattingEnabled = True
        Me.MergeFileCB.Location = New System.Drawing.Point(90, 12)
        Me.MergeFileCB.Name = "MergeFileCB"
        Me.MergeFileCB.Size = New System.Drawing.Size(250, 21)
        Me.MergeFileCB.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 42)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Description"
        '
        'TextBoxDescr
        '
        Me.TextBoxDescr.Location = New System.Drawing.Point(90, 39)
        Me.TextBoxDescr.Name = "TextBoxDescr"
        Me.TextBoxDescr.Size = New System.Drawing.Size(450, 20)
        Me.TextBoxDescr.TabIndex = 3
        '
        'MergeGrid
        '
        Me.MergeGrid.AllowUserToAddRows = False
        Me.MergeGrid.AllowUserToDeleteRows = False
        Me.MergeGrid.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MergeGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.MergeGrid.Location = New System.Drawing.Point(12, 68)
        Me.MergeGrid.Name = "MergeGrid"
        Me.MergeGrid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.MergeGrid.Size = New System.Drawing.Size(776, 360)
        Me.MergeGrid.TabIndex = 4
        '
        'NewBTN
        '
        Me.NewBTN.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.NewBTN.Location = New System.Drawing.Point(12, 440)
        Me.NewBTN.Name = "NewBTN"
        Me.NewBTN.Size = New System.Drawing.Size(75, 23)
        Me.NewBTN.TabIndex = 5
        Me.NewBTN.Text = "&New"
        Me.NewBTN.UseVisualStyleBackColor = True
        '
        'SaveBTN
        '
        Me.SaveBTN.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.SaveBTN.Location = New System.Drawing.Point(93, 440)
        Me.SaveBTN.Name = "SaveBTN"
        Me.SaveBTN.Size = New System.Drawing.Size(75, 23)
        Me.SaveBTN.TabIndex = 6
        Me.SaveBTN.Text = "&Save"
        Me.SaveBTN.UseVisualStyleBackColor = True
        '
        'DeleteBTN
        '
        Me.DeleteBTN.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DeleteBTN.Location = New System.Drawing.Point(174, 440)
        Me.DeleteBTN.Name = "DeleteBTN"
        Me.DeleteBTN.Size = New System.Drawing.Size(75, 23)
        Me.DeleteBTN.TabIndex = 7
        Me.DeleteBTN.Text = "&Delete"
        Me.DeleteBTN.UseVisualStyleBackColor = True
        '
        'CloseBTN
        '
        Me.CloseBTN.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CloseBTN.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.CloseBTN.Location = New System.Drawing.Point(713, 440)
        Me.CloseBTN.Name = "CloseBTN"
        Me.CloseBTN.Size = New System.Drawing.Size(75, 23)
        Me.CloseBTN.TabIndex = 8
        Me.CloseBTN.Text = "&Close"
        Me.CloseBTN.UseVisualStyleBackColor = True
        '
        'frmMergeFileEditor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 475)
        Me.Controls.Add(Me.CloseBTN)
        Me.Controls.Add(Me.DeleteBTN)
        Me.Controls.Add(Me.SaveBTN)
        Me.Controls.Add(Me.NewBTN)
        Me.Controls.Add(Me.MergeGrid)
        Me.Controls.Add(Me.TextBoxDescr)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.MergeFileCB)
        Me.Controls.Add(Me.Label1)
        Me.CancelButton = Me.CloseBTN
        Me.Name = "frmMergeFileEditor"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Merge File"
        CType(Me.MergeGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents MergeFileCB As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBoxDescr As System.Windows.Forms.TextBox
    Friend WithEvents MergeGrid As System.Windows.Forms.DataGridView
    Friend WithEvents NewBTN As System.Windows.Forms.Button
    Friend WithEvents SaveBTN As System.Windows.Forms.Button
    Friend WithEvents DeleteBTN As System.Windows.Forms.Button
    Friend WithEvents CloseBTN As System.Windows.Forms.Button
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFormEditor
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
        Me.FormsCB = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBoxDescr = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.UnitsCB = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.LabelWidthTB = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.LabelHeightTB = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.LabelsPerRowTB = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.RowsPerPageTB = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.PageGapHorzTB = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.PageGapVertTB = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.PageTopMarginTB = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.PageLeftMarginTB = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.PageRightMarginTB = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.PageBottomMarginTB = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.LabelTopMarginTB = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.LabelLeftMarginTB = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.LabelRightMarginTB = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.LabelBottomMarginTB = New System.Windows.Forms.TextBox()
        Me.NewBTN = New System.Windows.Forms.Button()
        Me.SaveBTN = New System.Windows.Forms.Button()
        Me.DeleteBTN = New System.Windows.Forms.Button()
        Me.CloseBTN = New System.Windows.Forms.Button()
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
        'FormsCB
        '
        Me.FormsCB.FormattingEnabled = True
        Me.FormsCB.Location = New System.Drawing.Point(130, 12)
        Me.FormsCB.Name = "FormsCB"
        Me.FormsCB.Size = New System.Drawing.Size(200, 21)
        Me.FormsCB.TabIndex = 1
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
        Me.TextBoxDescr.Location = New System.Drawing.Point(130, 39)
        Me.TextBoxDescr.Name = "TextBoxDescr"
        Me.TextBoxDescr.Size = New System.Drawing.Size(330, 20)
        Me.TextBoxDescr.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 69)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Units"
        '
        'UnitsCB
        '
        Me.UnitsCB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.UnitsCB.FormattingEnabled = True
        Me.UnitsCB.Location = New System.Drawing.Point(130, 66)
        Me.UnitsCB.Name = "UnitsCB"
        Me.UnitsCB.Size = New System.Drawing.Size(120, 21)
        Me.UnitsCB.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 105)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Label width"
        '
        'LabelWidthTB
        '
        Me.LabelWidthTB.Location = New System.Drawing.Point(130, 102)
        Me.LabelWidthTB.Name = "LabelWidthTB"
        Me.LabelWidthTB.Size = New System.Drawing.Size(80, 20)
        Me.LabelWidthTB.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 132)
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Label height"
        '
        'LabelHeightTB
        '
        Me.LabelHeightTB.Location = New System.Drawing.Point(130, 129)
        Me.LabelHeightTB.Name = "LabelHeightTB"
        Me.LabelHeightTB.Size = New System.Drawing.Size(80, 20)
        Me.LabelHeightTB.TabIndex = 9
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 159)
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Labels per row"
        '
        'LabelsPerRowTB
        '
        Me.LabelsPerRowTB.Location = New System.Drawing.Point(130, 156)
        Me.LabelsPerRowTB.Name = "LabelsPerRowTB"
        Me.LabelsPerRowTB.Size = New System.Drawing.Size(80, 20)
        Me.LabelsPerRowTB.TabIndex = 11
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 186)
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Rows per page"
        '
        'RowsPerPageTB
        '
        Me.RowsPerPageTB.Location = New System.Drawing.Point(130, 183)
        Me.RowsPerPageTB.Name = "RowsPerPageTB"
        Me.RowsPerPageTB.Size = New System.Drawing.Size(80, 20)
        Me.RowsPerPageTB.TabIndex = 13
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(12, 213)
        Me.Label8.Name = "Label8"
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "Gap across"
        '
        'PageGapHorzTB
        '
        Me.PageGapHorzTB.Location = New System.Drawing.Point(130, 210)
        Me.PageGapHorzTB.Name = "PageGapHorzTB"
        Me.PageGapHorzTB.Size = New System.Drawing.Size(80, 20)
        Me.PageGapHorzTB.TabIndex = 15
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(12, 240)
        Me.Label9.Name = "Label9"
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "Gap down"
        '
        'PageGapVertTB
        '
        Me.PageGapVertTB.Location = New System.Drawing.Point(130, 237)
        Me.PageGapVertTB.Name = "PageGapVertTB"
        Me.PageGapVertTB.Size = New System.Drawing.Size(80, 20)
        Me.PageGapVertTB.TabIndex = 17
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(252, 105)
        Me.Label10.Name = "Label10"
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "Page top margin"
        '
        'PageTopMarginTB
        '
        Me.PageTopMarginTB.Location = New System.Drawing.Point(370, 102)
        Me.PageTopMarginTB.Name = "PageTopMarginTB"
        Me.PageTopMarginTB.Size = New System.Drawing.Size(80, 20)
        Me.PageTopMarginTB.TabIndex = 19
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(252, 132)
        Me.Label11.Name = "Label11"
        Me.Label11.TabIndex = 20
        Me.Label11.Text = "Page left margin"
        '
        'PageLeftMarginTB
        '
        Me.PageLeftMarginTB.Location = New System.Drawing.Point(370, 129)
        Me.PageLeftMarginTB.Name = "PageLeftMarginTB"
        Me.PageLeftMarginTB.Size = New System.Drawing.Size(80, 20)
        Me.PageLeftMarginTB.TabIndex = 21
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(252, 159)
        Me.Label12.Name = "Label12"
        Me.Label12.TabIndex = 22
        Me.Label12.Text = "Page right margin"
        '
        'PageRightMarginTB
        '
        Me.PageRightMarginTB.Location = New System.Drawing.Point(370, 156)
        Me.PageRightMarginTB.Name = "PageRightMarginTB"
        Me.PageRightMarginTB.Size = New System.Drawing.Size(80, 20)
        Me.PageRightMarginTB.TabIndex = 23
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(252, 186)
        Me.Label13.Name = "Label13"
        Me.Label13.TabIndex = 24
        Me.Label13.Text = "Page bottom margin"
        '
        'PageBottomMarginTB
        '
        Me.PageBottomMarginTB.Location = New System.Drawing.Point(370, 183)
        Me.PageBottomMarginTB.Name = "PageBottomMarginTB"
        Me.PageBottomMarginTB.Size = New System.Drawing.Size(80, 20)
        Me.PageBottomMarginTB.TabIndex = 25
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(252, 213)
        Me.Label14.Name = "Label14"
        Me.Label14.TabIndex = 26
        Me.Label14.Text = "Label top margin"
        '
        'LabelTopMarginTB
        '
        Me.LabelTopMarginTB.Location = New System.Drawing.Point(370, 210)
        Me.LabelTopMarginTB.Name = "LabelTopMarginTB"
        Me.LabelTopMarginTB.Size = New System.Drawing.Size(80, 20)
        Me.LabelTopMarginTB.TabIndex = 27
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(252, 240)
        Me.Label15.Name = "Label15"
        Me.Label15.TabIndex = 28
        Me.Label15.Text = "Label left margin"
        '
        'LabelLeftMarginTB
        '
        Me.LabelLeftMarginTB.Location = New System.Drawing.Point(370, 237)
        Me.LabelLeftMarginTB.Name = "LabelLeftMarginTB"
        Me.LabelLeftMarginTB.Size = New System.Drawing.Size(80, 20)
        Me.LabelLeftMarginTB.TabIndex = 29
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(252, 267)
        Me.Label16.Name = "Label16"
        Me.Label16.TabIndex = 30
        Me.Label16.Text = "Label right margin"
        '
        'LabelRightMarginTB
        '
        Me.LabelRightMarginTB.Location = New System.Drawing.Point(370, 264)
        Me.LabelRightMarginTB.Name = "LabelRightMarginTB"
        Me.LabelRightMarginTB.Size = New System.Drawing.Size(80, 20)
        Me.LabelRightMarginTB.TabIndex = 31
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(252, 294)
        Me.Label17.Name = "Label17"
        Me.Label17.TabIndex = 32
        Me.Label17.Text = "Label bottom margin"
        '
        'LabelBottomMarginTB
        '
        Me.LabelBottomMarginTB.Location = New System.Drawing.Point(370, 291)
        Me.LabelBottomMarginTB.Name = "LabelBottomMarginTB"
        Me.LabelBottomMarginTB.Size = New System.Drawing.Size(80, 20)
        Me.LabelBottomMarginTB.TabIndex = 33
        '
        'NewBTN
        '
        Me.NewBTN.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.NewBTN.Location = New System.Drawing.Point(12, 330)
        Me.NewBTN.Name = "NewBTN"
        Me.NewBTN.Size = New System.Drawing.Size(75, 23)
        Me.NewBTN.TabIndex = 34
        Me.NewBTN.Text = "&New"
        Me.NewBTN.UseVisualStyleBackColor = True
        '
        'SaveBTN
        '
        Me.SaveBTN.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.SaveBTN.Location = New System.Drawing.Point(93, 330)
        Me.SaveBTN.Name = "SaveBTN"
        Me.SaveBTN.Size = New System.Drawing.Size(75, 23)
        Me.SaveBTN.TabIndex = 35
        Me.SaveBTN.Text = "&Save"
        Me.SaveBTN.UseVisualStyleBackColor = True
        '
        'DeleteBTN
        '
        Me.DeleteBTN.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DeleteBTN.Location = New System.Drawing.Point(174, 330)
        Me.DeleteBTN.Name = "DeleteBTN"
        Me.DeleteBTN.Size = New System.Drawing.Size(75, 23)
        Me.DeleteBTN.TabIndex = 36
        Me.DeleteBTN.Text = "&Delete"
        Me.DeleteBTN.UseVisualStyleBackColor = True
        '
        'CloseBTN
        '
        Me.CloseBTN.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CloseBTN.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.CloseBTN.Location = New System.Drawing.Point(385, 330)
        Me.CloseBTN.Name = "CloseBTN"
        Me.CloseBTN.Size = New System.Drawing.Size(75, 23)
        Me.CloseBTN.TabIndex = 37
        Me.CloseBTN.Text = "&Close"
        Me.CloseBTN.UseVisualStyleBackColor = True
        '
        'frmFormEditor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(472, 365)
        Me.Controls.Add(Me.CloseBTN)
        Me.Controls.Add(Me.DeleteBTN)
        Me.Controls.Add(Me.SaveBTN)
        Me.Controls.Add(Me.NewBTN)
        Me.Controls.Add(Me.LabelBottomMarginTB)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.LabelRightMarginTB)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.LabelLeftMarginTB)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.LabelTopMarginTB)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.PageBottomMarginTB)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.PageRightMarginTB)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.PageLeftMarginTB)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.PageTopMarginTB)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.PageGapVertTB)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.PageGapHorzTB)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.RowsPerPageTB)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.LabelsPerRowTB)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.LabelHeightTB)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.LabelWidthTB)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.UnitsCB)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TextBoxDescr)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.FormsCB)
        Me.Controls.Add(Me.Label1)
        Me.CancelButton = Me.CloseBTN
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "frmFormEditor"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Editor Window"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents FormsCB As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBoxDescr As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents UnitsCB As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents LabelWidthTB As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents LabelHeightTB As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents LabelsPerRowTB As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents RowsPerPageTB As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents PageGapHorzTB As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents PageGapVertTB As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents PageTopMarginTB As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents PageLeftMarginTB As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents PageRightMarginTB As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents PageBottomMarginTB As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents LabelTopMarginTB As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents LabelLeftMarginTB As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents LabelRightMarginTB As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents LabelBottomMarginTB As System.Windows.Forms.TextBox
    Friend WithEvents NewBTN As System.Windows.Forms.Button
    Friend WithEvents SaveBTN As System.Windows.Forms.Button
    Friend WithEvents DeleteBTN As System.Windows.Forms.Button
    Friend WithEvents CloseBTN As System.Windows.Forms.Button
End Class

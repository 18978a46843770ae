<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucColor
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.picR = New System.Windows.Forms.PictureBox()
        Me.picG = New System.Windows.Forms.PictureBox()
        Me.picB = New System.Windows.Forms.PictureBox()
        Me.numR = New System.Windows.Forms.NumericUpDown()
        Me.numG = New System.Windows.Forms.NumericUpDown()
        Me.numB = New System.Windows.Forms.NumericUpDown()
        Me.picRng = New System.Windows.Forms.PictureBox()
        Me.picFore = New System.Windows.Forms.PictureBox()
        Me.lblColor = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.picBack = New System.Windows.Forms.PictureBox()
        Me.picPrev = New System.Windows.Forms.PictureBox()
        Me.optFore = New System.Windows.Forms.RadioButton()
        Me.optBack = New System.Windows.Forms.RadioButton()
        Me.tblTpt = New System.Windows.Forms.Label()
        CType(Me.picR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picRng, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picFore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBack, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPrev, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'picR
        '
        Me.picR.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picR.Location = New System.Drawing.Point(72, 47)
        Me.picR.Name = "picR"
        Me.picR.Size = New System.Drawing.Size(276, 10)
        Me.picR.TabIndex = 0
        Me.picR.TabStop = False
        '
        'picG
        '
        Me.picG.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picG.Location = New System.Drawing.Point(72, 59)
        Me.picG.Name = "picG"
        Me.picG.Size = New System.Drawing.Size(276, 10)
        Me.picG.TabIndex = 0
        Me.picG.TabStop = False
        '
        'picB
        '
        Me.picB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picB.Location = New System.Drawing.Point(72, 71)
        Me.picB.Name = "picB"
        Me.picB.Size = New System.Drawing.Size(276, 10)
        Me.picB.TabIndex = 0
        Me.picB.TabStop = False
        '
        'numR
        '
        Me.numR.Location = New System.Drawing.Point(138, 86)
        Me.numR.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.numR.Name = "numR"
        Me.numR.Size = New System.Drawing.Size(42, 20)
        Me.numR.TabIndex = 1
        Me.numR.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numR.Value = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'numG
        '
        Me.numG.Location = New System.Drawing.Point(207, 86)
        Me.numG.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.numG.Name = "numG"
        Me.numG.Size = New System.Drawing.Size(42, 20)
        Me.numG.TabIndex = 1
        Me.numG.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numG.Value = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'numB
        '
        Me.numB.Location = New System.Drawing.Point(275, 86)
        Me.numB.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.numB.Name = "numB"
        Me.numB.Size = New System.Drawing.Size(42, 20)
        Me.numB.TabIndex = 1
        Me.numB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numB.Value = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'picRng
        '
        Me.picRng.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picRng.Location = New System.Drawing.Point(72, 3)
        Me.picRng.Name = "picRng"
        Me.picRng.Size = New System.Drawing.Size(276, 40)
        Me.picRng.TabIndex = 2
        Me.picRng.TabStop = False
        '
        'picFore
        '
        Me.picFore.Location = New System.Drawing.Point(3, 4)
        Me.picFore.Name = "picFore"
        Me.picFore.Size = New System.Drawing.Size(48, 47)
        Me.picFore.TabIndex = 3
        Me.picFore.TabStop = False
        '
        'lblColor
        '
        Me.lblColor.AutoSize = True
        Me.lblColor.Location = New System.Drawing.Point(117, 88)
        Me.lblColor.Name = "lblColor"
        Me.lblColor.Size = New System.Drawing.Size(15, 13)
        Me.lblColor.TabIndex = 4
        Me.lblColor.Text = "R"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(186, 88)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(15, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "G"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(255, 88)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(14, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "B"
        '
        'picBack
        '
        Me.picBack.Location = New System.Drawing.Point(18, 34)
        Me.picBack.Name = "picBack"
        Me.picBack.Size = New System.Drawing.Size(48, 47)
        Me.picBack.TabIndex = 3
        Me.picBack.TabStop = False
        '
        'picPrev
        '
        Me.picPrev.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picPrev.Location = New System.Drawing.Point(323, 86)
        Me.picPrev.Name = "picPrev"
        Me.picPrev.Size = New System.Drawing.Size(25, 20)
        Me.picPrev.TabIndex = 5
        Me.picPrev.TabStop = False
        '
        'optFore
        '
        Me.optFore.AutoSize = True
        Me.optFore.Location = New System.Drawing.Point(4, 86)
        Me.optFore.Name = "optFore"
        Me.optFore.Size = New System.Drawing.Size(46, 17)
        Me.optFore.TabIndex = 7
        Me.optFore.Text = "Fore"
        Me.optFore.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.optFore.UseVisualStyleBackColor = True
        '
        'optBack
        '
        Me.optBack.AutoSize = True
        Me.optBack.Location = New System.Drawing.Point(61, 86)
        Me.optBack.Name = "optBack"
        Me.optBack.Size = New System.Drawing.Size(50, 17)
        Me.optBack.TabIndex = 7
        Me.optBack.Text = "Back"
        Me.optBack.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.optBack.UseVisualStyleBackColor = True
        '
        'tblTpt
        '
        Me.tblTpt.AutoSize = True
        Me.tblTpt.Location = New System.Drawing.Point(54, 9)
        Me.tblTpt.Name = "tblTpt"
        Me.tblTpt.Size = New System.Drawing.Size(14, 13)
        Me.tblTpt.TabIndex = 8
        Me.tblTpt.Text = "T"
        '
        'ucColor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.Controls.Add(Me.tblTpt)
        Me.Controls.Add(Me.picFore)
        Me.Controls.Add(Me.optBack)
        Me.Controls.Add(Me.optFore)
        Me.Controls.Add(Me.picPrev)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblColor)
        Me.Controls.Add(Me.picBack)
        Me.Controls.Add(Me.picRng)
        Me.Controls.Add(Me.numB)
        Me.Controls.Add(Me.numG)
        Me.Controls.Add(Me.numR)
        Me.Controls.Add(Me.picB)
        Me.Controls.Add(Me.picG)
        Me.Controls.Add(Me.picR)
        Me.Name = "ucColor"
        Me.Size = New System.Drawing.Size(351, 114)
        CType(Me.picR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picRng, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picFore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBack, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPrev, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents picR As System.Windows.Forms.PictureBox
    Friend WithEvents picG As System.Windows.Forms.PictureBox
    Friend WithEvents picB As System.Windows.Forms.PictureBox
    Friend WithEvents numR As System.Windows.Forms.NumericUpDown
    Friend WithEvents numG As System.Windows.Forms.NumericUpDown
    Friend WithEvents numB As System.Windows.Forms.NumericUpDown
    Friend WithEvents picRng As System.Windows.Forms.PictureBox
    Friend WithEvents picFore As System.Windows.Forms.PictureBox
    Friend WithEvents lblColor As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents picBack As System.Windows.Forms.PictureBox
    Friend WithEvents picPrev As System.Windows.Forms.PictureBox
    Friend WithEvents optFore As System.Windows.Forms.RadioButton
    Friend WithEvents optBack As System.Windows.Forms.RadioButton
    Friend WithEvents tblTpt As System.Windows.Forms.Label

End Class

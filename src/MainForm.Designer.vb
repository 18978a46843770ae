<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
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
      Me.components = New System.ComponentModel.Container
      Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
      Me.Panel1 = New System.Windows.Forms.Panel
      Me.numSize = New System.Windows.Forms.NumericUpDown
      Me.chkULine = New System.Windows.Forms.CheckBox
      Me.Label2 = New System.Windows.Forms.Label
      Me.flw = New System.Windows.Forms.FlowLayoutPanel
      Me.txtText = New System.Windows.Forms.TextBox
      Me.Label1 = New System.Windows.Forms.Label
      Me.lblT1 = New System.Windows.Forms.Label
      Me.lstFamily = New System.Windows.Forms.ListBox
      Me.lblT2 = New System.Windows.Forms.Label
      Me.lblT3 = New System.Windows.Forms.Label
      Me.lblT4 = New System.Windows.Forms.Label
      Me.FlowLayoutPanel2 = New System.Windows.Forms.FlowLayoutPanel
      Me.ttp = New System.Windows.Forms.ToolTip(Me.components)
      Me.lnkLbl = New System.Windows.Forms.LinkLabel
      Me.PictureBox1 = New System.Windows.Forms.PictureBox
      Me.lblFont = New System.Windows.Forms.Label
      Me.Label3 = New System.Windows.Forms.Label
      Me.UcColor1 = New renreFen.ucColor
      Me.Panel1.SuspendLayout()
      CType(Me.numSize, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.FlowLayoutPanel2.SuspendLayout()
      CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.SuspendLayout()
      '
      'Panel1
      '
      Me.Panel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
      Me.Panel1.Controls.Add(Me.numSize)
      Me.Panel1.Controls.Add(Me.chkULine)
      Me.Panel1.Controls.Add(Me.Label2)
      Me.Panel1.Location = New System.Drawing.Point(15, 531)
      Me.Panel1.Name = "Panel1"
      Me.Panel1.Size = New System.Drawing.Size(207, 47)
      Me.Panel1.TabIndex = 1
      '
      'numSize
      '
      Me.numSize.DecimalPlaces = 1
      Me.numSize.Location = New System.Drawing.Point(36, 0)
      Me.numSize.Maximum = New Decimal(New Integer() {2048, 0, 0, 0})
      Me.numSize.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
      Me.numSize.Name = "numSize"
      Me.numSize.Size = New System.Drawing.Size(78, 20)
      Me.numSize.TabIndex = 1
      Me.numSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
      Me.numSize.Value = New Decimal(New Integer() {2, 0, 0, 0})
      '
      'chkULine
      '
      Me.chkULine.AutoSize = True
      Me.chkULine.Location = New System.Drawing.Point(36, 26)
      Me.chkULine.Name = "chkULine"
      Me.chkULine.Size = New System.Drawing.Size(71, 17)
      Me.chkULine.TabIndex = 0
      Me.chkULine.Text = "Underline"
      Me.chkULine.UseVisualStyleBackColor = True
      '
      'Label2
      '
      Me.Label2.AutoSize = True
      Me.Label2.Location = New System.Drawing.Point(3, 2)
      Me.Label2.Name = "Label2"
      Me.Label2.Size = New System.Drawing.Size(27, 13)
      Me.Label2.TabIndex = 4
      Me.Label2.Text = "Size"
      '
      'flw
      '
      Me.flw.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                  Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Me.flw.AutoScroll = True
      Me.flw.Location = New System.Drawing.Point(697, 53)
      Me.flw.Name = "flw"
      Me.flw.Size = New System.Drawing.Size(250, 414)
      Me.flw.TabIndex = 2
      Me.ttp.SetToolTip(Me.flw, "Bookmarked entries")
      '
      'txtText
      '
      Me.txtText.Location = New System.Drawing.Point(231, 27)
      Me.txtText.Name = "txtText"
      Me.txtText.Size = New System.Drawing.Size(217, 20)
      Me.txtText.TabIndex = 3
      Me.txtText.Text = "My Text"
      '
      'Label1
      '
      Me.Label1.AutoSize = True
      Me.Label1.Location = New System.Drawing.Point(228, 9)
      Me.Label1.Name = "Label1"
      Me.Label1.Size = New System.Drawing.Size(112, 13)
      Me.Label1.TabIndex = 4
      Me.Label1.Text = "Type Text to Evaluate"
      '
      'lblT1
      '
      Me.lblT1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                  Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Me.lblT1.AutoSize = True
      Me.lblT1.Font = New System.Drawing.Font("Microsoft Sans Serif", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblT1.Location = New System.Drawing.Point(3, 3)
      Me.lblT1.Margin = New System.Windows.Forms.Padding(3)
      Me.lblT1.Name = "lblT1"
      Me.lblT1.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
      Me.lblT1.Size = New System.Drawing.Size(131, 52)
      Me.lblT1.TabIndex = 0
      Me.lblT1.Text = "Label2"
      Me.lblT1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
      '
      'lstFamily
      '
      Me.lstFamily.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                  Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
      Me.lstFamily.FormattingEnabled = True
      Me.lstFamily.Location = New System.Drawing.Point(15, 53)
      Me.lstFamily.Name = "lstFamily"
      Me.lstFamily.Size = New System.Drawing.Size(207, 472)
      Me.lstFamily.TabIndex = 5
      '
      'lblT2
      '
      Me.lblT2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                  Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Me.lblT2.AutoSize = True
      Me.lblT2.Font = New System.Drawing.Font("Microsoft Sans Serif", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblT2.Location = New System.Drawing.Point(140, 3)
      Me.lblT2.Margin = New System.Windows.Forms.Padding(3)
      Me.lblT2.Name = "lblT2"
      Me.lblT2.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
      Me.lblT2.Size = New System.Drawing.Size(131, 52)
      Me.lblT2.TabIndex = 0
      Me.lblT2.Text = "Label2"
      Me.lblT2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
      '
      'lblT3
      '
      Me.lblT3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                  Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Me.lblT3.AutoSize = True
      Me.lblT3.Font = New System.Drawing.Font("Microsoft Sans Serif", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblT3.Location = New System.Drawing.Point(277, 3)
      Me.lblT3.Margin = New System.Windows.Forms.Padding(3)
      Me.lblT3.Name = "lblT3"
      Me.lblT3.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
      Me.lblT3.Size = New System.Drawing.Size(131, 52)
      Me.lblT3.TabIndex = 0
      Me.lblT3.Text = "Label2"
      Me.lblT3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
      '
      'lblT4
      '
      Me.lblT4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                  Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Me.lblT4.AutoSize = True
      Me.lblT4.Font = New System.Drawing.Font("Microsoft Sans Serif", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblT4.Location = New System.Drawing.Point(3, 61)
      Me.lblT4.Margin = New System.Windows.Forms.Padding(3)
      Me.lblT4.Name = "lblT4"
      Me.lblT4.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
      Me.lblT4.Size = New System.Drawing.Size(131, 52)
      Me.lblT4.TabIndex = 0
      Me.lblT4.Text = "Label2"
      Me.lblT4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
      '
      'FlowLayoutPanel2
      '
      Me.FlowLayoutPanel2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                  Or System.Windows.Forms.AnchorStyles.Left) _
                  Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Me.FlowLayoutPanel2.AutoScroll = True
      Me.FlowLayoutPanel2.Controls.Add(Me.lblT1)
      Me.FlowLayoutPanel2.Controls.Add(Me.lblT2)
      Me.FlowLayoutPanel2.Controls.Add(Me.lblT3)
      Me.FlowLayoutPanel2.Controls.Add(Me.lblT4)
      Me.FlowLayoutPanel2.Location = New System.Drawing.Point(228, 53)
      Me.FlowLayoutPanel2.Name = "FlowLayoutPanel2"
      Me.FlowLayoutPanel2.Size = New System.Drawing.Size(463, 414)
      Me.FlowLayoutPanel2.TabIndex = 6
      Me.ttp.SetToolTip(Me.FlowLayoutPanel2, "View Pane")
      '
      'lnkLbl
      '
      Me.lnkLbl.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Me.lnkLbl.AutoSize = True
      Me.lnkLbl.Location = New System.Drawing.Point(758, 34)
      Me.lnkLbl.Name = "lnkLbl"
      Me.lnkLbl.Size = New System.Drawing.Size(189, 13)
      Me.lnkLbl.TabIndex = 8
      Me.lnkLbl.TabStop = True
      Me.lnkLbl.Text = "(Give feedback at www.zenleria.info)"
      Me.lnkLbl.TextAlign = System.Drawing.ContentAlignment.TopRight
      '
      'PictureBox1
      '
      Me.PictureBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
      Me.PictureBox1.Location = New System.Drawing.Point(697, 5)
      Me.PictureBox1.Name = "PictureBox1"
      Me.PictureBox1.Size = New System.Drawing.Size(250, 28)
      Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
      Me.PictureBox1.TabIndex = 9
      Me.PictureBox1.TabStop = False
      '
      'lblFont
      '
      Me.lblFont.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblFont.Location = New System.Drawing.Point(15, 7)
      Me.lblFont.Name = "lblFont"
      Me.lblFont.Size = New System.Drawing.Size(207, 40)
      Me.lblFont.TabIndex = 10
      Me.lblFont.Text = "Font Particulars"
      Me.lblFont.TextAlign = System.Drawing.ContentAlignment.BottomCenter
      '
      'Label3
      '
      Me.Label3.AutoSize = True
      Me.Label3.Location = New System.Drawing.Point(454, 21)
      Me.Label3.Name = "Label3"
      Me.Label3.Size = New System.Drawing.Size(181, 26)
      Me.Label3.TabIndex = 11
      Me.Label3.Text = "Double-click below to mark / unmark" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Hover mouse to see font detai" & _
          "ls"
      '
      'UcColor1
      '
      Me.UcColor1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                  Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Me.UcColor1.BackColor = System.Drawing.Color.Transparent
      Me.UcColor1.Location = New System.Drawing.Point(231, 473)
      Me.UcColor1.Name = "UcColor1"
      Me.UcColor1.Size = New System.Drawing.Size(715, 114)
      Me.UcColor1.TabIndex = 12
      Me.UcColor1.TextBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
      Me.UcColor1.TextForeColor = System.Drawing.SystemColors.ControlText
      '
      'MainForm
      '
      Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
      Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
      Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
      Me.ClientSize = New System.Drawing.Size(955, 590)
      Me.Controls.Add(Me.Label3)
      Me.Controls.Add(Me.lblFont)
      Me.Controls.Add(Me.PictureBox1)
      Me.Controls.Add(Me.lnkLbl)
      Me.Controls.Add(Me.UcColor1)
      Me.Controls.Add(Me.FlowLayoutPanel2)
      Me.Controls.Add(Me.lstFamily)
      Me.Controls.Add(Me.Label1)
      Me.Controls.Add(Me.txtText)
      Me.Controls.Add(Me.flw)
      Me.Controls.Add(Me.Panel1)
      Me.Name = "MainForm"
      Me.Text = "ZenleRia - Font Selector (beta)"
      Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
      Me.Panel1.ResumeLayout(False)
      Me.Panel1.PerformLayout()
      CType(Me.numSize, System.ComponentModel.ISupportInitialize).EndInit()
      Me.FlowLayoutPanel2.ResumeLayout(False)
      Me.FlowLayoutPanel2.PerformLayout()
      CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
      Me.ResumeLayout(False)
      Me.PerformLayout()

   End Sub
   Friend WithEvents Panel1 As System.Windows.Forms.Panel
   Friend WithEvents flw As System.Windows.Forms.FlowLayoutPanel
   Friend WithEvents txtText As System.Windows.Forms.TextBox
   Friend WithEvents Label1 As System.Windows.Forms.Label
   Friend WithEvents lblT1 As System.Windows.Forms.Label
   Friend WithEvents lstFamily As System.Windows.Forms.ListBox
   Friend WithEvents lblT2 As System.Windows.Forms.Label
   Friend WithEvents lblT3 As System.Windows.Forms.Label
   Friend WithEvents lblT4 As System.Windows.Forms.Label
   Friend WithEvents FlowLayoutPanel2 As System.Windows.Forms.FlowLayoutPanel
   Friend WithEvents chkULine As System.Windows.Forms.CheckBox
   Friend WithEvents ttp As System.Windows.Forms.ToolTip
   Friend WithEvents numSize As System.Windows.Forms.NumericUpDown
   Friend WithEvents Label2 As System.Windows.Forms.Label
   Friend WithEvents lnkLbl As System.Windows.Forms.LinkLabel
   Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
   Friend WithEvents lblFont As System.Windows.Forms.Label
   Friend WithEvents Label3 As System.Windows.Forms.Label
   Friend WithEvents UcColor1 As renreFen.ucColor

End Class

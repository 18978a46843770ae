''' <summary>
''' A font previewer that lists installed font families and shows sample text in regular, italic,
''' bold and bold-italic forms of the chosen family and size, hiding any form the family lacks. The
''' text box, size box, underline box and family list all rebuild the samples through SetTheFont,
''' but only once the Loaded flag is set. Double-clicking a sample adds a ucSelFont snapshot of it
''' to flw. Clicking a snapshot restores its settings to the controls, and hovering a snapshot or a
''' sample shows its font details in lblFont.
''' </summary>
Public Class MainForm

    ''' <summary>
    ''' Latest fonts for lblT1 to lblT4 in that order; Load also uses cF1 as the one starting font
    ''' shared by all four labels.
    ''' </summary>
    Private cF1, cF2, cF3, cF4 As Font
    ''' <summary>
    ''' Gates the change handlers: false until Load finishes, and cleared in UcClicked so restoring
    ''' several controls triggers one rebuild instead of one per control.
    ''' </summary>
    Private Loaded As Boolean

    Private Sub txtText_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtText.TextChanged
        lblT1.Text = txtText.Text
        lblT2.Text = txtText.Text
        lblT3.Text = txtText.Text
        lblT4.Text = txtText.Text
    End Sub

    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Text = "ZenleRia - Font Selector (beta) (version " & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & ")"
        ' numSize and the family list are filled while Loaded is still false, so their change
        ' handlers skip SetTheFont; the single call after Loaded is set builds every sample with
        ' all inputs in place.
        Me.numSize.Value = 30
        Call GetFamilyList()
        Me.txtText.Text = "ZenleRia"
        cF1 = New Font(Me.lblT1.Font.Name, Me.lblT1.Font.Size, Me.lblT1.Font.Style)
        Me.lblT1.Font = cF1
        Me.lblT2.Font = cF1
        Me.lblT3.Font = cF1
        Me.lblT4.Font = cF1
        Loaded = True
        Call SetTheFont()
        Me.UcColor1.ForeColor = Me.ForeColor
        Me.UcColor1.BackColor = Me.BackColor
    End Sub

    Private Sub GetFamilyList()
        Dim f As FontFamily
        Me.lstFamily.Items.Clear()
        For Each f In FontFamily.Families
            Me.lstFamily.Items.Add(f.Name)
        Next
        ' Selecting the first family means SelectedItem is set before SetTheFont reads it.
        If Me.lstFamily.Items.Count > 0 Then Me.lstFamily.SelectedIndex = 0
    End Sub

    Private Sub lstFamily_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstFamily.SelectedIndexChanged
        If Loaded Then Call SetTheFont()
    End Sub

    Private Sub lblT1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblT4.DoubleClick, lblT3.DoubleClick, lblT2.DoubleClick, lblT1.DoubleClick
        ' The snapshot copies the label's current text, font and colour plus the sample panel's
        ' background, and is made 25 pixels narrower than flw.
        Dim uCs As New ucSelFont
        Dim l As Label = DirectCast(sender, Label)
        uCs.Size = New Size(Me.flw.Width - 25, 60)
        uCs.Text = l.Text
        uCs.SelFnt = l.Font
        uCs.BGColor = Me.FlowLayoutPanel2.BackColor
        uCs.TextColor = l.ForeColor
        AddHandler uCs.Click, AddressOf UcClicked
        AddHandler uCs.MouseEnter, AddressOf UcMouseEnter
        AddHandler uCs.MouseLeave, AddressOf UcMouseLeave
        Me.flw.Controls.Add(uCs)
    End Sub

    Private Sub chkULine_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkULine.CheckedChanged
        If Loaded Then Call SetTheFont()
    End Sub

    Private Sub UcClicked(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim uCt As ucSelFont = DirectCast(sender, ucSelFont)
        Loaded = False
        ' Setting the list's Text selects the family item with that name.
        Me.lstFamily.Text = uCt.SelFnt.Name
        Me.numSize.Value = uCt.FntSize
        Me.chkULine.Checked = uCt.SelFnt.Underline
        Me.UcColor1.TextBackColor = uCt.BGColor
        Me.UcColor1.TextForeColor = uCt.TextColor
        Me.txtText.Text = uCt.Text
        ' Colours are applied directly because SetTheFont only changes fonts and visibility.
        Call SetColors()
        Loaded = True
        Call SetTheFont()
    End Sub

    Private Sub UcMouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim uCt As ucSelFont = DirectCast(sender, ucSelFont)
        Me.lblFont.Text = uCt.SelFnt.Name & " (" & uCt.FntSize & ")" & vbCrLf & uCt.SelFnt.Style.ToString
    End Sub
    Private Sub UcMouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.lblFont.Text = ""
    End Sub

    Private Sub SetTheFont()
        ' The family object is only used to test which styles exist; each Font is built from the
        ' family name.
        Dim newFamily As New FontFamily(Me.lstFamily.SelectedItem.ToString)
        Dim Fs As FontStyle = FontStyle.Regular
        Dim Fi As FontStyle = FontStyle.Italic
        Dim Fb As FontStyle = FontStyle.Bold
        Dim Fx As FontStyle = FontStyle.Bold Or FontStyle.Italic

        ' When underline is checked it is added to all four styles, e.g. Bold becomes Bold Or
        ' Underline, and that combined style is what IsStyleAvailable tests.
        If Me.chkULine.Checked Then Fs = Fs Or FontStyle.Underline
        If Me.chkULine.Checked Then Fi = Fi Or FontStyle.Underline
        If Me.chkULine.Checked Then Fb = Fb Or FontStyle.Underline
        If Me.chkULine.Checked Then Fx = Fx Or FontStyle.Underline
        ' A family offering only the regular style leaves lblT1 visible and hides the other three
        ' labels.
        If newFamily.IsStyleAvailable(Fs) Then
            ' The decimal size becomes a Single point size, e.g. 30 gives 30.0.
            cF1 = New Font(Me.lstFamily.SelectedItem.ToString, CSng(Me.numSize.Value), Fs)
            lblT1.Font = cF1
            ttp.SetToolTip(Me.lblT1, FontText(cF1))
            Me.lblT1.Visible = True
        Else
            lblT1.Visible = False
        End If
        If newFamily.IsStyleAvailable(Fi) Then
            cF2 = New Font(Me.lstFamily.SelectedItem.ToString, CSng(Me.numSize.Value), Fi)
            lblT2.Font = cF2
            ttp.SetToolTip(Me.lblT2, FontText(cF2))
            Me.lblT2.Visible = True
        Else
            lblT2.Visible = False
        End If
        If newFamily.IsStyleAvailable(Fb) Then
            cF3 = New Font(Me.lstFamily.SelectedItem.ToString, CSng(Me.numSize.Value), Fb)
            lblT3.Font = cF3
            ttp.SetToolTip(Me.lblT3, FontText(cF3))
            Me.lblT3.Visible = True
        Else
            lblT3.Visible = False
        End If
        If newFamily.IsStyleAvailable(Fx) Then
            cF4 = New Font(Me.lstFamily.SelectedItem.ToString, CSng(Me.numSize.Value), Fx)
            lblT4.Font = cF4
            ttp.SetToolTip(Me.lblT4, FontText(cF4))
            Me.lblT4.Visible = True
        Else
            lblT4.Visible = False
        End If
        newFamily.Dispose()
    End Sub

    Private Sub numSize_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numSize.ValueChanged
        If Loaded Then Call SetTheFont()
    End Sub

    Private Function FontText(ByVal xFnt As Font) As String
        ' Flag styles print as a list, so bold italic at size 30 gives the family name, "(30)", a
        ' line break, then "Bold, Italic".
        Return xFnt.Name & " (" & xFnt.Size & ")" & vbCrLf & xFnt.Style.ToString()
    End Function

    Private Sub lnkLbl_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkLbl.LinkClicked
        ' Opens the contact page with the system's default handler for the address.
        Process.Start("http://www.zenleria.info/contactus.aspx")
    End Sub

    Private Sub lblT1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblT1.MouseEnter, lblT2.MouseEnter, lblT3.MouseEnter, lblT4.MouseEnter
        ' Shared by all four samples; the sender's own font supplies the details.
        Me.lblFont.Text = FontText(DirectCast(sender, Control).Font)
    End Sub

    Private Sub lblT1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblT1.MouseLeave, lblT2.MouseLeave, lblT3.MouseLeave, lblT4.MouseLeave
        Me.lblFont.Text = ""
    End Sub

    Private Sub UcColor1_ColorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles UcColor1.ColorChanged
        Call SetColors()
    End Sub
    ''' <summary>
    ''' Text colour goes to every sample label, while the background colour goes to FlowLayoutPanel2
    ''' rather than to the labels themselves.
    ''' </summary>
    Private Sub SetColors()
        Me.lblT1.ForeColor = Me.UcColor1.TextForeColor
        Me.FlowLayoutPanel2.BackColor = Me.UcColor1.TextBackColor
        Me.lblT2.ForeColor = Me.UcColor1.TextForeColor
        Me.lblT3.ForeColor = Me.UcColor1.TextForeColor
        Me.lblT4.ForeColor = Me.UcColor1.TextForeColor
    End Sub
End Class

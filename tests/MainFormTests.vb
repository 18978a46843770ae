'Drives MainForm as the program builds it: the form is shown, its controls are set and their events raised.
Public Class MainFormTests

    ''' <summary>
    ''' Show raises the form's Load event, and DoEvents then handles pending window messages.
    ''' Together they ensure that handlers wired at startup have filled the list and the samples
    ''' before any test reads them.
    ''' </summary>
    Private Function Started() As renreFen.MainForm
        Dim f As New renreFen.MainForm
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    Private Sub Raise(ByVal c As Control, ByVal name As String, ByVal e As EventArgs)
        ' Looks up a protected On* method on Control by name and invokes it on c. This raises the
        ' event as a user action would, so MainForm's handlers run. Invoke dispatches virtually,
        ' so an override in a derived control such as ucSelFont runs too.
        GetType(Control).GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, New Object() {e})
    End Sub

    Private Function Samples(ByVal f As renreFen.MainForm) As Label()
        ' The order matters: the tests treat index 0 to 3 as Regular, Italic, Bold and Bold
        ' Italic. This matches the styles array in the family test and the hover and bookmark
        ' checks.
        Return New Label() {f.lblT1, f.lblT2, f.lblT3, f.lblT4}
    End Function

    'The last family in the list whose name differs from the one selected at start.
    Private Function OtherFamily(ByVal f As renreFen.MainForm) As Integer
        ' The list comes back as strings so that it can be compared with names(0), which is the
        ' family selected at start. If every name equals the first, FindLastIndex returns -1.
        Dim names = f.lstFamily.Items.Cast(Of Object).Select(Function(i) i.ToString).ToList()
        Return names.FindLastIndex(Function(n) n <> names(0))
    End Function

    Private Function Bookmark(ByVal f As renreFen.MainForm, ByVal sample As Label) As renreFen.ucSelFont
        ' A double-click appends a bookmark to flw. The newest one is taken as the last control
        ' there.
        Raise(sample, "OnDoubleClick", EventArgs.Empty)
        Return DirectCast(f.flw.Controls(f.flw.Controls.Count - 1), renreFen.ucSelFont)
    End Function

    <Fact>
    Public Sub StartListsFamiliesAndShowsDefaults()
        Using f = Started()
            Dim v = GetType(renreFen.MainForm).Assembly.GetName().Version
            Assert.Contains("(version " & v.Major & "." & v.Minor & ")", f.Text)
            ' The list holds one entry per installed family.
            Assert.Equal(FontFamily.Families.Length, f.lstFamily.Items.Count)
            Assert.Equal(0, f.lstFamily.SelectedIndex)
            Assert.Equal(30D, f.numSize.Value)
            For Each l In Samples(f)
                Assert.Equal("ZenleRia", l.Text)
                Assert.Equal(f.lstFamily.SelectedItem.ToString, l.Font.Name)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub TypingShowsTheTextInAllSamples()
        Using f = Started()
            f.txtText.Text = "Quick fox"
            For Each l In Samples(f)
                Assert.Equal("Quick fox", l.Text)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub ChoosingAFamilyRendersTheSamplesInIt()
        Using f = Started()
            ' A different index is chosen because setting a ListBox to its current index raises no
            ' SelectedIndexChanged. Without the change, the handlers under test would not run.
            f.lstFamily.SelectedIndex = OtherFamily(f)
            Dim name = f.lstFamily.SelectedItem.ToString
            Dim family As New FontFamily(name)
            Dim styles() As FontStyle = {FontStyle.Regular, FontStyle.Italic, FontStyle.Bold, FontStyle.Bold Or FontStyle.Italic}
            For i = 0 To 3
                Dim l = Samples(f)(i)
                ' A style the family lacks hides its label. For this reason, font details are only
                ' checked on visible labels.
                Assert.Equal(family.IsStyleAvailable(styles(i)), l.Visible)
                ' In a single-line If, both colon-separated Asserts belong to Then.
                If l.Visible Then Assert.Equal(name, l.Font.Name) : Assert.Equal(styles(i), l.Font.Style)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub ChangingTheSizeRendersTheSamplesAtIt()
        Using f = Started()
            ' 12.5 is exact as both a Decimal and a Single, so the equality check is strict.
            f.numSize.Value = 12.5D
            For Each l In Samples(f)
                Assert.Equal(12.5F, l.Font.SizeInPoints)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub UnderlineUnderlinesEverySample()
        Using f = Started()
            f.chkULine.Checked = True
            For Each l In Samples(f)
                Assert.True(l.Font.Underline)
            Next
            ' Underline is added to lblT4's style. It does not replace Bold and Italic.
            Assert.True(f.lblT4.Font.Bold And f.lblT4.Font.Italic)
        End Using
    End Sub

    <Fact>
    Public Sub HoveringASampleShowsItsParticulars()
        Using f = Started()
            Raise(f.lblT3, "OnMouseEnter", EventArgs.Empty)
            ' The hover text is the family name, the size in brackets, a line break and then the
            ' style name.
            Assert.Equal(f.lblT3.Font.Name & " (30)" & vbCrLf & "Bold", f.lblFont.Text)
            Raise(f.lblT3, "OnMouseLeave", EventArgs.Empty)
            Assert.Equal("", f.lblFont.Text)
        End Using
    End Sub

    <Fact>
    Public Sub DoubleClickingASampleBookmarksItsLook()
        Using f = Started()
            ' The red channel is set before bookmarking so that the bookmark captures a changed
            ' text colour.
            f.UcColor1.numR.Value = 90
            Dim b = Bookmark(f, f.lblT2)
            Assert.Equal(1, f.flw.Controls.Count)
            Assert.Equal(f.lblT2.Font.Name, b.SelFnt.Name)
            Assert.Equal(FontStyle.Italic, b.SelFnt.Style)
            Assert.Equal(30.0F, b.FntSize)
            Assert.Equal("ZenleRia", b.Text)
            Assert.Equal(90, b.TextColor.R)
            ' The bookmark takes its background from FlowLayoutPanel2, not from the text colour.
            Assert.Equal(f.FlowLayoutPanel2.BackColor, b.BGColor)
        End Using
    End Sub

    <Fact>
    Public Sub ClickingABookmarkRestoresItsLook()
        Using f = Started()
            f.lstFamily.SelectedIndex = OtherFamily(f)
            Dim name = f.lstFamily.SelectedItem.ToString
            f.numSize.Value = 14
            f.chkULine.Checked = True
            f.txtText.Text = "Kept"
            ' With the text target active, R = 10 goes to the text colour. After optBack is
            ' clicked, G = 20 goes to the pane background. Both colours are captured after these
            ' steps.
            f.UcColor1.numR.Value = 10
            f.UcColor1.optBack.PerformClick()
            f.UcColor1.numG.Value = 20
            Dim fore = f.lblT1.ForeColor, back = f.FlowLayoutPanel2.BackColor
            Dim b = Bookmark(f, f.lblT1)

            ' Every setting is moved away from its bookmarked value, and the colours are reset
            ' through tblTpt. Only the bookmark click can then restore them.
            f.lstFamily.SelectedIndex = 0
            f.numSize.Value = 40
            f.chkULine.Checked = False
            f.txtText.Text = "Other"
            Raise(f.UcColor1.tblTpt, "OnClick", EventArgs.Empty)
            Raise(b, "OnClick", EventArgs.Empty)

            Assert.Equal(name, f.lstFamily.Text)
            Assert.Equal(14D, f.numSize.Value)
            Assert.True(f.chkULine.Checked)
            Assert.Equal("Kept", f.txtText.Text)
            Assert.Equal(fore, f.UcColor1.TextForeColor)
            Assert.Equal(back, f.UcColor1.TextBackColor)
            Assert.Equal(fore, f.lblT1.ForeColor)
            Assert.Equal(back, f.FlowLayoutPanel2.BackColor)
            Assert.Equal(name, f.lblT1.Font.Name)
            Assert.Equal(14.0F, f.lblT1.Font.SizeInPoints)
            Assert.True(f.lblT1.Font.Underline)
            Assert.Equal("Kept", f.lblT4.Text)
        End Using
    End Sub

    <Fact>
    Public Sub DoubleClickingABookmarkRemovesIt()
        Using f = Started()
            Dim b = Bookmark(f, f.lblT1)
            ' A double-click on the bookmark itself removes it from flw.
            Raise(b, "OnDoubleClick", EventArgs.Empty)
            Assert.Equal(0, f.flw.Controls.Count)
        End Using
    End Sub

    <Fact>
    Public Sub BookmarkDrawsItsSampleBelowTheCaptionAndHighlightsOnHover()
        Using f = Started()
            f.lstFamily.Text = "DejaVu Sans"
            Dim b = Bookmark(f, f.lblT1)
            ' The bookmark is drawn twice, once with its text and once with empty text. The top
            ' band, as tall as an 8-point Arial line, must match pixel for pixel, so the sample
            ' must be drawn below that band.
            Dim withSample = New Bitmap(b.Width, b.Height), without = New Bitmap(b.Width, b.Height)
            b.DrawToBitmap(withSample, b.ClientRectangle)
            b.Text = ""
            b.DrawToBitmap(without, b.ClientRectangle)
            For y = 0 To New Font("Arial", 8).Height - 1
                For x = 0 To b.Width - 1
                    Assert.Equal(without.GetPixel(x, y), withSample.GetPixel(x, y))
                Next
            Next

            Raise(b, "OnMouseEnter", EventArgs.Empty)
            ' Refresh forces a repaint before the hover colour is read.
            b.Refresh()
            Assert.Equal(Color.FromArgb(255, 255, 225, 255), b.BackColor)
            Assert.Equal(b.SelFnt.Name & " (30)" & vbCrLf & "Regular", f.lblFont.Text)
            Raise(b, "OnMouseLeave", EventArgs.Empty)
            ' When the mouse leaves, the bookmark's own BGColor is restored and the particulars
            ' label is cleared.
            Assert.Equal(b.BGColor, b.BackColor)
            Assert.Equal("", f.lblFont.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ColoursGoToTheTextOrThePane()
        Using f = Started()
            Dim c = f.UcColor1
            c.numR.Value = 200
            Assert.Equal(200, f.lblT1.ForeColor.R)
            Assert.Equal(200, f.lblT4.ForeColor.R)
            c.optBack.PerformClick()
            c.numG.Value = 100
            Assert.Equal(100, f.FlowLayoutPanel2.BackColor.G)
            Assert.Equal(200, f.lblT1.ForeColor.R)
            ' This is a left click at x 0, y 5 on picB. With the pane as the target, it must set
            ' numB to 0, and the pane's blue follows.
            Raise(c.picB, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 0, 5, 0))
            Assert.Equal(0D, c.numB.Value)
            Assert.Equal(0, f.FlowLayoutPanel2.BackColor.B)
            ' The tblTpt click resets the text to red and the pane to the form's own background.
            Raise(c.tblTpt, "OnClick", EventArgs.Empty)
            Assert.Equal(Color.Red, f.lblT1.ForeColor)
            Assert.Equal(f.BackColor, f.FlowLayoutPanel2.BackColor)
        End Using
    End Sub

    <Fact>
    Public Sub SpectrumIsPaintedAtTheColourPanelsDesignedSizeAndSurvivesShrinking()
        ' ucColor is hosted on a plain form so that it is tested apart from MainForm.
        Using host As New Form, c As New renreFen.ucColor
            host.Controls.Add(c)
            host.Show()
            Application.DoEvents()
            Dim shot As New Bitmap(c.picRng.Width, c.picRng.Height)
            c.picRng.DrawToBitmap(shot, c.picRng.ClientRectangle)
            ' The pixel at column 1 on the bottom row of the spectrum must be opaque black.
            Assert.Equal(Color.FromArgb(255, 0, 0, 0), shot.GetPixel(1, c.picRng.Height - 1))
            ' When the panel shrinks to 40 pixels wide, picRng is expected to collapse to width 0
            ' without the test failing.
            c.Width = 40
            Assert.Equal(0, c.picRng.Width)
        End Using
    End Sub
End Class

Public Class ucColor

    ''' <summary>
    ''' Raised with whatever EventArgs caused the change, including MouseEventArgs from a spectrum
    ''' click.
    ''' </summary>
    Public Shadows Event ColorChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    Private xRPos As Integer, xGPos As Integer, xBPos As Integer 'the relative positions
    Private xRb As Brush, xGb As Brush, xBb As Brush 'the gradient in the top boxes
    Private xFore As Color, xBack As Color, xPrev As Color
    ''' <summary>
    ''' LastClr is True when the spinners edit the fore colour.
    ''' </summary>
    Private Loaded As Boolean, Img As Bitmap, LastClr As Boolean 'temp var

    Public Property TextForeColor() As Color
        Get
            Return xFore
        End Get
        Set(ByVal value As Color)
            ' Doesn't move the spinners or raise ColorChanged.
            xFore = value : picFore.Invalidate()
        End Set
    End Property

    Public Property TextBackColor() As Color
        Get
            Return xBack
        End Get
        Set(ByVal value As Color)
            ' Doesn't move the spinners or raise ColorChanged.
            xBack = value : picBack.Invalidate()
        End Set
    End Property

    Public Sub New()

        ' The InitializeComponent() call is required for Windows Forms designer support.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Loaded = True
        ' The resize during InitializeComponent built no spectrum, so build it for the designed size.
        picRng_Resize(picRng, EventArgs.Empty)
        ' Loaded is already True here, so this runs after the layout-time resize and paint
        ' handlers have been skipped.
        optFore.PerformClick()

    End Sub

    ''' <summary>
    ''' Maps the click to 0 to 255, e.g. X 138 on a width of 276 gives 127.5, which rounds to 128.
    ''' </summary>
    Private Sub picB_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picB.MouseClick
        'updates blue
        numB.Value = CByte(e.Location.X / picB.Width * 255)
    End Sub

    Private Sub picB_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles picB.Paint
        'time to paint picB
        If Not Loaded Then Exit Sub
        e.Graphics.FillRectangle(xBb, 0, 0, picB.Width, picB.Height)
        e.Graphics.DrawLine(Pens.White, xBPos, 0, xBPos, picB.Height)
    End Sub

    Private Sub picG_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picG.MouseClick
        'updates green
        numG.Value = CByte(e.Location.X / picG.Width * 255)
    End Sub

    Private Sub picG_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles picG.Paint
        'time to paint picG
        If Not Loaded Then Exit Sub
        e.Graphics.FillRectangle(xGb, 0, 0, picG.Width, picG.Height)
        e.Graphics.DrawLine(Pens.White, xGPos, 0, xGPos, picG.Height)
    End Sub

    Private Sub picR_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picR.MouseClick
        'updates red
        numR.Value = CByte(e.Location.X / picR.Width * 255)
    End Sub

    Private Sub picR_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles picR.Paint
        'time to paint picR
        If Not Loaded Then Exit Sub
        e.Graphics.FillRectangle(xRb, picR.ClientRectangle)
        e.Graphics.DrawLine(Pens.White, xRPos, 0, xRPos, picR.Height)
    End Sub

    Private Sub picFore_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles picFore.Paint
        e.Graphics.Clear(xFore)
    End Sub

    ''' <summary>
    ''' Shared by all three spinners. ColorChanged is raised even when SetCurrColor returns early
    ''' because Loaded is False.
    ''' </summary>
    Private Sub numR_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numR.ValueChanged, numG.ValueChanged, numB.ValueChanged
        SetCurrColor(LastClr) : RaiseEvent ColorChanged(Me, e)
    End Sub

    ''' <summary>
    ''' Does nothing while Loaded is False. Fore True writes to xFore, False to xBack, and the
    ''' choice is kept in LastClr for later spinner changes.
    ''' </summary>
    Private Sub SetCurrColor(ByVal Fore As Boolean)
        'sets the current color based on the spinners
        If Not Loaded Then Exit Sub
        LastClr = Fore

        Dim xR As Byte = CByte(numR.Value)
        Dim xG As Byte = CByte(numG.Value)
        Dim xB As Byte = CByte(numB.Value)
        'update the relative positions for the pointers && colors
        xRPos = xR / 255 * picR.Width
        xGPos = xG / 255 * picG.Width
        xBPos = xB / 255 * picB.Width

        'use the current selections appropriately
        If LastClr Then
            xFore = Color.FromArgb(255, xR, xG, xB) : picFore.Invalidate()
        Else
            xBack = Color.FromArgb(255, xR, xG, xB) : picBack.Invalidate()
        End If


        'repaint all the pictureboxes
        picR.Invalidate() : picB.Invalidate() : picG.Invalidate()
    End Sub

    ''' <summary>
    ''' Loaded is cleared so the three spinner changes don't each write a partial colour. A single
    ''' SetCurrColor call then stores the full colour, into the fore colour for the left button and
    ''' the back colour for any other button.
    ''' </summary>
    Private Sub picRng_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picRng.MouseClick
        'clicked in the range of colors
        Loaded = False 'load the color into the UI
        ' Reads from the screen, so the colour is what is shown there, including anything drawn
        ' over the box.
        Dim xClr As Color = GetPixelColor(sender, e.X, e.Y)
        numR.Value = xClr.R : numG.Value = xClr.G : numB.Value = xClr.B
        Loaded = True 'put the color in the var
        SetCurrColor(e.Button = Windows.Forms.MouseButtons.Left) : RaiseEvent ColorChanged(Me, e)
    End Sub

    ''' <summary>
    ''' A failed conversion is swallowed, leaving xPrev and the swatch unchanged.
    ''' </summary>
    Private Sub picRng_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picRng.MouseMove, picR.MouseMove, picG.MouseMove, picB.MouseMove
        Dim xPic As PictureBox = CType(sender, PictureBox)
        'when moving the mouse over the color range, show it in picprev
        Try
            Select Case xPic.Name
                Case picRng.Name : xPrev = GetPixelColor(sender, e.X, e.Y)
                Case picR.Name : xPrev = Color.FromArgb(255, CByte(e.Location.X / picR.Width * 255), Convert.ToInt32(numG.Value), Convert.ToInt32(numB.Value))
                Case picG.Name : xPrev = Color.FromArgb(255, Convert.ToInt32(numR.Value), CByte(e.Location.X / picG.Width * 255), Convert.ToInt32(numB.Value))
                Case picB.Name : xPrev = Color.FromArgb(255, Convert.ToInt32(numR.Value), Convert.ToInt32(numG.Value), CByte(e.Location.X / picB.Width * 255))
            End Select : picPrev.Invalidate()
        Catch
        End Try
    End Sub

    Private Sub picRng_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles picRng.Paint
        'paints the color range
        e.Graphics.DrawImage(Img, 0, 0)
    End Sub

    ''' <summary>
    ''' Falls back to the box's BackColor when the point lies outside the captured bitmap.
    ''' </summary>
    Private Function GetPixelColor(ByVal pic As PictureBox, ByVal x As Integer, ByVal y As Integer) As Color
        Dim xClr As Color = pic.BackColor
        ' Create the Bitmap and Graphics objects.
        Dim bm As New Bitmap(pic.Width, pic.Height), g As Graphics = Graphics.FromImage(bm)

        ' Copy the screen area covered by the picturebox
        'so that its corner is at 0, 0 in the new image.
        g.CopyFromScreen(pic.PointToScreen(New Point(0, 0)), New Point(0, 0), pic.Size)

        ' Read the pixel at the given position.
        Try : xClr = bm.GetPixel(x, y) : Catch : End Try
        g.Dispose() : bm.Dispose()

        'Return the new color
        Return xClr
    End Function

    Private Sub picBack_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles picBack.Paint
        e.Graphics.Clear(xBack)

    End Sub

    Private Sub picB_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles picB.Resize
        ' Rebuilt on every resize so the gradient spans the new client area, from black to full
        ' blue.
        If picB.Width <= 0 Then Exit Sub 'no gradient fits a bar shrunk to no width
        If xBb IsNot Nothing Then xBb.Dispose()
        xBb = New System.Drawing.Drawing2D.LinearGradientBrush(picB.ClientRectangle, _
            Color.FromArgb(255, 0, 0, 0), Color.FromArgb(255, 0, 0, 255), 0)
        picB.Invalidate()
    End Sub

    Private Sub picG_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles picG.Resize
        If picG.Width <= 0 Then Exit Sub 'no gradient fits a bar shrunk to no width
        If xGb IsNot Nothing Then xGb.Dispose()
        xGb = New System.Drawing.Drawing2D.LinearGradientBrush(picG.ClientRectangle, _
        Color.FromArgb(255, 0, 0, 0), Color.FromArgb(255, 0, 255, 0), 0)
        picG.Invalidate()
    End Sub

    Private Sub picR_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles picR.Resize
        If picR.Width <= 0 Then Exit Sub 'no gradient fits a bar shrunk to no width
        If xRb IsNot Nothing Then xRb.Dispose()
        xRb = New System.Drawing.Drawing2D.LinearGradientBrush(picR.ClientRectangle, _
        Color.FromArgb(255, 0, 0, 0), Color.FromArgb(255, 255, 0, 0), 0)
        picR.Invalidate()
    End Sub

    ''' <summary>
    ''' Builds the spectrum bitmap in six phases of Width \ 6 columns each. Each column moves one
    ''' channel by 255 / phase width, so a width of 276 gives 46 columns per phase and a step of
    ''' about 5.54. The top half fades from white to the hue and the bottom from the hue to black.
    ''' </summary>
    Private Sub picRng_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles picRng.Resize
        'paints the color range
        Dim xRng As Integer = 6, CPos As Integer = 0
        Dim xGRng As Integer = picRng.Width \ xRng 'the width
        Dim X As Integer
        Dim R As Single = 255, G As Single = 0, B As Single = 0 'the anchor colors
        Dim Add As Single = 255 / xGRng, Ops As Integer = 0
        Dim xMidPxl As Integer = picRng.Height \ 2

        ' Until the constructor sets Loaded, the resize fired during InitializeComponent builds no
        ' bitmap; nor does a box shrunk to no width.
        If Loaded And picRng.Width > 0 Then
            If Img IsNot Nothing Then Img.Dispose()
            Img = New Bitmap(picRng.Width, picRng.Height)
            Do
                'CPos grows until it reaches the width of the pic
                CPos += 1
                'G grows until it reaches 255
                If Ops = 0 Then
                    G += Add : If G >= 256 Then G = 255 : R = 255 : B = 0 : Ops = 1
                End If
                'R shrinks until it reaches 0
                If Ops = 1 Then
                    R -= Add : If R <= -1 Then R = 0 : G = 255 : B = 0 : Ops = 2
                End If
                'B grows until it reaches 255
                If Ops = 2 Then
                    B += Add : If B >= 256 Then R = 0 : G = 255 : B = 255 : Ops = 3
                End If
                'G shrinks until it reaches 0
                If Ops = 3 Then
                    G -= Add : If G <= -1 Then R = 0 : G = 0 : B = 255 : Ops = 4
                End If
                'R grows until it reaches 255
                If Ops = 4 Then
                    R += Add : If R >= 255 Then R = 255 : G = 0 : B = 255 : Ops = 5
                End If
                'B shrinks until it reaches 0
                If Ops = 5 Then
                    B -= Add : If B <= -1 Then R = 255 : G = 0 : B = 0 : Ops = 6
                End If
                If CPos < picRng.Width Then
                    'now draw the pic
                    For X = xMidPxl To picRng.Height - xMidPxl \ 4
                        Img.SetPixel(CPos, X, _
                        Color.FromArgb(CInt(R), CInt(G), CInt(B)))
                    Next

                    'And draw the gradient pics
                    For X = 0 To xMidPxl
                        Img.SetPixel(CPos, X, Color.FromArgb( _
                        255 - CInt((255.0! - R) / xMidPxl * X), _
                            255 - CInt((255.0! - G) / xMidPxl * X), _
                            255 - CInt((255.0! - B) / xMidPxl * X) _
                            ))
                    Next
                    For X = 0 To xMidPxl
                        ' With Height 40 and xMidPxl 20 this writes rows 19 to 39, ending in black
                        ' on the last row.
                        Img.SetPixel(CPos, picRng.Height - xMidPxl + X - 1, Color.FromArgb( _
                        CInt(R - R / xMidPxl * X), _
                            CInt(G - G / xMidPxl * X), _
                            CInt(B - B / xMidPxl * X) _
                            ))
                    Next
                End If
            Loop While CPos < picRng.Width
            picRng.Invalidate()
        End If

    End Sub

    Private Sub picPrev_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles picPrev.Paint
        e.Graphics.Clear(xPrev)
    End Sub

    ''' <summary>
    ''' Handles both radio buttons, so one switch runs it twice. Loaded stays False while the
    ''' spinners load, so the stored colour isn't overwritten with a half-loaded mix.
    ''' </summary>
    Private Sub optFore_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
Handles optFore.CheckedChanged, optBack.CheckedChanged
        'radiobutton changed
        Loaded = False
        LastClr = optFore.Checked
        Dim xClr As Color
        If LastClr Then
            ' The Fixed3D border marks the swatch the spinners now edit.
            picFore.BorderStyle = BorderStyle.Fixed3D
            picBack.BorderStyle = BorderStyle.FixedSingle
            xClr = xFore
        Else
            picFore.BorderStyle = BorderStyle.FixedSingle
            picBack.BorderStyle = BorderStyle.Fixed3D
            xClr = xBack
        End If
        'load the color into the UI
        numR.Value = xClr.R : numG.Value = xClr.G : numB.Value = xClr.B
        Loaded = True 'put the color in the var
        xPrev = xClr : picPrev.Invalidate()
    End Sub

    Private Sub ucColor_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' ParentForm is read here, so the control must sit on a form when it loads.
        xFore = ParentForm.ForeColor : xBack = ParentForm.BackColor
        RaiseEvent ColorChanged(Me, e)

    End Sub

    Private Sub picBack_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picBack.Click
        optBack.PerformClick()
    End Sub

    Private Sub picFore_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picFore.Click
        optFore.PerformClick()
    End Sub

    Private Sub tblTpt_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tblTpt.Click
        ' Resets the text to red and the background to the form's back colour.
        xFore = Color.Red : xBack = ParentForm.BackColor
        picFore.Invalidate() : picBack.Invalidate()
        RaiseEvent ColorChanged(Me, e)
    End Sub
End Class

''' <summary>
''' Previews a chosen font. The top line shows the font's name, requested size and style in small
''' Arial, and the sample text is drawn below it at a fixed 24 points. Setting SelFnt, Text or
''' TextColor repaints the control. Resize works out where the sample box sits. SelFnt must be set
''' before the first paint. Hovering highlights the background, and double-clicking hides and
''' disposes the control.
''' </summary>
Public Class ucSelFont
        Public Overrides Property Text() As String
            Get
                Return xText
            End Get
            Set(ByVal value As String)
                xText = value
                Invalidate()
            End Set
        End Property
        Public ReadOnly Property FntSize() As Single

            Get
                Return xSze
            End Get
        End Property
        Public Property SelFnt() As Font
            Get
                Return xFnt
            End Get
            Set(ByVal value As Font)
                Dim xOld As Font = xFnt
                ' The sample always uses 24 points whatever size was passed in, so the caller's
                ' font is copied and never kept. For example, Arial 10 Bold is drawn at 24 points
                ' and captioned "Arial (10) Bold".
                xFnt = New Font(value.Name, 24, value.Style)
                ' The previous copy is owned here, so it is disposed only after its replacement
                ' exists.
                If xOld IsNot Nothing Then xOld.Dispose()
                xSze = value.Size
                Invalidate()

            End Set
        End Property
        Public Property TextColor() As Drawing.Color
            Get
                Return xFr
            End Get
            Set(ByVal value As Drawing.Color)
                xFr = value
                Invalidate()
            End Set
        End Property
        Public Property BGColor() As Color
            Get
                Return xBk
            End Get
            Set(ByVal value As Color)
                xBk = value
                ' Setting BackColor repaints by itself. xBk is kept so MouseLeave can restore it
                ' after the hover highlight.
                BackColor = xBk
            End Set
        End Property

    Private xText As String
    Private xFnt As Font
    Private xShw As Boolean
    Private xSze As Single
    Private xBk As Color
    Private xFr As Color
    Private Rx As Rectangle
    Private sFc As StringFormat
    Private mTp As Integer

    Private Sub ucSelFont_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.DoubleClick
        Me.Hide()

        ' After disposal the control cannot be shown again.
        Dispose()
    End Sub

    Private Sub ucSelFont_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Dim xCap As New Font("Arial", 8, FontStyle.Regular), xBr As New SolidBrush(xFr)
        e.Graphics.DrawString(xFnt.Name & " (" & xSze & ") " & xFnt.Style.ToString(), xCap, xBr, 0, 0)
        ' The NoWrap format clips long text at the box edge instead of wrapping it.
        e.Graphics.DrawString(xText, xFnt, xBr, Rx, sFc)
        xCap.Dispose() : xBr.Dispose()

    End Sub

    ''' <summary>
    ''' Lays the sample out in the box below the caption line, which is mTp pixels high.
    ''' </summary>
    Private Sub ucSelFont_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Dim xCap As New Font("Arial", 8, FontStyle.Regular)
        mTp = xCap.Height : xCap.Dispose()
        ' The box starts below the caption and fills the remaining client height.
        Rx = New Rectangle(0, mTp, ClientSize.Width, ClientSize.Height - mTp)
        If sFc Is Nothing Then sFc = New StringFormat(StringFormatFlags.NoWrap)
        Invalidate()
    End Sub

    Private Sub ucSelFont_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseEnter
        BackColor = Color.FromArgb(255, 255, 225, 255)
    End Sub

    Private Sub ucSelFont_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseLeave
        BackColor = xBk
    End Sub
End Class

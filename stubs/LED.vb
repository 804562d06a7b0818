' Stand-in for the maker's LED display controls, which are not to be had here:
' seven-segment displays of a number (LEDNumber) and of a time in parts (LEDTime).
Namespace MD.LED

    Public Enum LEDTypeEnum
        Segments
    End Enum

    ''' <summary>
    ''' Shows Text as seven-segment digits in ForeColor, right-aligned in as many digits as MaxValue has.
    ''' FontSize is the digit height in percent of the height inside the padding.
    ''' </summary>
    Public Class LEDNumber
        Inherits Control
        ' Lit segments a-g (bits 0-6) of the digits 0-9.
        Private Shared ReadOnly s_iDigits() As Integer = {&H3F, &H6, &H5B, &H4F, &H66, &H6D, &H7D, &H7, &H7F, &H6F}
        ' Each segment's two end points, as indices into the six corner points of a digit.
        Private Shared ReadOnly s_iEnds() As Integer = {0, 1, 1, 3, 3, 5, 4, 5, 2, 4, 0, 2, 2, 3}

        Public Sub New()
            SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint Or
                     ControlStyles.ResizeRedraw Or ControlStyles.Selectable, True)
            BackColor = Color.Black
            ForeColor = Color.Red
        End Sub

        Public Property DigitType As LEDTypeEnum

        ' Read at each paint; the designer sets them before the first one.
        Public Property FontSize As Integer = 100
        Public Property MaxValue As Long = 9
        Public Property PaddingHoriz As Integer
        Public Property PaddingVertical As Integer
        Public Property Spacing As Integer

        ''' <summary>The text of each digit group, padded on the left to the group's digit count.</summary>
        Protected Overridable Function Groups() As String()
            Return {FitDigits(Text, MaxValue)}
        End Function

        ''' <summary>The last digits of sText that fit in as many digits as lMax has, blanks in front.</summary>
        Protected Shared Function FitDigits(sText As String, lMax As Long) As String
            Dim iCount = Math.Abs(lMax).ToString().Length
            sText = If(sText, "").Trim()
            If sText.Length > iCount Then sText = sText.Substring(sText.Length - iCount)
            Return sText.PadLeft(iCount)
        End Function

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            Invalidate()
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            Me.Select()
            MyBase.OnMouseDown(e)
        End Sub

        ''' <summary>Arrow keys reach the form's KeyDown instead of moving the focus on.</summary>
        Protected Overrides Function IsInputKey(keyData As Keys) As Boolean
            Select Case keyData And Keys.KeyCode
                Case Keys.Left, Keys.Right, Keys.Up, Keys.Down
                    Return True
            End Select
            Return MyBase.IsInputKey(keyData)
        End Function

        ''' <summary>Draws the groups side by side, centred, with a colon between groups.</summary>
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim sGroups = Groups(), oTime = TryCast(Me, LEDTime)
            Dim iPadSep = If(oTime Is Nothing, 0, oTime.PaddingSeparator)
            Dim iDigits = sGroups.Sum(Function(s) s.Length), iSeps = sGroups.Length - 1
            Dim rInner As New Rectangle(PaddingHoriz, PaddingVertical, Width - 2 * PaddingHoriz, Height - 2 * PaddingVertical)
            If iDigits = 0 OrElse rInner.Width <= 0 OrElse rInner.Height <= 0 Then Return
            ' Gaps of fixed width: Spacing between digits of a group, PaddingSeparator on both sides of a colon.
            Dim sngFixed As Single = (iDigits - sGroups.Length) * Spacing + iSeps * 2 * iPadSep
            Dim sngH As Single = rInner.Height * FontSize / 100.0F
            Dim sngW As Single = sngH * 0.55F
            ' A colon is as wide as a segment is thick (a fifth of the digit width).
            If iDigits * sngW + iSeps * sngW / 5 + sngFixed > rInner.Width Then
                sngW = Math.Max(1, (rInner.Width - sngFixed) / (iDigits + iSeps / 5.0F))
                sngH = sngW / 0.55F
            End If
            Dim sngT = sngW / 5
            Dim x = rInner.X + (rInner.Width - (iDigits * sngW + iSeps * sngT + sngFixed)) / 2
            Dim y = rInner.Y + (rInner.Height - sngH) / 2
            e.Graphics.SmoothingMode = SmoothingMode.AntiAlias
            Using oBrush As New SolidBrush(ForeColor), oSepBrush As New SolidBrush(If(oTime Is Nothing, ForeColor, oTime.SeparatorColor))
                For i = 0 To sGroups.Length - 1
                    If i > 0 Then
                        x += iPadSep
                        If oTime.ShowSeparators Then
                            e.Graphics.FillRectangle(oSepBrush, x, y + sngH * 0.3F - sngT / 2, sngT, sngT)
                            e.Graphics.FillRectangle(oSepBrush, x, y + sngH * 0.7F - sngT / 2, sngT, sngT)
                        End If
                        x += sngT + iPadSep
                    End If
                    For Each c In sGroups(i)
                        DrawDigit(e.Graphics, oBrush, c, x, y, sngW, sngH)
                        x += sngW + Spacing
                    Next
                    x -= Spacing
                Next
            End Using
        End Sub

        ''' <summary>Draws the lit segments of c ("0"-"9", "-"; anything else stays dark) in the cell at x, y.</summary>
        Private Shared Sub DrawDigit(g As Graphics, oBrush As Brush, c As Char, x As Single, y As Single, w As Single, h As Single)
            Dim iLit As Integer
            If c >= "0"c AndAlso c <= "9"c Then
                iLit = s_iDigits(AscW(c) - 48)
            ElseIf c = "-"c Then
                iLit = &H40
            Else
                Return
            End If
            Dim t = w / 5, sngGap = t / 8
            ' Corners: top left, top right, middle left, middle right, bottom left, bottom right.
            Dim xL = x + t / 2, xR = x + w - t / 2, yT = y + t / 2, yM = y + h / 2, yB = y + h - t / 2
            Dim oCorners() As PointF = {New PointF(xL, yT), New PointF(xR, yT), New PointF(xL, yM), New PointF(xR, yM), New PointF(xL, yB), New PointF(xR, yB)}
            For i = 0 To 6
                If (iLit >> i And 1) = 0 Then Continue For
                Dim p1 = oCorners(s_iEnds(2 * i)), p2 = oCorners(s_iEnds(2 * i + 1))
                ' Unit vector along the segment (dx, dy) and across it (-dy, dx); a hexagon tapered at both ends.
                Dim sngLen = Math.Max(p2.X - p1.X, p2.Y - p1.Y), dx = (p2.X - p1.X) / sngLen, dy = (p2.Y - p1.Y) / sngLen
                Dim a As New PointF(p1.X + dx * sngGap, p1.Y + dy * sngGap), b As New PointF(p2.X - dx * sngGap, p2.Y - dy * sngGap)
                Dim u = t / 2
                g.FillPolygon(oBrush, {a,
                    New PointF(a.X + dx * u - dy * u, a.Y + dy * u + dx * u), New PointF(b.X - dx * u - dy * u, b.Y - dy * u + dx * u), b,
                    New PointF(b.X - dx * u + dy * u, b.Y - dy * u - dx * u), New PointF(a.X + dx * u + dy * u, a.Y + dy * u - dx * u)})
            Next
        End Sub
    End Class

    ''' <summary>
    ''' Shows a time such as "9:23" as digit groups, one per entry of Parts (each as many digits as that
    ''' entry has), with colons in SeparatorColor between them.
    ''' </summary>
    Public Class LEDTime
        Inherits LEDNumber

        Public Enum TextModeEnum
            Interpreted
        End Enum

        Public Property TextMode As TextModeEnum

        Public Property Parts As Long() = {99, 99}
        Public Property PaddingSeparator As Integer
        Public Property SeparatorColor As Color = Color.White
        Public Property ShowSeparators As Boolean = True

        ''' <summary>Text split at ":" into the parts, the last piece going to the last part.</summary>
        Protected Overrides Function Groups() As String()
            Dim sPieces = If(Text, "").Split(":"c)
            Dim lParts = If(Parts, New Long() {})
            Dim sGroups(lParts.Length - 1) As String
            For i = 0 To lParts.Length - 1
                Dim j = i - lParts.Length + sPieces.Length
                sGroups(i) = FitDigits(If(j >= 0, sPieces(j), ""), lParts(i))
            Next
            Return sGroups
        End Function
    End Class
End Namespace

' Stand-in for the maker's common helper library, which is not to be had here: stretching a form's
' contents with its size, saving the window's place, fitting label fonts and a highlight frame.
Namespace MD.Common

    ''' <summary>Records a form's controls and shapes at one client size and scales them to another.</summary>
    Public Class Stretch
        Private Class Record
            Public oControl As Control
            Public oShape As Shape
            Public rBounds As Rectangle
            Public sngFontSize As Single
        End Class

        Private ReadOnly m_oForm As Form
        Private ReadOnly m_oRecords As New List(Of Record)
        Private m_oBaseSize As Size

        ''' <summary>The callers pass Nothing for oUnused.</summary>
        Public Sub New(oForm As Form, oUnused As Object)
            m_oForm = oForm
        End Sub

        Public Sub RecordProps()
            m_oRecords.Clear()
            m_oBaseSize = m_oForm.ClientSize
            For Each oControl As Control In m_oForm.Controls
                m_oRecords.Add(New Record With {.oControl = oControl, .rBounds = oControl.Bounds, .sngFontSize = oControl.Font.Size})
                If TypeOf oControl Is ShapeContainer Then
                    For Each oShape In CType(oControl, ShapeContainer).Shapes
                        m_oRecords.Add(New Record With {.oShape = oShape, .rBounds = oShape.Bounds})
                    Next
                End If
            Next
        End Sub

        ''' <summary>Scales the recorded bounds to the current client size, fonts by the smaller ratio.</summary>
        Public Sub StretchProps(oUnused As Object)
            Dim oSize = m_oForm.ClientSize
            If oSize.Width <= 0 OrElse oSize.Height <= 0 OrElse m_oBaseSize.Width <= 0 OrElse m_oBaseSize.Height <= 0 Then Return
            Dim sngX As Single = oSize.Width / m_oBaseSize.Width, sngY As Single = oSize.Height / m_oBaseSize.Height
            For Each o In m_oRecords
                Dim r As New Rectangle(CInt(o.rBounds.X * sngX), CInt(o.rBounds.Y * sngY), CInt(o.rBounds.Width * sngX), CInt(o.rBounds.Height * sngY))
                If o.oShape IsNot Nothing Then
                    o.oShape.Location = r.Location
                    o.oShape.Size = r.Size
                    Continue For
                End If
                o.oControl.Bounds = r
                Dim sngFont = Math.Max(1.0F, o.sngFontSize * Math.Min(sngX, sngY))
                With o.oControl.Font
                    If Math.Abs(.Size - sngFont) > 0.01 Then o.oControl.Font = New Font(.FontFamily, sngFont, .Style, .Unit)
                End With
            Next
        End Sub
    End Class

    ''' <summary>Saves and restores a form's place with SaveSetting, and switches it to full screen and back.</summary>
    Public Class WindowState
        Private ReadOnly m_sApp, m_sWindow As String
        Private ReadOnly m_oForm As Form
        Private m_bFullScreen As Boolean
        Private m_rOldBounds As Rectangle
        Private m_eOldBorder As FormBorderStyle
        Private m_eOldState As FormWindowState

        Public Sub New(sApp As String, sWindow As String, oForm As Form)
            m_sApp = sApp : m_sWindow = sWindow : m_oForm = oForm
        End Sub

        Public Sub Save()
            Dim r As Rectangle, bMax As Boolean
            If m_bFullScreen Then
                r = m_rOldBounds : bMax = m_eOldState = FormWindowState.Maximized
            Else
                r = If(m_oForm.WindowState = FormWindowState.Normal, m_oForm.Bounds, m_oForm.RestoreBounds)
                bMax = m_oForm.WindowState = FormWindowState.Maximized
            End If
            SaveSetting(m_sApp, m_sWindow, "Left", CStr(r.X))
            SaveSetting(m_sApp, m_sWindow, "Top", CStr(r.Y))
            SaveSetting(m_sApp, m_sWindow, "Width", CStr(r.Width))
            SaveSetting(m_sApp, m_sWindow, "Height", CStr(r.Height))
            SaveSetting(m_sApp, m_sWindow, "Maximized", CStr(bMax))
        End Sub

        ''' <summary>Restores the saved place; keeps the form as it is when nothing was saved.</summary>
        Public Sub Load()
            Dim iX, iY, iW, iH As Integer
            If Not (Integer.TryParse(GetSetting(m_sApp, m_sWindow, "Left", ""), iX) AndAlso Integer.TryParse(GetSetting(m_sApp, m_sWindow, "Top", ""), iY) AndAlso
                    Integer.TryParse(GetSetting(m_sApp, m_sWindow, "Width", ""), iW) AndAlso Integer.TryParse(GetSetting(m_sApp, m_sWindow, "Height", ""), iH)) Then Return
            m_oForm.StartPosition = FormStartPosition.Manual
            m_oForm.WindowState = FormWindowState.Normal
            m_oForm.Bounds = New Rectangle(iX, iY, iW, iH)
            If GetSetting(m_sApp, m_sWindow, "Maximized", "False") = CStr(True) Then m_oForm.WindowState = FormWindowState.Maximized
        End Sub

        ''' <summary>Switches between borderless full screen and the window as it was.</summary>
        Public Sub FlipFullScreen()
            If Not m_bFullScreen Then
                Dim rScreen = Screen.FromControl(m_oForm).Bounds
                m_eOldBorder = m_oForm.FormBorderStyle
                m_eOldState = m_oForm.WindowState
                m_rOldBounds = If(m_eOldState = FormWindowState.Normal, m_oForm.Bounds, m_oForm.RestoreBounds)
                m_oForm.WindowState = FormWindowState.Normal
                m_oForm.FormBorderStyle = FormBorderStyle.None
                m_oForm.Bounds = rScreen
            Else
                m_oForm.FormBorderStyle = m_eOldBorder
                m_oForm.Bounds = m_rOldBounds
                m_oForm.WindowState = m_eOldState
            End If
            m_bFullScreen = Not m_bFullScreen
        End Sub
    End Class

    ''' <summary>Holds a control's layout while many changes are made, then repaints it once.</summary>
    Public Class RedrawCover
        Private ReadOnly m_oControl As Control

        Public Sub New(oControl As Control)
            m_oControl = oControl
        End Sub

        Public Sub Cover()
            m_oControl.SuspendLayout()
        End Sub

        Public Sub Uncover()
            m_oControl.ResumeLayout(True)
            m_oControl.Invalidate(True)
        End Sub
    End Class

    ''' <summary>Gives labels one font size, the largest at which each label's text fits the label.</summary>
    Public Class TextAutoSize
        Private ReadOnly m_bMultiLine As Boolean
        Private ReadOnly m_oLabels() As Label

        Public Sub New(bMultiLine As Boolean, ParamArray oLabels() As Label)
            m_bMultiLine = bMultiLine
            m_oLabels = oLabels
        End Sub

        Public Sub RefreshFont()
            If m_oLabels.Length = 0 Then Return
            Dim oProto = m_oLabels(0).Font
            ' Binary search over sizes in tenths of the font unit; no font is taller than the tallest label.
            Dim iLow = 10, iHigh = Math.Max(10, 10 * m_oLabels.Max(Function(o) o.ClientSize.Height))
            Do While iLow < iHigh
                Dim iMid = (iLow + iHigh + 1) \ 2
                If Fits(New Font(oProto.FontFamily, iMid / 10.0F, oProto.Style, oProto.Unit)) Then iLow = iMid Else iHigh = iMid - 1
            Loop
            Dim sngSize = iLow / 10.0F
            For Each oLabel In m_oLabels
                If oLabel.Font.Size <> sngSize OrElse oLabel.Font.FontFamily.Name <> oProto.FontFamily.Name Then
                    oLabel.Font = New Font(oProto.FontFamily, sngSize, oProto.Style, oProto.Unit)
                End If
            Next
        End Sub

        Private Function Fits(oFont As Font) As Boolean
            Using oFont
                Dim eFlags = If(m_bMultiLine, TextFormatFlags.WordBreak, TextFormatFlags.SingleLine) Or TextFormatFlags.NoPrefix
                For Each oLabel In m_oLabels
                    Dim oRoom = oLabel.ClientSize - oLabel.Padding.Size
                    ' An empty label still needs the height of a line.
                    Dim sText = If(oLabel.Text = "", "0", oLabel.Text)
                    Dim oNeed = TextRenderer.MeasureText(sText, oFont, New Size(If(m_bMultiLine, oRoom.Width, Integer.MaxValue), Integer.MaxValue), eFlags)
                    If oNeed.Width > oRoom.Width OrElse oNeed.Height > oRoom.Height Then Return False
                Next
            End Using
            Return True
        End Function
    End Class

    ''' <summary>
    ''' A frame in BackColor around a chosen control: sits just behind it, Thickness larger on each side
    ''' (or ThicknessProportion tenths of the control's smaller side when Thickness is 0).
    ''' </summary>
    Public Class Highlight
        Inherits Control
        Private m_oElement As Control

        Public Property HideHighlight As Boolean
        Public Property Thickness As Long
        Public Property ThicknessProportion As Single = 1

        Public Sub New()
            SetStyle(ControlStyles.Selectable, False)
            TabStop = False
            Visible = False
        End Sub

        Public ReadOnly Property Element As Control
            Get
                Return m_oElement
            End Get
        End Property

        ''' <summary>oElement Nothing keeps the chosen control; bToggle flips HideHighlight. Then places the frame.</summary>
        Public Sub SelectedElement(oElement As Object, bToggle As Boolean)
            If oElement IsNot Nothing Then m_oElement = TryCast(oElement, Control)
            If bToggle Then HideHighlight = Not HideHighlight
            Dim oParent = If(m_oElement Is Nothing, Nothing, m_oElement.Parent)
            If oParent Is Nothing OrElse HideHighlight Then
                Visible = False
                Return
            End If
            If Parent IsNot oParent Then oParent.Controls.Add(Me)
            Dim iThick = If(Thickness > 0, CInt(Thickness), Math.Max(1, CInt(ThicknessProportion * Math.Min(m_oElement.Width, m_oElement.Height) / 10)))
            Bounds = Rectangle.Inflate(m_oElement.Bounds, iThick, iThick)
            ' Just behind the element: removing this control first shifts the element up when it was behind it.
            Dim iElement = oParent.Controls.GetChildIndex(m_oElement), iMe = oParent.Controls.GetChildIndex(Me)
            oParent.Controls.SetChildIndex(Me, If(iMe < iElement, iElement, iElement + 1))
            Visible = True
            Invalidate()
        End Sub

        Public Sub SelectNothing()
            m_oElement = Nothing
            Visible = False
        End Sub
    End Class

    Public Module CommonFunctions
        ''' <summary>Scales the shapes of oContainer as ScaleControl scales controls.</summary>
        Public Sub ScaleShapes(oContainer As ShapeContainer, factor As SizeF, specified As BoundsSpecified)
            If oContainer Is Nothing Then Return
            For Each oShape In oContainer.Shapes
                Dim r = oShape.Bounds
                ' The shapes are the container's children: they move as well as size with it, even
                ' where the form itself is scaled in size only.
                If (specified And (BoundsSpecified.X Or BoundsSpecified.Width)) <> 0 Then
                    r.X = CInt(r.X * factor.Width) : r.Width = CInt(r.Width * factor.Width)
                End If
                If (specified And (BoundsSpecified.Y Or BoundsSpecified.Height)) <> 0 Then
                    r.Y = CInt(r.Y * factor.Height) : r.Height = CInt(r.Height * factor.Height)
                End If
                oShape.Location = r.Location
                oShape.Size = r.Size
            Next
        End Sub
    End Module
End Namespace

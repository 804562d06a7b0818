' Stand-in for the maker's time input control, which is not to be had here:
' a label followed by boxes for hours, minutes and seconds.
Namespace MD.Options

    ''' <summary>
    ''' A label TimeLabel, LabelWidth wide, then NumericUpDown boxes for hours (shown only when MaxHours
    ''' is above 0), minutes and seconds, left to right. Time reads and sets the boxes.
    ''' </summary>
    Public Class TimeSelect
        Inherits UserControl
        Private ReadOnly m_oLabel As New Label With {.AutoSize = False, .TextAlign = ContentAlignment.MiddleLeft}
        Private ReadOnly m_oBoxes() As NumericUpDown = {New NumberBox, New NumberBox, New NumberBox}
        Private ReadOnly m_lBoxWidths() As Long = {40, 40, 40}
        Private m_lLabelWidth As Long = 60

        Public Sub New()
            Controls.Add(m_oLabel)
            For Each oBox In m_oBoxes
                oBox.Maximum = 59
                oBox.ForeColor = SystemColors.WindowText
                oBox.BackColor = SystemColors.Window
                Controls.Add(oBox)
            Next
            m_oBoxes(0).Maximum = 23
            ArrangeBoxes()
        End Sub

        Public Property TimeLabel As String
            Get
                Return m_oLabel.Text
            End Get
            Set(value As String)
                m_oLabel.Text = value
            End Set
        End Property

        Public Property LabelWidth As Long
            Get
                Return m_lLabelWidth
            End Get
            Set(value As Long)
                m_lLabelWidth = value : ArrangeBoxes()
            End Set
        End Property

        Public Property BoxWidthHours As Long
            Get
                Return m_lBoxWidths(0)
            End Get
            Set(value As Long)
                m_lBoxWidths(0) = value : ArrangeBoxes()
            End Set
        End Property

        Public Property BoxWidthMinutes As Long
            Get
                Return m_lBoxWidths(1)
            End Get
            Set(value As Long)
                m_lBoxWidths(1) = value : ArrangeBoxes()
            End Set
        End Property

        Public Property BoxWidthSeconds As Long
            Get
                Return m_lBoxWidths(2)
            End Get
            Set(value As Long)
                m_lBoxWidths(2) = value : ArrangeBoxes()
            End Set
        End Property

        Public Property MaxHours As Long
            Get
                Return CLng(m_oBoxes(0).Maximum)
            End Get
            Set(value As Long)
                m_oBoxes(0).Maximum = Math.Max(0, value) : ArrangeBoxes()
            End Set
        End Property

        Public Property MaxMinutes As Long
            Get
                Return CLng(m_oBoxes(1).Maximum)
            End Get
            Set(value As Long)
                m_oBoxes(1).Maximum = Math.Max(0, value)
            End Set
        End Property

        Public Property MaxSeconds As Decimal
            Get
                Return m_oBoxes(2).Maximum
            End Get
            Set(value As Decimal)
                m_oBoxes(2).Maximum = Math.Max(0, value)
            End Set
        End Property

        ''' <summary>The boxes' time; without an hours box all whole minutes go to the minutes box.</summary>
        Public Property Time As TimeSpan
            Get
                Return TimeSpan.FromHours(If(HasHours(), m_oBoxes(0).Value, 0)) + TimeSpan.FromMinutes(m_oBoxes(1).Value) +
                    TimeSpan.FromSeconds(m_oBoxes(2).Value)
            End Get
            Set(value As TimeSpan)
                If HasHours() Then
                    SetBox(0, Math.Floor(value.TotalHours))
                    SetBox(1, value.Minutes)
                Else
                    SetBox(1, Math.Floor(value.TotalMinutes))
                End If
                SetBox(2, value.Seconds)
            End Set
        End Property

        Private Function HasHours() As Boolean
            Return m_oBoxes(0).Maximum > 0
        End Function

        Private Sub SetBox(i As Integer, dValue As Double)
            With m_oBoxes(i)
                .Value = Math.Max(.Minimum, Math.Min(.Maximum, CDec(dValue)))
            End With
        End Sub

        Protected Overrides Sub OnResize(e As EventArgs)
            MyBase.OnResize(e)
            ArrangeBoxes()
        End Sub

        Private Sub ArrangeBoxes()
            If m_oBoxes Is Nothing Then Return ' called by the base constructor before the fields exist
            Dim x = CInt(m_lLabelWidth)
            m_oLabel.SetBounds(0, 0, x, Height)
            m_oBoxes(0).Visible = HasHours()
            For i = 0 To 2
                If i = 0 AndAlso Not HasHours() Then Continue For
                m_oBoxes(i).SetBounds(x, 0, CInt(m_lBoxWidths(i)), 0, BoundsSpecified.Location Or BoundsSpecified.Width)
                x += CInt(m_lBoxWidths(i)) + 2
            Next
        End Sub

        ''' <summary>
        ''' A NumericUpDown that works around two faults of Mono's own:
        ''' - UpdateEditText marks the text that it sets so that its TextChanged is not taken as typing, but keeps the
        '''   mark when the text stays the same. The user's next keystroke then only cleared the mark, so Value kept the
        '''   old number. The mark is cleared once the box has set its text.
        ''' - A click exactly at the end of the text puts the caret one place past it, and typing or Backspace there
        '''   throws in Mono's TextBox; a double or triple click there throws at once. After a click the selection is kept
        '''   within the text, and a press on the focused box within the double-click time of the last one that reached the
        '''   TextBox selects the whole number (as Mono's double-click would) without reaching it.
        ''' </summary>
        Private Class NumberBox
            Inherits NumericUpDown
            Implements IMessageFilter
            Private ReadOnly m_oText As TextBox = Controls.OfType(Of TextBox)().First()
            Private m_dLastPress As Date

            Public Sub New()
                Application.AddMessageFilter(Me)
                AddHandler m_oText.MouseUp,
                    Sub()
                        If m_oText.SelectionStart + m_oText.SelectionLength > m_oText.TextLength Then
                            Dim iStart = Math.Min(m_oText.SelectionStart, m_oText.TextLength)
                            m_oText.Select(iStart, m_oText.TextLength - iStart)
                        End If
                    End Sub
            End Sub

            Private Function PreFilterMessage(ByRef m As Message) As Boolean Implements IMessageFilter.PreFilterMessage
                Const WM_LBUTTONDOWN = &H201, WM_LBUTTONDBLCLK = &H203
                If (m.Msg <> WM_LBUTTONDOWN AndAlso m.Msg <> WM_LBUTTONDBLCLK) OrElse Not m_oText.IsHandleCreated OrElse
                    m.HWnd <> m_oText.Handle Then Return False
                If m_oText.Focused AndAlso (Date.Now - m_dLastPress).TotalMilliseconds <= SystemInformation.DoubleClickTime Then
                    m_oText.SelectAll()
                    Return True
                End If
                m_dLastPress = Date.Now
                Return False
            End Function

            Protected Overrides Sub Dispose(disposing As Boolean)
                Application.RemoveMessageFilter(Me)
                MyBase.Dispose(disposing)
            End Sub

            Protected Overrides Sub UpdateEditText()
                MyBase.UpdateEditText()
                ChangingText = False
            End Sub
        End Class
    End Class
End Namespace

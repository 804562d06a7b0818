' Starts the program as its start does and works its windows as a user does.
Friend Module Program
    ''' <summary>
    ''' Shows the scoreboard's default instance, whose Load shows the controller; bFresh first
    ''' removes every stored option and window state.
    ''' </summary>
    Friend Function Start(Optional ByVal bFresh As Boolean = True) As frmScoreboard
        If bFresh Then
            Try
                DeleteSetting(cAppName)
            Catch ex As ArgumentException
            End Try
        End If
        App.Forms.frmScoreboard.Show()
        Return App.Forms.frmScoreboard
    End Function

    Friend ReadOnly Property Controller As frmController
        Get
            Return App.Forms.frmController
        End Get
    End Property

    Private Sub Raise(ByVal oControl As Control, ByVal sMethod As String, ByVal e As Object)
        Dim oMethod = GetType(Control).GetMethod(sMethod, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        Try
            oMethod.Invoke(oControl, New Object() {e})
        Catch ex As Reflection.TargetInvocationException
            Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(ex.InnerException).Throw()
        End Try
    End Sub

    ''' <summary>
    ''' A mouse press on oControl at (x, y).
    ''' </summary>
    Friend Sub MouseDown(ByVal oControl As Control, Optional ByVal x As Integer = 1, Optional ByVal y As Integer = 1)
        Raise(oControl, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, x, y, 0))
    End Sub

    ''' <summary>
    ''' A left press and release on oControl at (x, y) as the message loop hands them on: the press to the message
    ''' filters first.
    ''' </summary>
    Friend Sub Press(ByVal oControl As Control, ByVal x As Integer, ByVal y As Integer)
        Dim pPoint = New IntPtr(y << 16 Or x)
        Dim mDown = Message.Create(oControl.Handle, &H201, New IntPtr(1), pPoint)
        If Not Application.FilterMessage(mDown) Then Raise(oControl, "WndProc", mDown)
        Raise(oControl, "WndProc", Message.Create(oControl.Handle, &H202, IntPtr.Zero, pPoint))
    End Sub

    Friend Sub MouseUp(ByVal oControl As Control)
        Raise(oControl, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))
    End Sub

    ''' <summary>
    ''' A click on a control; on a shape, a click on its container at the shape's centre.
    ''' </summary>
    Friend Sub ClickOn(ByVal oTarget As Object)
        Dim oShape = TryCast(oTarget, Microsoft.VisualBasic.PowerPacks.Shape)
        If oShape Is Nothing Then
            MouseDown(oTarget)
            MouseUp(oTarget)
            Raise(oTarget, "OnClick", EventArgs.Empty)
        Else
            Dim ptCentre = Point.Add(oShape.Location, New Size(oShape.Size.Width \ 2, oShape.Size.Height \ 2))
            MouseDown(oShape.Parent, ptCentre.X, ptCentre.Y)
            Raise(oShape.Parent, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, ptCentre.X, ptCentre.Y, 0))
        End If
        UIThread.Pump(50)
    End Sub

    Friend Sub KeyDown(ByVal oForm As Form, ByVal eKey As Keys)
        Raise(oForm, "OnKeyDown", New KeyEventArgs(eKey))
    End Sub

    Friend Sub KeyUp(ByVal oForm As Form, ByVal eKey As Keys)
        Raise(oForm, "OnKeyUp", New KeyEventArgs(eKey))
    End Sub

    ''' <summary>
    ''' The text box of a time input's box iBox (0 hours, 1 minutes, 2 seconds).
    ''' </summary>
    Friend Function TimeBox(ByVal tsInput As MD.Options.TimeSelect, ByVal iBox As Integer) As TextBox
        Return tsInput.Controls.OfType(Of NumericUpDown)()(iBox).Controls.OfType(Of TextBox)().First()
    End Function

    ''' <summary>
    ''' A key message to oControl as the keyboard sends it: WM_KEYDOWN (&amp;H100) with a key code,
    ''' WM_CHAR (&amp;H102) with a character.
    ''' </summary>
    Friend Sub SendKey(ByVal oControl As Control, ByVal iMsg As Integer, ByVal iKey As Integer)
        Raise(oControl, "WndProc", Message.Create(oControl.Handle, iMsg, New IntPtr(iKey), IntPtr.Zero))
    End Sub

    ''' <summary>
    ''' Types sText over the whole text of oText, as after Shift+Home.
    ''' </summary>
    Friend Sub TypeOver(ByVal oText As TextBox, ByVal sText As String)
        oText.SelectAll()
        For Each c As Char In sText
            SendKey(oText, &H102, AscW(c))
        Next
    End Sub

    Friend Function Lit(ByVal oLamp As Microsoft.VisualBasic.PowerPacks.OvalShape) As Boolean
        Return oLamp.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
    End Function
End Module

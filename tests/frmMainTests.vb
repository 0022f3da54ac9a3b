' Drives frmMain as the program does: created, shown, and clicked, with the dictionary written in a
' fresh temporary folder made the current directory.
Public Class frmMainTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance of this class for each test, so every test gets its own form,
    ''' folder and cursor start, and Dispose runs after the test.
    ''' </summary>
    Private ReadOnly frm As frmMain
    ''' <summary>
    ''' Read once at construction and used by the tests to work out where the form's Top should be.
    ''' </summary>
    Private ReadOnly screenBottom As Integer = Screen.PrimaryScreen.Bounds.Bottom

    Public Sub New()
        ' A random folder under the temp path, made current, means the relative
        ' "LordaraDictionary.txt" is created there, so no test sees another test's dictionary.
        Dim folder = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        Directory.SetCurrentDirectory(folder)
        ' The cursor goes to the screen's top-left corner, away from the bottom-right form, so no
        ' hover clears a placeholder before a test reads it.
        Cursor.Position = Drawing.Point.Empty
        frm = New frmMain()
        frm.Show()
        Settle()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        frm.Dispose()
    End Sub

    <Fact>
    Public Sub StartsDockedAtBottomRightWithPlaceholdersTooltipsAndTrayIcon()
        ' Docked means the right edge is flush with the screen's right edge and the top sits 62
        ' pixels above the screen's bottom.
        Assert.Equal(Screen.PrimaryScreen.Bounds.Right - frm.Width, frm.Left)
        Assert.Equal(screenBottom - 62, frm.Top)
        Assert.Equal("Word to be added", frm.txtInput.Text)
        Assert.Equal("Description of word to be added", frm.txtDescription.Text)
        Assert.Equal("Add word and description", frm.ToolTip1.GetToolTip(frm.btnUpdate))
        Assert.Equal("Show dictionary", frm.ToolTip1.GetToolTip(frm.btnSeeFile))
        Assert.Equal("Hide dictionary", frm.ToolTip1.GetToolTip(frm.btnHideFile))
        Assert.Equal("See through window", frm.ToolTip1.GetToolTip(frm.btnDim))
        Assert.Equal("Full window", frm.ToolTip1.GetToolTip(frm.btnUnDim))
        Assert.Equal("Minimize", frm.ToolTip1.GetToolTip(frm.btnHide))
        Assert.Equal("Close", frm.ToolTip1.GetToolTip(frm.btnExit))
        Assert.Equal("SD", frm.NotifyIcon1.Text)
        Assert.True(frm.NotifyIcon1.Visible)
    End Sub

    ' Lets the X server and the window manager answer before the form is read.
    Private Sub Settle()
        ' Twenty sleeps of 25 ms give about half a second, with queued messages pumped after each
        ' sleep.
        For i = 1 To 20
            Threading.Thread.Sleep(25)
            Application.DoEvents()
        Next
    End Sub

    Private Sub AddWord(word As String, description As String)
        frm.txtInput.Text = word
        frm.txtDescription.Text = description
        ' PerformClick runs the button's Click handler synchronously, so the file is written
        ' before this returns.
        frm.btnUpdate.PerformClick()
    End Sub

    <Fact>
    Public Sub AddAppendsWordAndDescriptionButNotAnEmptyWord()
        Assert.Same(frm.btnUpdate, frm.AcceptButton)
        AddWord("", "nothing")
        ' An empty word writes nothing, so the dictionary file is not even created.
        Assert.False(File.Exists("LordaraDictionary.txt"))
        AddWord("alpha", "first")
        AddWord("beta", "second")
        ' Each entry is written as "word - description" followed by a blank line, so two adds give
        ' four lines.
        Assert.Equal({"alpha - first", "", "beta - second", ""}, File.ReadAllLines("LordaraDictionary.txt"))
    End Sub

    <Fact>
    Public Sub SeeFileSlidesUpAndShowsTheDictionaryAndHideFileSlidesBack()
        AddWord("alpha", "first")
        frm.btnSeeFile.PerformClick()
        ' The form rises by its full height plus 30. For example, a 300-pixel-high form gets Top =
        ' bottom - 330.
        Assert.Equal(screenBottom - (frm.Height + 30), frm.Top)
        ' Child index 0 is the front of the z-order, so the hide button is now the one in front.
        Assert.Equal(0, frm.Controls.GetChildIndex(frm.btnHideFile))
        Assert.Equal("Dictionary:" + vbCrLf + vbCrLf + File.ReadAllText("LordaraDictionary.txt"), frm.txtOutput.Text)

        frm.btnHideFile.PerformClick()
        Assert.Equal(screenBottom - 62, frm.Top)
        Assert.Equal(0, frm.Controls.GetChildIndex(frm.btnSeeFile))
    End Sub

    <Fact>
    Public Sub SeeFileWithoutDictionaryLeavesOutputAsItWas()
        frm.txtOutput.Text = "as it was"
        ' With no dictionary file, the form still slides up but the output text is untouched.
        frm.btnSeeFile.PerformClick()
        Assert.Equal(screenBottom - (frm.Height + 30), frm.Top)
        Assert.Equal("as it was", frm.txtOutput.Text)
    End Sub

    <Fact>
    Public Sub DimAndUnDimSwapOpacityAndButtons()
        frm.btnDim.PerformClick()
        Assert.Equal(0.5, frm.Opacity)
        Assert.Equal(0, frm.Controls.GetChildIndex(frm.btnUnDim))
        frm.btnUnDim.PerformClick()
        Assert.Equal(1.0, frm.Opacity)
        Assert.Equal(0, frm.Controls.GetChildIndex(frm.btnDim))
    End Sub

    <Fact>
    Public Sub HideMinimizesIntoTheTaskbar()
        frm.btnHide.PerformClick()
        ' Settle lets the minimize reach the window manager before the state is read.
        Settle()
        Assert.True(frm.ShowInTaskbar)
        Assert.Equal(FormWindowState.Minimized, frm.WindowState)
    End Sub

    <Fact>
    Public Sub ExitClosesTheWindow()
        frm.btnExit.PerformClick()
        Assert.True(frm.IsDisposed)
    End Sub

    <Fact>
    Public Sub TrayIconMouseDownActivatesTheWindow()
        Dim other As New Form()
        other.Show()
        other.Activate()
        Settle()
        ' This precondition keeps the test from passing only because the form was already active.
        Assert.NotSame(frm, Form.ActiveForm)
        ' The event cannot be raised through a public member, so the non-public OnMouseDown is
        ' invoked by reflection with a single left click at 0,0.
        GetType(NotifyIcon).GetMethod("OnMouseDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm.NotifyIcon1, {New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)})
        Settle()
        Assert.Same(frm, Form.ActiveForm)
        other.Dispose()
    End Sub

    <Fact>
    Public Sub HoverClearsThePlaceholdersButKeepsWhatIsTyped()
        For Each box In {frm.txtInput, frm.txtDescription}
            ' Point 4,4 inside the box is turned into screen coordinates, and the real cursor is
            ' moved there so the hover handler fires.
            Cursor.Position = box.PointToScreen(New Drawing.Point(4, 4))
            Settle()
            Assert.Equal("", box.Text)
            box.Text = "typed"
            ' The cursor leaves and comes back so that a second hover happens on text that is no
            ' longer the placeholder.
            Cursor.Position = Drawing.Point.Empty
            Settle()
            Cursor.Position = box.PointToScreen(New Drawing.Point(4, 4))
            Settle()
            Assert.Equal("typed", box.Text)
        Next
    End Sub
End Class

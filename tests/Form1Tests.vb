<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

'The four buttons' jobs, through Form1 as the program makes it.
Public Class Form1Tests
    ''' <summary>
    ''' Every field starts fresh per test, since xUnit makes a new instance for each one; Box is the
    ''' text box inside the theme that all four buttons read and write.
    ''' </summary>
    Private ReadOnly Form As New Form1
    Private ReadOnly Box As Control = Form.Controls("ReactorTheme1").Controls("TextBox1")
    ''' <summary>
    ''' Every dialog the timer sees without an editable combo box lands here, so the tests can count
    ''' message boxes.
    ''' </summary>
    Private ReadOnly Messages As New List(Of Form)
    ''' <summary>
    ''' A unique temp file name keeps the save and load tests apart from any existing file.
    ''' </summary>
    Private ReadOnly Path As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".txt")

    'Raises the button's Click; a timer answers the modal dialogs it opens: a file dialog gets
    'fileName typed and accepted, or is cancelled when that is Nothing; a message box is kept and closed.
    Private Sub Click(ByVal button As String, Optional ByVal fileName As String = Nothing)
        ' A Forms timer ticks through the message loop, so it still fires while the click's modal
        ' dialog runs its own loop.
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   ' The open forms are copied first because closing a dialog
                                   ' changes the collection being walked.
                                   For Each dialog As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                       If dialog Is Form Then Continue For
                                       ' An editable combo box anywhere in the dialog marks it as
                                       ' a file dialog, whose name box gets fileName.
                                       Dim name = Descendants(dialog).OfType(Of ComboBox).FirstOrDefault(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
                                       If name Is Nothing Then Messages.Add(dialog)
                                       If name Is Nothing OrElse fileName Is Nothing Then
                                           dialog.Close()
                                       Else
                                           name.Text = fileName
                                           dialog.AcceptButton.PerformClick()
                                       End If
                                   Next
                               End Sub
        timer.Start()
        ' Raise runs the click handler synchronously, so this returns only after every dialog it
        ' opened is closed.
        Raise(Form.Controls("ReactorTheme1").Controls(button), "OnClick", EventArgs.Empty)
        timer.Dispose()
    End Sub

    Private Shared Function Descendants(ByVal parent As Control) As IEnumerable(Of Control)
        ' Yields each control before its own children, depth first, so nested controls are found
        ' at any depth.
        Return parent.Controls.Cast(Of Control).SelectMany(Function(c) {c}.Concat(Descendants(c)))
    End Function

    <Fact>
    Public Sub EncryptGivesBase64OfUtf8Bytes()
        Box.Text = "Hi é"
        Click("ReactorButton1")
        ' "Hi é" is five UTF-8 bytes because é takes two, and Base64 turns five bytes into eight
        ' characters ending in one pad.
        Assert.Equal("SGkgw6k=", Box.Text)
    End Sub

    <Fact>
    Public Sub DecryptGivesUtf8Text()
        Box.Text = "SGkgw6k="
        Click("ReactorButton2")
        Assert.Equal("Hi é", Box.Text)
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub DecryptOfTextThatIsNotBase64ShowsTheErrorAndKeepsTheText()
        Box.Text = "not base64!"
        Click("ReactorButton2")
        Assert.Equal("not base64!", Box.Text)
        ' The failed decode shows exactly one message box, and the text is left as typed.
        Assert.Single(Messages)
    End Sub

    <Fact>
    Public Sub SaveWritesTheTextToTheChosenFile()
        Box.Text = "saved text"
        Click("ReactorButton4", Path)
        Assert.Equal("saved text", IO.File.ReadAllText(Path))
        ' Saving opens one message box besides the file dialog, which is not counted.
        Assert.Single(Messages)
        IO.File.Delete(Path)
    End Sub

    <Fact>
    Public Sub LoadFillsTheTextFromTheChosenFile()
        IO.File.WriteAllText(Path, "loaded text")
        Click("ReactorButton3", Path)
        Assert.Equal("loaded text", Box.Text)
        IO.File.Delete(Path)
    End Sub

    <Fact>
    Public Sub CancelledLoadLeavesTheText()
        Box.Text = "kept"
        ' With no file name the timer cancels the file dialog, so nothing is read and no message
        ' box appears.
        Click("ReactorButton3")
        Assert.Equal("kept", Box.Text)
        Assert.Empty(Messages)
    End Sub
End Class

Friend Module Handlers
    'Calls the control's protected handler, as the form does when the event comes in.
    Sub Raise(ByVal target As Control, ByVal handler As String, ByVal e As EventArgs)
        ' The handlers are protected on Control, so they are found through reflection; Invoke
        ' still reaches the theme's overrides.
        GetType(Control).GetMethod(handler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(target, {e})
    End Sub
End Module

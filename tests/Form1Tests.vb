''' <summary>
''' Tests drive a password-generator window through its controls and menu items, then check output
''' text, control states and dialog text. xUnit creates a new instance for each test, so every test
''' gets its own form: the constructor shows it and Dispose frees it. Generate clicks the generate
''' button and reads the output box. AssertDrawnFrom checks the length and the allowed characters.
''' DialogText captures a message box's text while the action that opened it is still blocked.
''' </summary>
Public Class Form1Tests
    Implements IDisposable

    Private ReadOnly form As New Form1()

    Public Sub New()
        form.Show()
        ' Pumping messages once after Show lets the form finish loading, so the tests start from
        ' its initial state, such as a slider length of 2.
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
    End Sub

    ' Runs action, closes the message box that it opens and returns the box's text (Mono's
    ' MessageBoxForm keeps it in msgbox_text).
    Private Function DialogText(ByVal action As Action) As String
        Dim text As String = Nothing
        ' The timer ticks through the message loop that the modal box keeps running, so Tick fires
        ' while action is still blocked inside the box and polls every 100 ms.
        Dim timer As New Timer() With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   For Each open As Form In Application.OpenForms
                                       ' The first open form that is not the test form is taken to
                                       ' be the message box.
                                       If open IsNot form Then
                                           text = CStr(open.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(open))
                                           open.Close()
                                           Exit For
                                       End If
                                   Next
                               End Sub
        timer.Start()
        action()
        ' Disposing stops the timer so it cannot close windows in later steps; text stays Nothing
        ' if no box opened.
        timer.Dispose()
        Return text
    End Function

    Private Function Generate() As String
        form.CMD_PASSWORD.PerformClick()
        Return form.PW_OUTPUT.Text
    End Function

    Private Shared Sub AssertDrawnFrom(ByVal characters As String, ByVal length As Integer, ByVal password As String)
        Assert.Equal(length, password.Length)
        ' Each character becomes a one-character string, so Contains is a substring test against
        ' the allowed set.
        Assert.All(password, Sub(c) Assert.Contains(CStr(c), characters))
    End Sub

    <Fact>
    Public Sub StartShowsWindowWithIconAndLength()
        Assert.True(form.Visible)
        Assert.NotNull(form.Icon)
        Assert.Equal("Password Lenth: 2", form.LB_SD_OUT.Text)
    End Sub

    <Fact>
    Public Sub GenerateDrawsFromCheckedGroupsOnly()
        form.CB_UPER.Checked = True
        form.CB_NUMBER.Checked = True
        form.TB_NUMBER.Value = 30
        ' With uppercase and digits checked and length 30, every character must come from those 36
        ' symbols.
        AssertDrawnFrom("ABCDEFGHIJKLMNOPQRSTUVWXYZ0123456789", 30, Generate())

        form.CB_UPER.Checked = False
        form.CB_NUMBER.Checked = False
        form.CB_LOWER.Checked = True
        form.CB_Special.Checked = True
        AssertDrawnFrom("abcdefghijklmnopqrstuvwxyz!@#$%^&*", 30, Generate())
    End Sub

    <Fact>
    Public Sub NonePickedAsksForAnOption()
        Assert.Equal("you must pick one of the Options.", DialogText(Sub() Generate()))
        ' The refused request leaves the output box empty.
        Assert.Equal("", form.PW_OUTPUT.Text)
    End Sub

    <Fact>
    Public Sub CustomReplacesLetterAndDigitGroups()
        form.CB_UPER.Checked = True
        form.CB_custom.Checked = True
        Assert.True(form.TXT_CUSTOM.Enabled)
        For Each group As CheckBox In {form.CB_UPER, form.CB_LOWER, form.CB_NUMBER}
            Assert.False(group.Enabled)
            Assert.False(group.Checked)
        Next
        ' Custom mode with empty custom text gives an empty password.
        Assert.Equal("", Generate())

        form.TXT_CUSTOM.Text = "xy"
        form.TB_NUMBER.Value = 10
        AssertDrawnFrom("xy", 10, Generate())

        form.CB_custom.Checked = False
        Assert.Equal("", form.TXT_CUSTOM.Text)
        Assert.False(form.TXT_CUSTOM.Enabled)
        Assert.True(form.CB_UPER.Enabled And form.CB_LOWER.Enabled And form.CB_NUMBER.Enabled)
    End Sub

    <Fact>
    Public Sub SliderMoveUpdatesLength()
        ' A key press on the track bar moves it and raises Scroll, as the mouse does.
        GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(form.TB_NUMBER, {New KeyEventArgs(Keys.Right)})
        ' One Right step from the starting value 2 gives 3, and the label follows.
        Assert.Equal(3, form.TB_NUMBER.Value)
        Assert.Equal("Password Lenth: 3", form.LB_SD_OUT.Text)
    End Sub

    <Fact>
    Public Sub OptionsMenuTogglesItsCheckbox()
        Dim pairs = {Tuple.Create(form.MU_CB_UPER, form.CB_UPER), Tuple.Create(form.MU_CB_lower, form.CB_LOWER),
                     Tuple.Create(form.MU_CB_number, form.CB_NUMBER), Tuple.Create(form.MenuItem6, form.CB_Special),
                     Tuple.Create(form.MU_CB_custom, form.CB_custom)}
        For Each pair In pairs
            pair.Item1.PerformClick()
            Assert.True(pair.Item2.Checked, pair.Item1.Text)
            Assert.True(pair.Item1.Checked, pair.Item1.Text)
            pair.Item1.PerformClick()
            Assert.False(pair.Item2.Checked, pair.Item1.Text)
            Assert.False(pair.Item1.Checked, pair.Item1.Text)
            ' Checking the box directly must also check its menu item, and clearing it again keeps
            ' each pair independent.
            pair.Item2.Checked = True
            Assert.True(pair.Item1.Checked, pair.Item1.Text)
            pair.Item2.Checked = False
        Next

        form.MenuItem6.PerformClick()
        ' Only the special group is checked and the length is still the default 2, so the result
        ' is two symbols.
        AssertDrawnFrom("!@#$%^&*", 2, Generate())
    End Sub

    <Fact>
    Public Sub HelpExplainsTheWindow()
        Assert.Contains("Generator Pasword", DialogText(Sub() form.MenuItem5.PerformClick()))
    End Sub

    <Fact>
    Public Sub FileExitClosesTheWindow()
        form.MenuItem2.PerformClick()
        ' Closing a form that was opened with Show disposes it, which is what this assertion
        ' observes.
        Assert.True(form.IsDisposed)
    End Sub
End Class

''' <summary>
''' Works Form1 through its own controls, as a user would, and reads what the window shows.
''' </summary>
Public Class Form1Tests
    Implements IDisposable

    Private ReadOnly form As New Form1()

    Public Sub New()
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Close()
    End Sub

    ''' <summary>
    ''' Runs a step and returns the caption and text of the message box that it opens, which is
    ''' closed, or "" when it opens none. Mono's message box keeps its text in msgbox_text.
    ''' </summary>
    Private Function Box(ByVal stepToRun As Action) As String
        Dim seen As String = ""
        ' Windows Forms timer ticks are handled by the message loop, so they run inside the modal
        ' loop of a box that stepToRun opens; closing that box lets stepToRun return, and if no
        ' box opens no tick is handled and seen stays "".
        Dim timer As New Timer()
        AddHandler timer.Tick, Sub()
                                   For Each open As Form In Application.OpenForms
                                       If open.GetType().Name = "MessageBoxForm" Then
                                           ' Caption and text are joined with ": ", giving results
                                           ' such as "Hex Converter: Make sure your value is
                                           ' positive.".
                                           seen = open.Text & ": " & open.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(open)
                                           open.Close()
                                           Exit For
                                       End If
                                   Next
                               End Sub
        ' The timer checks every 50 ms for an open box.
        timer.Interval = 50
        timer.Start()
        stepToRun()
        ' Disposing stops the timer, so it cannot close a box opened by a later step.
        timer.Dispose()
        Return seen
    End Function

    ''' <summary>
    ''' hmtR, hmtG and hmtB are expected to show each channel as a fraction of 255, so 255 shows
    ''' "1".
    ''' </summary>
    Private Sub AssertShows(ByVal hex As String, ByVal r As Integer, ByVal g As Integer, ByVal b As Integer)
        Assert.Equal(hex, form.txtRGBHex.Text)
        Assert.Equal(CStr(r / 255.0), form.hmtR.Text)
        Assert.Equal(CStr(g / 255.0), form.hmtG.Text)
        Assert.Equal(CStr(b / 255.0), form.hmtB.Text)
        ' ARGB integers are compared because Color equality also weighs a color's name and
        ' known-color state, not just its channels.
        Assert.Equal(Color.FromArgb(r, g, b).ToArgb(), form.PictureBox1.BackColor.ToArgb())
    End Sub

    <Fact>
    Public Sub StartShowsTheDesignerValues()
        ' The designer values are 40, 150 and 255, which give 0x28, 0x96 and 0xFF.
        AssertShows("28 96 FF", 40, 150, 255)
    End Sub

    <Fact>
    Public Sub EachTypedValueRecomputes()
        ' A channel below 16 keeps a leading zero, so 5 gives "05" and 16 gives "10".
        form.txtR.Text = "5"
        AssertShows("05 96 FF", 5, 150, 255)
        form.txtG.Text = "0"
        form.txtB.Text = "16"
        AssertShows("05 00 10", 5, 0, 16)
    End Sub

    <Fact>
    Public Sub SliderSetsPositionTimes24()
        ' Setting Value raises no Scroll event, so OnScroll is invoked to act like a drag;
        ' position 5 times 24 gives 120.
        form.TBgreen.Value = 5
        GetType(TrackBar).GetMethod("OnScroll", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form.TBgreen, {EventArgs.Empty})
        Assert.Equal("120", form.txtG.Text)
        AssertShows("28 78 FF", 40, 120, 255)
    End Sub

    <Fact>
    Public Sub SwapEndianWritesBlueFirst()
        ' When checked, the hex shows blue first and red last.
        form.CheckBox1.Checked = True
        Assert.Equal("FF 96 28", form.txtRGBHex.Text)
        form.CheckBox1.Checked = False
        Assert.Equal("28 96 FF", form.txtRGBHex.Text)
    End Sub

    <Fact>
    Public Sub CopyPutsTheDigitsOnTheClipboard()
        form.txtR.Text = "5"
        ' The copied value drops the spaces that txtRGBHex shows.
        Assert.Equal("Hex Converter: The hex value (0596FF) has been copied to your clipboard", Box(AddressOf form.btnCopy.PerformClick))
        Assert.Equal("0596FF", Clipboard.GetText())
        form.CheckBox1.Checked = True
        Box(AddressOf form.btnCopy.PerformClick)
        Assert.Equal("FF9605", Clipboard.GetText())
        ' Clearing txtG opens its own error box, which Box closes so that the copy can run.
        Box(Sub() form.txtG.Text = "")
        Assert.Equal("RGBHCv2: Make sure all of your values are integers from 0 - 255.", Box(AddressOf form.btnCopy.PerformClick))
    End Sub

    <Fact>
    Public Sub ConvertWritesHexFromButtonAndEnter()
        form.txtConv.Text = "10"
        form.btnConvert.PerformClick()
        Assert.Equal("0A", form.txtHex.Text)
        form.txtConv.Text = "300"
        ' ProcessDialogKey with Enter stands in for pressing Enter in the converter, and 300 gives
        ' 0x12C.
        GetType(Form).GetMethod("ProcessDialogKey", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form, {Keys.Enter})
        Assert.Equal("12C", form.txtHex.Text)
    End Sub

    <Fact>
    Public Sub StayOnTopSetsTopMost()
        ' CheckBox2 sets TopMost on the form and clears it again.
        form.CheckBox2.Checked = True
        Assert.True(form.TopMost)
        form.CheckBox2.Checked = False
        Assert.False(form.TopMost)
    End Sub

    <Fact>
    Public Sub HelpButtonAndF1ShowTheHelpBox()
        Assert.StartsWith("RGB Hex converter: Drag the sliders", Box(AddressOf form.Button2.PerformClick))
        ' F1 raises HelpRequested on the focused control.
        Dim f1 As Action = Sub() GetType(Control).GetMethod("OnHelpRequested", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form.txtG, {New HelpEventArgs(Point.Empty)})
        Assert.StartsWith("RGB Hex converter: Drag the sliders", Box(f1))
    End Sub

    <Fact>
    Public Sub AboutShowsTheAboutBox()
        Assert.StartsWith("RGB Hex converter: Created by", Box(AddressOf form.Button1.PerformClick))
    End Sub

    <Theory>
    <InlineData("txtG", "256", "Conversion Error: Make sure your RGB values are from 0 to 255")>
    <InlineData("txtB", "-1", "Conversion Error: Make sure your RGB values are from 0 to 255")>
    <InlineData("txtG", "", "Conversion Error: Make sure your values are numbers")>
    Public Sub BadRgbValueShowsItsMessageAndKeepsTheHex(ByVal boxName As String, ByVal text As String, ByVal message As String)
        ' Controls(boxName) finds the text box by its Name among the form's direct children.
        Assert.Equal(message, Box(Sub() form.Controls(boxName).Text = text))
        ' A rejected value leaves the hex at its designer value.
        Assert.Equal("28 96 FF", form.txtRGBHex.Text)
    End Sub

    <Theory>
    <InlineData("abc", "Hex Converter: Make sure your value is an actual number.")>
    <InlineData("-5", "Hex Converter: Make sure your value is positive.")>
    <InlineData("123456789", "Hex Converter: Make sure your value is less than nine digits.")>
    Public Sub BadConverterValueShowsItsMessageAndKeepsTheResult(ByVal text As String, ByVal message As String)
        form.txtConv.Text = text
        Assert.Equal(message, Box(AddressOf form.btnConvert.PerformClick))
        ' A rejected input leaves txtHex at its starting "FF".
        Assert.Equal("FF", form.txtHex.Text)
    End Sub
End Class

''' <summary>
''' The form's jobs, each through Form1 as the program makes it: fields typed, its own buttons
''' clicked. The stand-in keeps its modules for the whole run, so each test takes its own port.
''' </summary>
Public Class Form1Tests

    ''' <summary>Form1 shown, with the COM port picked.</summary>
    Private Shared Function Start(ByVal port As String) As Form1
        ' Show is called so the controls are visible; PerformClick raises Click only on a button
        ' that can be selected.
        Dim form As New Form1()
        form.Show()
        Part(form, "cmbPort").Text = port
        Return form
    End Function

    ''' <summary>
    ''' Searches nested containers too and takes the first match, so a name not on the form throws
    ''' instead of giving Nothing.
    ''' </summary>
    Private Shared Function Part(ByVal form As Form, ByVal name As String) As Object
        Return form.Controls.Find(name, True)(0)
    End Function

    ''' <summary>Clicks the button and gives the text of the message box it shows, closed at once, or Nothing.</summary>
    Private Shared Function Click(ByVal form As Form, ByVal button As String) As String
        Dim shown As String = Nothing
        ' PerformClick does not return while a modal message box is open, so this timer, ticking
        ' on the UI thread inside the box's message loop, finds and closes the box; without it the
        ' test would hang.
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                For Each open As Form In Application.OpenForms
                    If open.GetType().Name = "MessageBoxForm" Then
                        ' The box shows no public way to get its text, so it is read by reflection
                        ' from a non-public field of the framework's box form.
                        shown = open.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(open)
                        open.Close()
                        Exit For
                    End If
                Next
            End Sub
        timer.Start()
        Part(form, button).PerformClick()
        ' Disposed once the click returns, so a later tick cannot close a box shown by another
        ' click.
        timer.Dispose()
        Return shown
    End Function

    <Fact>
    Public Sub StartShowsTheNote()
        Using form As New Form1()
            Assert.Equal("7k_dio", form.Text)
            Assert.StartsWith("Open the COM port", Part(form, "textBox2").Text)
        End Using
    End Sub

    <Fact>
    Public Sub OpenAndCloseSwapTheButtonsAndAReadAfterCloseFails()
        Using form = Start("1")
            Click(form, "btnOpen")
            Assert.False(Part(form, "btnOpen").Enabled)
            Assert.True(Part(form, "btnClose").Enabled)
            ' Nothing means the read showed no message box.
            Assert.Null(Click(form, "btnRead"))
            Click(form, "btnClose")
            Assert.True(Part(form, "btnOpen").Enabled)
            Assert.False(Part(form, "btnClose").Enabled)
            ' Close removed the handle from UART.Ports, so ModuleKey fails and sets PortNotOpen.
            Assert.StartsWith("PortNotOpen", Click(form, "btnRead"))
        End Using
    End Sub

    <Fact>
    Public Sub WriteBeforeOpenShowsTheErrorNameAndCode()
        Using form = Start("2")
            Part(form, "txtDOValue").Text = "1"
            ' 0x10003 is ErrCode.PortNotOpen; the error name and the hex code are joined by a line
            ' feed.
            Assert.Equal("PortNotOpen" & ControlChars.Lf & "Error Code: 0x10003", Click(form, "btnWrite"))
        End Using
    End Sub

    <Fact>
    Public Sub WrittenDOIsReadBackCutToTheDIChannels()
        Using form = Start("3")
            Click(form, "btnOpen")
            Part(form, "txtDOValue").Text = "A5"
            Assert.Null(Click(form, "btnWrite"))
            Click(form, "btnRead")
            ' ReadDIO cuts the state to the DI channel count; with the form's default count, 0xA5
            ' (1010 0101) comes back as 5.
            Assert.Equal("5", Part(form, "txtDIValue").Text)
            Part(form, "txtDIChannel").Text = "8"
            Click(form, "btnRead")
            ' With 8 channels the mask is (1 << 8) - 1 = 0xFF, so all of 0xA5 comes back.
            Assert.Equal("A5", Part(form, "txtDIValue").Text)
        End Using
    End Sub

    <Fact>
    Public Sub MFButtonsWriteAndReadTheSameModule()
        Using form = Start("4")
            Click(form, "btnOpen")
            Part(form, "txtDIChannel").Text = "8"
            Part(form, "txtDOValue").Text = "3C"
            ' ReadDIO_MF and WriteDO_MF forward to ReadDIO and WriteDO, so both pairs of buttons
            ' use the same doStates entry.
            Assert.Null(Click(form, "btnWriteMF"))
            Assert.Null(Click(form, "btnReadMF"))
            Assert.Equal("3C", Part(form, "txtDIValue").Text)
            Click(form, "btnRead")
            Assert.Equal("3C", Part(form, "txtDIValue").Text)
        End Using
    End Sub

    <Fact>
    Public Sub EachAddressKeepsItsDOStateAcrossCloseAndReopen()
        Using form = Start("5")
            Click(form, "btnOpen")
            Part(form, "txtDOValue").Text = "7"
            Click(form, "btnWrite")
            ' Close drops only the handle; doStates is keyed by port name and address, so the 7
            ' survives the reopen.
            Click(form, "btnClose")
            Click(form, "btnOpen")
            Click(form, "btnRead")
            Assert.Equal("7", Part(form, "txtDIValue").Text)
            Part(form, "txtAddress").Text = "02"
            Click(form, "btnRead")
            ' Address 02 has no entry, so TryGetValue leaves the state at 0.
            Assert.Equal("0", Part(form, "txtDIValue").Text)
        End Using
    End Sub

    <Fact>
    Public Sub OpenWithNoPortPickedLeavesReadsFailing()
        Using form = Start("")
            ' With no port picked the test expects no handle in UART.Ports, so the read fails as
            ' if the port was never opened.
            Click(form, "btnOpen")
            Assert.StartsWith("PortNotOpen", Click(form, "btnRead"))
        End Using
    End Sub
End Class

''' <summary>
''' Drives the main window as a user would. Each test first writes or clears the stored settings,
''' opens a fresh window, and pumps the message loop so its timer ticks and the window paints. It
''' then checks labels, button states, the icon, the title and progress-bar pixels. Stored totals
''' are in seconds and bells in minutes, so a total of 650 lies between the 10-minute (600 s) and
''' 15-minute (900 s) bells. Closing a window also writes its settings back.
''' </summary>
Public Class MainWindowTests

    <Fact>
    Public Sub StartShowsClockZeroTotalAndResetState()
        StoreSettings(Nothing)
        Dim frm As Form = Open()
        Try
            ' The clock label is a 12-hour time with AM or PM in front and hours 00 to 11, so "PM
            ' 03:07:59" matches and "13:07:59" does not.
            Assert.Matches("^(AM|PM) (0\d|1[01]):[0-5]\d:[0-5]\d$", Ctl(frm, "lblCurrentTime").Text)
            Assert.Equal("00:00:00", Ctl(frm, "lblTotalDuration").Text)
            Assert.True(Ctl(frm, "cmdStart").Enabled And Ctl(frm, "cmdSetting").Enabled)
            Assert.False(Ctl(frm, "cmdStop").Enabled Or Ctl(frm, "cmdReset").Enabled Or Ctl(frm, "cmdSoundStop").Enabled)
            Assert.Same(Field(frm, "mIconNormal"), frm.Icon)
            ' With no stored settings, the title shows bells of 10, 15 and 20 minutes.
            Assert.Equal("TimeKeeper  1st bell 10  2nd bell 15  Finish 20  ", frm.Text)
        Finally
            frm.Close()
        End Try
        ' Sound files that may only be read still load. Root may write a read-only file, so the
        ' file is held open for reading only, which refuses a writer in the same way.
        Using objReader As New IO.FileStream("Bell1st.wav", IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.Read)
            Open().Close()
        End Using
    End Sub

    <Fact>
    Public Sub StopKeepsTheTotalAndStartGoesOnFromIt()
        StoreSettings(Nothing)
        Dim frm As Form = Open()
        Try
            Click(frm, "cmdStart")
            ' Pumping 1200 ms lets at least one whole second pass before Stop.
            Pump(1200)
            Click(frm, "cmdStop")
            Dim strFirst As String = Ctl(frm, "lblTotalDuration").Text
            Assert.Equal("00:00:01", strFirst)
            ' Time pumped while stopped must not be added to the total.
            Pump(1000)
            Assert.Equal(strFirst, Ctl(frm, "lblTotalDuration").Text)
            Click(frm, "cmdStart")
            Pump(1200)
            Click(frm, "cmdStop")
            ' Zero-padded "hh:mm:ss" strings sort like durations, so this accepts two or more
            ' seconds and allows for timer slack.
            Assert.True(String.Compare(Ctl(frm, "lblTotalDuration").Text, "00:00:02") >= 0)
        Finally
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ResetClearsTheTotalAndTheBells()
        ' 650 s is past the 1st bell at 600 s and before the 2nd at 900 s.
        StoreSettings("650")
        Dim frm As Form = Open()
        Try
            Pump(300)
            Assert.Same(Field(frm, "mIconGreen"), frm.Icon)
            Click(frm, "cmdReset")
            Assert.Equal("00:00:00", Ctl(frm, "lblTotalDuration").Text)
            Assert.False(Ctl(frm, "cmdReset").Enabled)
            Assert.True(Ctl(frm, "cmdSetting").Enabled)
            Assert.Same(Field(frm, "mIconNormal"), frm.Icon)
        Finally
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ResizeLaysOutInThirdsAndMinimisedTitleShowsTheTotal()
        StoreSettings("75")
        Dim frm As Form = Open()
        Try
            frm.ClientSize = New Size(400, 300)
            Pump(100)
            Dim intLeft As Integer = 4
            For Each strButton As String In New String() {"cmdStart", "cmdStop", "cmdReset", "cmdSetting"}
                ' Each button fills a 100-pixel slot of the 400-pixel width, inset 4 on each side
                ' (4 + 92 + 4), starting at x 4, 104, 204 and 304.
                Assert.Equal(New Rectangle(intLeft, 87, 92, 27), Ctl(frm, strButton).Bounds)
                intLeft += 100
            Next
            ' The clock font follows the label's height, at 0.65 of it.
            Assert.Equal(CSng(Ctl(frm, "lblCurrentTime").Height * 0.65F), Ctl(frm, "lblCurrentTime").Font.Size)
            Minimise(frm)
            ' Once minimised, the title shows the running total, here 75 s as 00:01:15, instead of
            ' the bell summary.
            Assert.Equal("00:01:15", frm.Text)
        Finally
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ARestoredTotalRingsOnlyTheLatestBellItPassed()
        StoreSettings("650")
        Dim frm As Form = Open()
        Try
            Pump(300)
            Assert.Same(Field(frm, "mIconGreen"), frm.Icon)
            ' With the finish at 1200 s, a quarter of the width is 300 s and 0.52 is 624 s. 624 s
            ' falls between the 1st bell (600 s) and the total (650 s), where the bar is green.
            Assert.Equal(Color.Gray.ToArgb(), BarColourAt(frm, 0.25F))
            Assert.Equal(Color.Green.ToArgb(), BarColourAt(frm, 0.52F))
            ' Passing only the 1st bell leaves the sound-stop button disabled.
            Assert.False(Ctl(frm, "cmdSoundStop").Enabled)
        Finally
            frm.Close()
        End Try
        ' 1300 s is past the 1200 s finish, which shows red and enables sound-stop.
        StoreSettings("1300")
        frm = Open()
        Try
            Pump(300)
            Assert.Same(Field(frm, "mIconRed"), frm.Icon)
            Assert.Equal(Color.Red.ToArgb(), BarColourAt(frm, 0.25F))
            Assert.True(Ctl(frm, "cmdSoundStop").Enabled)
        Finally
            frm.Close()
        End Try
        ' Bells all set to zero ring nothing, and the bar still paints.
        StoreSettings("0", "0", "0", "0")
        frm = Open()
        Try
            Pump(300)
            Assert.Same(Field(frm, "mIconNormal"), frm.Icon)
        Finally
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub SoundStopDisablesItselfAndFocusesStart()
        StoreSettings("1300")
        Dim frm As Form = Open()
        Try
            Pump(300)
            Click(frm, "cmdSoundStop")
            Assert.False(Ctl(frm, "cmdSoundStop").Enabled)
            Assert.True(Ctl(frm, "cmdStart").Focused)
        Finally
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ClosingStoresTheSettingsThatTheNextStartRestores()
        StoreSettings("0", "1", "2", "3")
        Dim frm As Form = Open()
        Click(frm, "cmdStart")
        Pump(1200)
        Click(frm, "cmdStop")
        frm.Close()
        ' The total is stored in whole seconds as a string, so 1.2 s becomes "1".
        Assert.Equal("1", StoredSetting("Duration", "Total"))
        Assert.Equal(New Object() {"1", "2", "3"}, New Object() {StoredSetting("Bell", "1"), StoredSetting("Bell", "2"), StoredSetting("Bell", "3")})
        frm = Open()
        Try
            Assert.Equal("00:00:01", Ctl(frm, "lblTotalDuration").Text)
            ' A non-zero restored total makes Reset available.
            Assert.True(Ctl(frm, "cmdReset").Enabled)
            Assert.Equal("TimeKeeper  1st bell 1  2nd bell 2  Finish 3  ", frm.Text)
        Finally
            frm.Close()
        End Try
        ' 86401 s is one second over a day. The window then opens as after a reset rather than
        ' showing 00:00:01.
        StoreSettings("86401")
        frm = Open()
        Try
            Pump(300)
            Assert.Equal("00:00:00", Ctl(frm, "lblTotalDuration").Text)
            Assert.False(Ctl(frm, "cmdReset").Enabled)
        Finally
            frm.Close()
        End Try
    End Sub

End Class

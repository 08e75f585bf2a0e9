Public Class MainWindowTests

    <Fact>
    Public Sub StartShowsClockZeroTotalAndResetState()
        StoreSettings(Nothing)
        Dim frm As Form = Open()
        Try
            Assert.Matches("^(AM|PM) (0\d|1[01]):[0-5]\d:[0-5]\d$", Ctl(frm, "lblCurrentTime").Text)
            Assert.Equal("00:00:00", Ctl(frm, "lblTotalDuration").Text)
            Assert.True(Ctl(frm, "cmdStart").Enabled And Ctl(frm, "cmdSetting").Enabled)
            Assert.False(Ctl(frm, "cmdStop").Enabled Or Ctl(frm, "cmdReset").Enabled Or Ctl(frm, "cmdSoundStop").Enabled)
            Assert.Same(Field(frm, "mIconNormal"), frm.Icon)
            Assert.Equal("TimeKeeper  1st bell 10  2nd bell 15  Finish 20  ", frm.Text)
        Finally
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub StopKeepsTheTotalAndStartGoesOnFromIt()
        StoreSettings(Nothing)
        Dim frm As Form = Open()
        Try
            Click(frm, "cmdStart")
            Pump(1500)
            Click(frm, "cmdStop")
            Dim strFirst As String = Ctl(frm, "lblTotalDuration").Text
            Assert.Equal("00:00:01", strFirst)
            Pump(1000)
            Assert.Equal(strFirst, Ctl(frm, "lblTotalDuration").Text)
            Click(frm, "cmdStart")
            Pump(1500)
            Click(frm, "cmdStop")
            Assert.True(String.Compare(Ctl(frm, "lblTotalDuration").Text, "00:00:02") >= 0)
        Finally
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ResetClearsTheTotalAndTheBells()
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
                Assert.Equal(New Rectangle(intLeft, 87, 92, 27), Ctl(frm, strButton).Bounds)
                intLeft += 100
            Next
            Assert.Equal(CSng(Ctl(frm, "lblCurrentTime").Height * 0.65F), Ctl(frm, "lblCurrentTime").Font.Size)
            Minimise(frm)
            Assert.Equal("00:01:15", frm.Text)
        Finally
            frm.Close()
        End Try
    End Sub

End Class

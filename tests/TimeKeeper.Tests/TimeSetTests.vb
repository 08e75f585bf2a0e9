''' <summary>
''' Tests the bell-setting dialog opened by cmdSetting. ClickToModal presses the button, then runs
''' each lambda on the topmost open form, one per timer tick, while the modal loop runs. The helpers
''' fill and read the three bell boxes in minutes and read back the window's private bell fields in
''' seconds, so entering 1, 2, 3 is expected as 60, 120, 180. OK with a valid order stores the
''' values and updates the title. Cancel or a rejected entry leaves the stored values as they were.
''' </summary>
Public Class TimeSetTests

    ''' <summary>
    ''' Joins the three boxes with single spaces, giving for instance "10 15 20".
    ''' </summary>
    Private Shared Function BellTexts(ByVal dlg As Form) As String
        Return Ctl(dlg, "txtBell1st").Text & " " & Ctl(dlg, "txtBell2nd").Text & " " & Ctl(dlg, "txtBellFinish").Text
    End Function

    ''' <summary>
    ''' Setting Text directly bypasses the key handling that SendKeys exercises.
    ''' </summary>
    Private Shared Sub EnterBells(ByVal dlg As Form, ByVal str1st As String, ByVal str2nd As String, ByVal strFinish As String)
        Ctl(dlg, "txtBell1st").Text = str1st
        Ctl(dlg, "txtBell2nd").Text = str2nd
        Ctl(dlg, "txtBellFinish").Text = strFinish
    End Sub

    ''' <summary>
    ''' Reads the window's private fields, which hold seconds, not the minutes typed.
    ''' </summary>
    Private Shared Function BellSeconds(ByVal frm As Form) As Integer()
        Return New Integer() {CInt(Field(frm, "mintTime1stBell")), CInt(Field(frm, "mintTime2ndBell")), CInt(Field(frm, "mintTimeFinish"))}
    End Function

    <Fact>
    Public Sub SettingOpensWithTheMinutesAndOkStoresTheNewOnes()
        StoreSettings(Nothing)
        Dim frm As Form = Open()
        Dim strShown As String = Nothing
        Try
            ClickToModal(frm, "cmdSetting", Sub(dlg)
                                                strShown = BellTexts(dlg)
                                                EnterBells(dlg, "1", "2", "3")
                                                ' OK with a valid order closes the dialog; the next
                                                ' assertions check what it stored.
                                                Click(dlg, "cmdOK")
                                            End Sub)
            ' The dialog opens showing the stored bells in minutes.
            Assert.Equal("10 15 20", strShown)
            Assert.Equal(New Integer() {60, 120, 180}, BellSeconds(frm))
            Assert.Equal("TimeKeeper  1st bell 1  2nd bell 2  Finish 3  ", frm.Text)

            ClickToModal(frm, "cmdSetting", Sub(dlg)
                                                strShown = BellTexts(dlg)
                                                EnterBells(dlg, "7", "8", "9")
                                                ' Cancel must discard 7, 8, 9.
                                                Click(dlg, "cmdCancel")
                                            End Sub)
            ' Reopening shows the values last accepted by OK, not those typed before Cancel.
            Assert.Equal("1 2 3", strShown)
            Assert.Equal(New Integer() {60, 120, 180}, BellSeconds(frm))
        Finally
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub AWrongOrderShowsTheInputErrorAndTheDialogStays()
        StoreSettings(Nothing)
        Dim frm As Form = Open()
        Dim strBox As String = Nothing
        Dim strKept As String = Nothing
        Dim strTyped As String = Nothing
        Dim strEmptyBox As String = Nothing
        Try
            ClickToModal(frm, "cmdSetting", Sub(dlg)
                                                ' Keys go to the focused first-bell box. "x" must be
                                                ' refused: otherwise the box would end up "x7"
                                                ' instead of "7".
                                                SendKeys.SendWait("x")
                                                SendKeys.SendWait("4")
                                                ' Backspace removes the "4", so only "7" is left.
                                                SendKeys.SendWait("{BS}7")
                                                strTyped = Ctl(dlg, "txtBell1st").Text
                                                ' A 1st bell of 5 minutes after a 2nd bell of 2
                                                ' breaks the required order.
                                                EnterBells(dlg, "5", "2", "3")
                                                ClickToModal(dlg, "cmdOK", Sub(box)
                                                                               ' The box's own Text is only the caption, so its
                                                                               ' message is read from Mono's private message field.
                                                                               strBox = box.Text & ": " & CStr(box.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(box))
                                                                               box.Close()
                                                                           End Sub)
                                            End Sub,
                                            Sub(dlg)
                                                ' Runs only if the dialog's loop has left it open.
                                                strKept = BellTexts(dlg)
                                                ' An empty 1st bell must also bring up a box
                                                ' captioned Input Error.
                                                EnterBells(dlg, "", "2", "3")
                                                ClickToModal(dlg, "cmdOK", Sub(box)
                                                                               strEmptyBox = box.Text
                                                                               box.Close()
                                                                           End Sub)
                                            End Sub,
                                            Sub(dlg)
                                                ' This valid order finally lets OK close the dialog.
                                                EnterBells(dlg, "1", "2", "3")
                                                Click(dlg, "cmdOK")
                                            End Sub)
            Assert.Equal("7", strTyped)
            Assert.Equal("Input Error: The bell times must keep their order: 1st bell <= 2nd bell <= finish.", strBox)
            Assert.Equal("5 2 3", strKept)
            Assert.Equal("Input Error", strEmptyBox)
            ' Only the last, valid OK changed the fields; the rejected attempts stored nothing.
            Assert.Equal(New Integer() {60, 120, 180}, BellSeconds(frm))
        Finally
            frm.Close()
        End Try
    End Sub

End Class

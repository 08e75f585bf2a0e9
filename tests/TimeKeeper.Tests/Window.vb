''' <summary>
''' Opens the main window the way Main does, with the settings a test stores first, and reaches
''' its controls and fields by name.
''' </summary>
Friend Module Window
    Private Const APP_NAME As String = "Software\VB and VBA Program Settings\TimeKeeper"

    ''' <summary>
    ''' Stores settings the way OnClosed writes them (total in seconds, bells in minutes);
    ''' a total of Nothing leaves no settings at all.
    ''' </summary>
    Friend Sub StoreSettings(ByVal strTotal As String, Optional ByVal strBell1st As String = "10", Optional ByVal strBell2nd As String = "15", Optional ByVal strBellFinish As String = "20")
        Registry.CurrentUser.DeleteSubKeyTree(APP_NAME, False)
        If strTotal Is Nothing Then
            Exit Sub
        End If
        Registry.CurrentUser.CreateSubKey(APP_NAME & "\Duration").SetValue("Total", strTotal)
        Dim objBell As RegistryKey = Registry.CurrentUser.CreateSubKey(APP_NAME & "\Bell")
        objBell.SetValue("1", strBell1st)
        objBell.SetValue("2", strBell2nd)
        objBell.SetValue("3", strBellFinish)
    End Sub

    Friend Function StoredSetting(ByVal strSection As String, ByVal strKey As String) As Object
        Return Registry.CurrentUser.OpenSubKey(APP_NAME & "\" & strSection).GetValue(strKey)
    End Function

    ''' <summary>
    ''' Shows a new main window from the output folder, where the WAV files are read.
    ''' </summary>
    Friend Function Open() As Form
        ' An exception in an event handler fails the test, instead of opening Mono's error dialog.
        RemoveHandler Application.ThreadException, AddressOf Rethrow
        AddHandler Application.ThreadException, AddressOf Rethrow
        Dim objAssy As Assembly = Assembly.Load("TimeKeeper")
        Environment.CurrentDirectory = IO.Path.GetDirectoryName(objAssy.Location)
        Dim frm As Form = CType(Activator.CreateInstance(objAssy.GetType("TimeKeeper.frmMainWindow")), Form)
        frm.Show()
        Pump(100)
        Return frm
    End Function

    Private Sub Rethrow(ByVal sender As Object, ByVal e As Threading.ThreadExceptionEventArgs)
        Throw New InvalidOperationException(e.Exception.Message, e.Exception)
    End Sub

    ''' <summary>
    ''' Runs the message loop for a while, so that Timer1 ticks and the window paints.
    ''' </summary>
    Friend Sub Pump(ByVal intMilliseconds As Integer)
        Dim datUntil As Date = Date.Now.AddMilliseconds(intMilliseconds)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop While Date.Now < datUntil
    End Sub

    ''' <summary>
    ''' Minimises the window as a window manager would. Mono does not read an iconified state back
    ''' from the window manager under Xvfb, so the state that it reads for WindowState is set here,
    ''' and the resize that minimising raises is raised.
    ''' </summary>
    Friend Sub Minimise(ByVal frm As Form)
        Dim typHwnd As Type = GetType(Form).Assembly.GetType("System.Windows.Forms.Hwnd")
        Dim objHwnd As Object = typHwnd.GetMethod("ObjectFromHandle", BindingFlags.Static Or BindingFlags.Public Or BindingFlags.NonPublic).Invoke(Nothing, New Object() {frm.Handle})
        typHwnd.GetField("cached_window_state", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(objHwnd, FormWindowState.Minimized)
        frm.GetType().GetMethod("OnResize", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(frm, New Object() {EventArgs.Empty})
    End Sub

    Friend Function Ctl(ByVal frm As Form, ByVal strName As String) As Control
        Return frm.Controls(strName)
    End Function

    Friend Sub Click(ByVal frm As Form, ByVal strButton As String)
        CType(Ctl(frm, strButton), Button).PerformClick()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' The progress bar's colour at a fraction of its width, as its Paint handler draws it.
    ''' </summary>
    Friend Function BarColourAt(ByVal frm As Form, ByVal sngFraction As Single) As Integer
        Dim pic As Control = Ctl(frm, "picProgress")
        Using bmp As New Bitmap(pic.Width, pic.Height)
            pic.DrawToBitmap(bmp, New Rectangle(0, 0, pic.Width, pic.Height))
            Return bmp.GetPixel(CInt(pic.Width * sngFraction), pic.Height \ 2).ToArgb()
        End Using
    End Function

    ''' <summary>
    ''' Presses a button that opens a modal window, and runs the steps on the topmost window once it
    ''' shows, each in a tick of its own: between them the modal window's message loop runs, and
    ''' closes the window if it is closing. A step after such a close is not run.
    ''' </summary>
    Friend Sub ClickToModal(ByVal frm As Form, ByVal strButton As String, ByVal ParamArray actSteps() As Action(Of Form))
        Dim intStep As Integer = 0
        Dim tmrModal As New Timer With {.Interval = 500}
        AddHandler tmrModal.Tick, Sub()
                                      tmrModal.Stop()
                                      actSteps(intStep)(Application.OpenForms(Application.OpenForms.Count - 1))
                                      intStep += 1
                                      If intStep < actSteps.Length Then tmrModal.Start()
                                  End Sub
        tmrModal.Start()
        Click(frm, strButton)
        tmrModal.Dispose()
    End Sub

    Friend Function Field(ByVal frm As Form, ByVal strName As String) As Object
        Return frm.GetType().GetField(strName, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(frm)
    End Function
End Module

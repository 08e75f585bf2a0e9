' Counts elapsed seconds over one or more start/stop sessions, rings three bells at set
' thresholds, and shows progress in a coloured bar, the window icon and the title bar. OnLoad
' reads the bell times and the saved total from the registry, loads the icons and captions, and
' copies the three WAV files into unmanaged memory. Each Timer1 tick runs CountUp, then TimeWatch,
' then Display, and Display repaints picProgress through its four DisplayProgress layers. The bell
' flags and durations are shared by all of these methods. OnClosed stops any sound, frees the WAV
' memory and writes the settings back.
Option Strict On
Option Explicit On

Imports System.IO
Imports System.Drawing.Drawing2D
Imports System.Runtime.InteropServices

Partial Friend Class frmMainWindow

	Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub

#Region " Globals "


#Region " Win API "
    ''' <summary>
    ''' PlaySound flags: SND_MEMORY makes the first argument a pointer to a whole WAV image instead
    ''' of a name, SND_ASYNC returns at once, and SND_LOOP repeats until another PlaySound call
    ''' stops it.
    ''' </summary>
    Private Const SND_ASYNC As Integer = &H1
    Private Const SND_LOOP As Integer = &H8
    Private Const SND_MEMORY As Integer = &H4

    Private Declare Function PlaySound Lib "winmm" _
                            Alias "PlaySoundA" _
                             (ByVal pszSoundName As IntPtr, _
                              ByVal hmod As IntPtr, _
                              ByVal fuSound As Integer) _
                             As Integer


#End Region

#Region " Settings "

#Region " Window Settings "

    ''' <summary>
    ''' Registry path under HKEY_CURRENT_USER. The Bell subkey stores the bell times in minutes, and
    ''' the Duration subkey stores the total in whole seconds.
    ''' </summary>
    Private Const APP_NAME As String = "Software\VB and VBA Program Settings\TimeKeeper"

    Private Const KEY_BELL_1ST As String = "1"
    Private Const KEY_BELL_2ND As String = "2"
    Private Const KEY_BELL_FINISH As String = "3"

    Private Const SEC_BELL As String = "Bell"

    Private Const KEY_TOTAL_DURATION As String = "Total"

    Private Const SEC_DURATION As String = "Duration"

#End Region

#Region " Default Bell-Times "

    ''' <summary>
    ''' Default bell times in minutes, used only when the application key is absent. They are
    ''' multiplied by CONV_SEC_MIN on load.
    ''' </summary>
    Private Const BELL_1ST As Short = 10
    Private Const BELL_2ND As Short = 15
    Private Const BELL_FINISH As Short = 20

#End Region

#Region " Sound Files "
    Private Const SOUND_FILE_BELL_1ST As String = "Bell1st.wav"
    ''' <summary>
    ''' Each pointer holds a full WAV file copy made by LoadFileToHGlobal. It must stay allocated
    ''' while an asynchronous SND_MEMORY sound may still be playing, so it is freed only in
    ''' OnClosed.
    ''' </summary>
    Private mptrBellSound1st As IntPtr
    Private Const SOUND_FILE_BELL_2ND As String = "Bell2nd.wav"
    Private mptrBellSound2nd As IntPtr
    Private Const SOUND_FILE_FINISH As String = "Finish.wav"
    Private mptrBellSoundFinish As IntPtr
#End Region

#Region " Icon Files "
    ''' <summary>
    ''' Manifest resource names read with GetManifestResourceStream. The window icon changes from
    ''' normal to green, yellow and red as the bells ring.
    ''' </summary>
    Private Const ICON_NORMAL As String = "TimeKeeper.TimeKeeperN.ico"
    Private Const ICON_GREEN As String = "TimeKeeper.TimeKeeperG.ico"
    Private Const ICON_YELLOW As String = "TimeKeeper.TimeKeeperY.ico"
    Private Const ICON_RED As String = "TimeKeeper.TimeKeeperR.ico"

    Private mIconNormal As Icon
    Private mIconGreen As Icon
    Private mIconYellow As Icon
    Private mIconRed As Icon
#End Region

#End Region

#Region " Counter Settings "
    ''' <summary>
    ''' Upper limit of the count in hours. CountUp resets once the total exceeds this many hours,
    ''' which is 86400 seconds.
    ''' </summary>
    Private Const COUNT_UP_LIMIT_H As Short = 24
    ''' <summary>
    ''' msngLastDuration holds the seconds from finished sessions, msngDuration the seconds of the
    ''' running session measured from mdatStartTime, and msngTotalDuration their sum.
    ''' </summary>
    Private mdatStartTime As Date
    Private msngTotalDuration As Single
    Private msngDuration As Single
    Private msngLastDuration As Single
#End Region

#Region " Time Watch "
    ''' <summary>
    ''' Bell thresholds in seconds. A value of 0 disables that bell and its progress layer.
    ''' </summary>
    Private mintTime1stBell As Integer
    Private mintTime2ndBell As Integer
    Private mintTimeFinish As Integer

    Private mblnIsRunning As Boolean
    ''' <summary>
    ''' True after load or CountReset and until Start is pressed. Settings can be changed only while
    ''' this is true.
    ''' </summary>
    Private mblnIsReset As Boolean
    ''' <summary>
    ''' Set once a bell has rung so that it is not replayed on later ticks. A later bell also sets
    ''' the earlier flags.
    ''' </summary>
    Private mblnIs1stBellRang As Boolean
    Private mblnIs2ndBellRang As Boolean
    Private mblnIsFinished As Boolean
#End Region

#Region " Display Settings "
    Private mstrBarCaption As String
    Private mstrCaptionBell1st As String
    Private mstrCaptionBell2nd As String
    Private mstrCaptionBellFinish As String
#End Region

    Private Const CONV_SEC_MIN As Integer = 60
    Private Const CONV_SEC_HOUR As Integer = 3600

#End Region

#Region " Event Handlers "

#Region " Main Form "
    <STAThread()> Public Shared Sub Main()
        Application.Run(New frmMainWindow())
    End Sub

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)

        Dim objAppKey As Microsoft.Win32.RegistryKey
        ' OpenSubKey returns Nothing when the key was never written, for example on first run, so
        ' the defaults apply.
        objAppKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(APP_NAME)
        If objAppKey Is Nothing Then
            msngLastDuration = 0
            'Default ring times (sec)
            mintTime1stBell = CONV_SEC_MIN * BELL_1ST
            mintTime2ndBell = CONV_SEC_MIN * BELL_2ND
            mintTimeFinish = CONV_SEC_MIN * BELL_FINISH
        Else
            Dim objDuration As Microsoft.Win32.RegistryKey
            objDuration = objAppKey.OpenSubKey(SEC_DURATION)
            ' Total seconds saved by the previous run, so the count continues where it stopped.
            msngLastDuration = CType(objDuration.GetValue(KEY_TOTAL_DURATION, "0"), Single)
            objDuration.Close()
            objDuration = Nothing
            Dim objBell As Microsoft.Win32.RegistryKey
            objBell = objAppKey.OpenSubKey(SEC_BELL)
            ' Stored values are minutes. With no stored value and a default of 10 minutes, the
            ' result is 600 seconds.
            mintTime1stBell = CType(objBell.GetValue(KEY_BELL_1ST, BELL_1ST), Integer) * CONV_SEC_MIN
            mintTime2ndBell = CType(objBell.GetValue(KEY_BELL_2ND, BELL_2ND), Integer) * CONV_SEC_MIN
            mintTimeFinish = CType(objBell.GetValue(KEY_BELL_FINISH, BELL_FINISH), Integer) * CONV_SEC_MIN
            objBell.Close()
            objBell = Nothing
            objAppKey.Close()
        End If
        msngDuration = 0
        ' The displayed total starts from the restored value, while the current session starts at
        ' zero.
        msngTotalDuration = msngLastDuration


        '--Icon Files--
        Dim objAssy As System.Reflection.Assembly
        objAssy = System.Reflection.Assembly.GetExecutingAssembly()
        mIconNormal = New Icon(objAssy.GetManifestResourceStream(ICON_NORMAL))
        mIconGreen = New Icon(objAssy.GetManifestResourceStream(ICON_GREEN))
        mIconYellow = New Icon(objAssy.GetManifestResourceStream(ICON_YELLOW))
        mIconRed = New Icon(objAssy.GetManifestResourceStream(ICON_RED))
        objAssy = Nothing
        Me.Icon = mIconNormal

        '--Title Bar Captions--
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMainWindow))
        ' Base title text, kept so Display can append the bell minutes to it each time.
        mstrBarCaption = resources.GetString("$this.Text")
        mstrCaptionBell1st = resources.GetString("strCaptionBell1st")
        mstrCaptionBell2nd = resources.GetString("strCaptionBell2nd")
        mstrCaptionBellFinish = resources.GetString("strCaptionBellFinish")

        '--Ring Sound Files--
        mptrBellSound1st = LoadFileToHGlobal(SOUND_FILE_BELL_1ST)
        mptrBellSound2nd = LoadFileToHGlobal(SOUND_FILE_BELL_2ND)
        mptrBellSoundFinish = LoadFileToHGlobal(SOUND_FILE_FINISH)

        '--Buttons--
        Me.cmdStart.Enabled = True
        Me.cmdStop.Enabled = False
        ' Reset is offered only when there is a restored total to clear.
        If msngTotalDuration = 0 Then
            Me.cmdReset.Enabled = False
        Else
            Me.cmdReset.Enabled = True
        End If
        Me.cmdSetting.Enabled = True
        Me.cmdSoundStop.Enabled = False

        mblnIsRunning = False
        ' The load state counts as reset, which allows the settings dialog to open before the
        ' first start.
        mblnIsReset = True
        mblnIs1stBellRang = False
        mblnIs2ndBellRang = False
        mblnIsFinished = False
        Display()
    End Sub

    Protected Overrides Sub OnResize(ByVal e As System.EventArgs)
        MyBase.OnResize(e)

        ' Display runs before the minimized check, so a minimized window still gets its title
        ' switched to the elapsed time.
        Display()
        If Me.WindowState = FormWindowState.Minimized Then
            Exit Sub
        End If

        Dim intHeightDivision As Integer
        ' Layout grid: three rows by height and four columns by width. For a 400x300 client area,
        ' the division is 100, the buttons sit at top 87 with width 92 and lefts 4, 104, 204 and
        ' 304, and cmdSoundStop sits at top 187.
        intHeightDivision = Me.ClientRectangle.Height \ 3
        Dim intHeight2nd As Integer
        intHeight2nd = intHeightDivision * 2

        Dim intWidthDivision As Integer
        intWidthDivision = Me.ClientRectangle.Width \ 4

        '--Buttons--
        With Me.cmdStart
            ' The buttons are centred 27 pixels high on the first row line, which is why 13 is
            ' subtracted.
            .Top = intHeightDivision - 13
            .Height = 27
            .Left = 4
            .Width = intWidthDivision - 8
        End With
        With Me.cmdStop
            .Top = Me.cmdStart.Top
            .Height = Me.cmdStart.Height
            .Left = Me.cmdStart.Left + intWidthDivision
            .Width = Me.cmdStart.Width
        End With
        With Me.cmdReset
            .Top = Me.cmdStart.Top
            .Height = Me.cmdStart.Height
            .Left = Me.cmdStop.Left + intWidthDivision
            .Width = Me.cmdStart.Width
        End With
        With Me.cmdSetting
            .Top = Me.cmdStart.Top
            .Height = Me.cmdStart.Height
            .Left = Me.cmdReset.Left + intWidthDivision
            .Width = Me.cmdStart.Width
        End With
        With Me.cmdSoundStop
            .Top = intHeight2nd - 13
            .Height = 27
            .Left = 4
            .Width = Me.ClientRectangle.Width - 8
        End With

        With Me.picProgress
            .Left = Me.cmdSoundStop.Left
            .Width = Me.cmdSoundStop.Width
            ' The progress bar fills from just below cmdSoundStop to 4 pixels above the bottom.
            ' With 300 pixels of height, top is 204 and height is 92.
            .Top = intHeight2nd + 13 + 4
            .Height = Me.ClientRectangle.Height - 4 - .Top
            Me.picProgress.Refresh()
        End With

        With Me.lblCurrentTime
            .Height = intHeightDivision - 13 - 40
            .Top = (Me.cmdStart.Top \ 2) - (.Height \ 2)
            .Width = Me.ClientRectangle.Width - 40
            ' Keeps the clock label at least six times wider than tall, so the font derived from
            ' its height fits. For example, with width 360 and height 47 the ratio is 7.7, so the
            ' height is kept.
            If .Width / .Height < 6 Then
                .Height = .Width \ 6
            End If
            .Left = (Me.ClientRectangle.Width \ 2) - (.Width \ 2)
            ' The old font is disposed after replacement because a new Font object is created on
            ' every resize.
            Dim objOldFont As Font = .Font
            .Font = New Font(.Font.FontFamily, .Height * 0.65F, FontStyle.Bold)
            objOldFont.Dispose()
        End With

        With Me.lblTotalDuration
            Dim objOldFont As Font = .Font
            ' The duration label uses the same font size as the clock, then is centred between the
            ' button row and cmdSoundStop.
            .Font = New Font(.Font.FontFamily, Me.lblCurrentTime.Font.Size, FontStyle.Bold)
            objOldFont.Dispose()
            .Top = ((Me.cmdStart.Top + Me.cmdStart.Height + Me.cmdSoundStop.Top) \ 2) - (.Height \ 2)
            .Left = (Me.ClientRectangle.Width \ 2) - (.Width \ 2)
        End With

    End Sub

    Protected Overrides Sub OnClosed(ByVal e As System.EventArgs)
        MyBase.OnClosed(e)

        ' A null sound name stops any sound that is playing, including a looping finish bell,
        ' before its memory is freed below.
        PlaySound(IntPtr.Zero, IntPtr.Zero, SND_ASYNC)
        System.Runtime.InteropServices.Marshal.FreeHGlobal(mptrBellSound1st)
        System.Runtime.InteropServices.Marshal.FreeHGlobal(mptrBellSound2nd)
        System.Runtime.InteropServices.Marshal.FreeHGlobal(mptrBellSoundFinish)

        mIconNormal.Dispose()
        mIconGreen.Dispose()
        mIconYellow.Dispose()
        mIconRed.Dispose()

        Dim objAppKey As Microsoft.Win32.RegistryKey
        ' CreateSubKey opens or creates the key, so saving also works on first run.
        objAppKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(APP_NAME)
        Dim objDuration As Microsoft.Win32.RegistryKey
        objDuration = objAppKey.CreateSubKey(SEC_DURATION)
        ' Converting the total to Integer rounds it to whole seconds, the unit that OnLoad reads
        ' back.
        objDuration.SetValue(KEY_TOTAL_DURATION, CType(msngTotalDuration, Integer).ToString)
        objDuration.Close()
        objDuration = Nothing
        Dim objBell As Microsoft.Win32.RegistryKey
        objBell = objAppKey.CreateSubKey(SEC_BELL)
        ' Seconds are converted back to whole minutes, the unit that OnLoad expects.
        objBell.SetValue(KEY_BELL_1ST, (mintTime1stBell \ CONV_SEC_MIN).ToString)
        objBell.SetValue(KEY_BELL_2ND, (mintTime2ndBell \ CONV_SEC_MIN).ToString)
        objBell.SetValue(KEY_BELL_FINISH, (mintTimeFinish \ CONV_SEC_MIN).ToString)
        objBell.Close()
        objBell = Nothing
        objAppKey.Close()

    End Sub
#End Region

#Region " Buttons "
    Private Sub cmdSetting_Click(ByVal Sender As System.Object, ByVal e As System.EventArgs) Handles cmdSetting.Click

        ' Bell times can change only while reset. Changing them mid-count would leave the bell
        ' flags and progress bar out of step with the new thresholds.
        If mblnIsReset = False Then
            Exit Sub
        End If

        Dim frmTimeSet1 As New frmTimeSet
        With frmTimeSet1
            .Time1stBell = mintTime1stBell
            .Time2ndBell = mintTime2ndBell
            .TimeFinish = mintTimeFinish
            ' New values are kept only on OK. Display then rebuilds the title that shows the bell
            ' minutes.
            If .ShowDialog() = DialogResult.OK Then
                mintTime1stBell = .Time1stBell
                mintTime2ndBell = .Time2ndBell
                mintTimeFinish = .TimeFinish
                Display()
                Me.cmdStart.Focus()
            End If
        End With
        frmTimeSet1.Dispose()

    End Sub

    Private Sub cmdSoundStop_Click(ByVal Sender As System.Object, ByVal e As System.EventArgs) Handles cmdSoundStop.Click
        Me.cmdSoundStop.Enabled = False
        PlaySound(IntPtr.Zero, IntPtr.Zero, SND_ASYNC)

        ' Focus goes to the button most likely needed next in the current state.
        If mblnIsRunning = True Then
            Me.cmdStop.Focus()
        ElseIf mblnIsReset = True Then
            Me.cmdStart.Focus()
        Else
            Me.cmdReset.Focus()
        End If

    End Sub

    Private Sub cmdStart_Click(ByVal Sender As System.Object, ByVal e As System.EventArgs) Handles cmdStart.Click
        mblnIsRunning = True
        mblnIsReset = False
        ' The session is measured from this moment, and earlier sessions are already held in
        ' msngLastDuration.
        mdatStartTime = Date.Now
        Me.cmdStart.Enabled = False
        Me.cmdStop.Enabled = True
        Me.cmdReset.Enabled = True
        Me.cmdSetting.Enabled = False
        Me.cmdStop.Focus()
        Display()
    End Sub

    Private Sub cmdStop_Click(ByVal Sender As System.Object, ByVal e As System.EventArgs) Handles cmdStop.Click
        mblnIsRunning = False
        ' Folds the finished session into the stored total. msngTotalDuration already equals this
        ' sum from the last tick, so it stays unchanged.
        msngLastDuration = msngLastDuration + msngDuration
        msngDuration = 0
        Me.cmdStart.Enabled = True
        Me.cmdStop.Enabled = False
        Me.cmdReset.Enabled = True
        ' Settings stay locked after Stop because the count is not reset. Only CountReset
        ' re-enables them.
        Me.cmdSetting.Enabled = False
        Me.cmdReset.Focus()
        Display()
    End Sub

    Private Sub cmdReset_Click(ByVal Sender As System.Object, ByVal e As System.EventArgs) Handles cmdReset.Click
        CountReset()
    End Sub
#End Region

#Region " Timer "
    Private Sub Timer1_Tick(ByVal Sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Order matters here: the total is updated first, the bells then compare against it, and
        ' the display shows the resulting state.
        CountUp()
        TimeWatch()
        Display()
    End Sub
#End Region

#Region " Picture Box "
    Private Sub picProgress_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles picProgress.Paint
        ' The layers are painted in this order, so the red full-width fill after finish covers
        ' everything drawn before it.
        DisplayProgressGray(e.Graphics, Me.picProgress.ClientSize)
        DisplayProgressGreen(e.Graphics, Me.picProgress.ClientSize)
        DisplayProgressYellow(e.Graphics, Me.picProgress.ClientSize)
        DisplayProgressRed(e.Graphics, Me.picProgress.ClientSize)
    End Sub

#End Region

#End Region

#Region " Methods "

    Private Sub CountUp()
        If mblnIsRunning = True Then
            ' Elapsed time is recomputed from the start timestamp on every tick rather than adding
            ' tick intervals.
            Me.msngDuration = CType(Date.Now.Subtract(mdatStartTime).TotalMilliseconds / 1000, Single)
            Me.msngTotalDuration = Me.msngLastDuration + Me.msngDuration
        End If

        ' This check also runs while stopped. Either way it clears the count when the total passes
        ' 24 hours.
        If Me.msngTotalDuration / CONV_SEC_HOUR > COUNT_UP_LIMIT_H Then
            CountReset()
        End If
    End Sub

    Private Sub CountReset()
        ' The bell flags are cleared so every bell can ring again in the next count.
        Me.Icon = mIconNormal
        mblnIsRunning = False
        mblnIsReset = True
        msngLastDuration = 0
        msngDuration = 0
        msngTotalDuration = 0

        mblnIs1stBellRang = False
        mblnIs2ndBellRang = False
        mblnIsFinished = False

        '--Buttons--
        Me.cmdStart.Enabled = True
        Me.cmdStop.Enabled = False
        Me.cmdReset.Enabled = False
        Me.cmdSetting.Enabled = True
        Me.cmdStart.Focus()

        Display()
    End Sub

    Private Sub Display()
        Dim intHour As Integer
        Dim intMin As Integer
        Dim intSec As Integer
        Dim strTime As String

        'Current Time
        intHour = Date.Now.Hour
        intMin = Date.Now.Minute
        intSec = Date.Now.Second

        If intHour < 12 Then
            strTime = "AM " & intHour.ToString("00")
        Else
            strTime = "PM " & (intHour - 12).ToString("00")
        End If
        strTime = strTime & ":" & intMin.ToString("00") & ":" & intSec.ToString("00")

        ' Text is assigned only when it changes, so the same string is not set again every tick.
        If Not Me.lblCurrentTime.Text = strTime Then
            Me.lblCurrentTime.Text = strTime
        End If


        'Total Duration
        intHour = CType(Me.msngTotalDuration, Integer) \ CONV_SEC_HOUR

        intMin = (CType(Me.msngTotalDuration, Integer) - intHour * CONV_SEC_HOUR) \ CONV_SEC_MIN

        intSec = CType(Me.msngTotalDuration, Integer) Mod CONV_SEC_MIN

        strTime = intHour.ToString("00") & ":" & intMin.ToString("00") & ":" & intSec.ToString("00")
        If Not Me.lblTotalDuration.Text = strTime Then
            Me.lblTotalDuration.Text = strTime
        End If

        ' Forces picProgress_Paint so the bar matches the new total.
        Me.picProgress.Refresh()

        ' While minimized, the title shows only the elapsed time, so it stays visible on the
        ' taskbar.
        If Me.WindowState = FormWindowState.Minimized Then
            If Not Me.Text = Me.lblTotalDuration.Text Then
                Me.Text = Me.lblTotalDuration.Text
            End If
        Else
            '--Title Bar Text--
            strTime = Me.mstrBarCaption & "  "
            strTime = strTime & Me.mstrCaptionBell1st & " " & CType(Me.mintTime1stBell \ CONV_SEC_MIN, String) & "  "
            strTime = strTime & Me.mstrCaptionBell2nd & " " & CType(Me.mintTime2ndBell \ CONV_SEC_MIN, String) & "  "
            strTime = strTime & Me.mstrCaptionBellFinish & " " & CType(Me.mintTimeFinish \ CONV_SEC_MIN, String) & "  "
            If Not Me.Text = strTime Then
                Me.Text = strTime
            End If
        End If

    End Sub

    Private Sub TimeWatch()
        ' The latest bell is checked first. RingFinish sets the earlier flags, so if several
        ' thresholds are passed in one tick, only the latest sound plays. For example, with bells
        ' at 600, 900 and 1200 seconds and a total of 1200, only the finish bell rings.
        If mintTimeFinish <> 0 And Me.msngTotalDuration >= mintTimeFinish Then
            Me.RingFinish()
        End If
        If mintTime2ndBell <> 0 And Me.msngTotalDuration >= mintTime2ndBell Then
            Me.Ring2ndBell()
        End If
        If mintTime1stBell <> 0 And Me.msngTotalDuration >= mintTime1stBell Then
            Me.Ring1stBell()
        End If
    End Sub

    Private Sub Ring1stBell()
        If mblnIs1stBellRang = True Then
            Exit Sub
        Else
            mblnIs1stBellRang = True
        End If

        PlaySound(mptrBellSound1st, IntPtr.Zero, SND_MEMORY Or SND_ASYNC)
        Me.Icon = mIconGreen
    End Sub

    Private Sub Ring2ndBell()
        If mblnIs2ndBellRang = True Then
            Exit Sub
        Else
            ' Marks the first bell as rung too, so it is not played later over the second bell.
            mblnIs1stBellRang = True
            mblnIs2ndBellRang = True
        End If

        PlaySound(mptrBellSound2nd, IntPtr.Zero, SND_MEMORY Or SND_ASYNC)
        Me.Icon = mIconYellow
    End Sub

    Private Sub RingFinish()
        If mblnIsFinished = True Then
            Exit Sub
        Else
            mblnIs1stBellRang = True
            mblnIs2ndBellRang = True
            mblnIsFinished = True
        End If

        ' Only the finish sound loops. It keeps playing until cmdSoundStop or OnClosed stops it,
        ' and cmdSoundStop is enabled for that.
        PlaySound(mptrBellSoundFinish, IntPtr.Zero, SND_MEMORY Or SND_LOOP Or SND_ASYNC)
        Me.Icon = mIconRed
        Me.cmdSoundStop.Enabled = True
        Me.cmdSoundStop.Focus()
    End Sub

    Private Sub DisplayProgressGray(ByVal g As Graphics, ByVal DrawSize As Size)
        Dim sngScale As Single
        ' The scale converts seconds to pixels, with the finish time spanning the full width. For
        ' a 400-pixel bar and a finish at 1200 seconds, the scale is 1/3.
        sngScale = CType(DrawSize.Width, Single) / CType(Me.mintTimeFinish, Single)
        If Me.mintTimeFinish = 0 Then
            Exit Sub
        End If
        Dim objBrush As SolidBrush
        objBrush = New SolidBrush(Color.Gray)
        If mblnIsFinished = True Then
            objBrush.Dispose()
            Exit Sub
        End If

        ' Gray shows elapsed time up to the first bell. After it rings, gray is capped at the
        ' first bell's position. When the first bell is disabled, gray runs on to the second
        ' bell's position instead.
        If mblnIs2ndBellRang = True And Me.mintTime1stBell = 0 Then
            g.FillRectangle(objBrush, 0, 0, CType((Me.mintTime2ndBell * sngScale), Integer), DrawSize.Height)
        ElseIf mblnIs1stBellRang = True Then
            g.FillRectangle(objBrush, 0, 0, CType((Me.mintTime1stBell * sngScale), Integer), DrawSize.Height)
        Else
            g.FillRectangle(objBrush, 0, 0, CType((msngTotalDuration * sngScale), Integer), DrawSize.Height)
        End If
        objBrush.Dispose()
    End Sub

    Private Sub DisplayProgressGreen(ByVal g As Graphics, ByVal DrawSize As Size)
        Dim sngScale As Single
        sngScale = CType(DrawSize.Width, Single) / CType(Me.mintTimeFinish, Single)
        Dim intEndPos1st As Integer
        If Me.mintTime1stBell = 0 Or Me.mintTimeFinish = 0 Then
            Exit Sub
        End If
        ' Pixel position of the first bell. With a first bell at 600 seconds and a scale of 1/3,
        ' this is 200.
        intEndPos1st = CType(Me.mintTime1stBell * sngScale, Integer)
        Dim objBrush As SolidBrush
        objBrush = New SolidBrush(Color.Green)
        If mblnIsFinished = True Then
            objBrush.Dispose()
            Exit Sub
        End If

        ' Green spans from the first bell to the second once the second has rung, grows with the
        ' total after the first bell, and is a 1-pixel marker before that. For a total of 700, it
        ' runs from 200 to 233.
        If mblnIs2ndBellRang = True Then
            g.FillRectangle(objBrush, intEndPos1st, 0, CType((Me.mintTime2ndBell * sngScale), Integer) - intEndPos1st, DrawSize.Height)
        ElseIf mblnIs1stBellRang = True Then
            g.FillRectangle(objBrush, intEndPos1st, 0, CType((msngTotalDuration * sngScale), Integer) - intEndPos1st, DrawSize.Height)
        Else
            g.FillRectangle(objBrush, intEndPos1st, 0, 1, DrawSize.Height)
        End If
        objBrush.Dispose()
    End Sub

    Private Sub DisplayProgressYellow(ByVal g As Graphics, ByVal DrawSize As Size)
        Dim sngScale As Single
        sngScale = CType(DrawSize.Width, Single) / CType(Me.mintTimeFinish, Single)
        Dim intEndPos2nd As Integer
        If Me.mintTime2ndBell = 0 Or Me.mintTimeFinish = 0 Then
            Exit Sub
        End If
        intEndPos2nd = CType(Me.mintTime2ndBell * sngScale, Integer)
        Dim objBrush As SolidBrush
        objBrush = New SolidBrush(Color.Yellow)
        If mblnIsFinished = True Then
            objBrush.Dispose()
            Exit Sub
        End If
        ' Yellow grows from the second bell's position after it rings, and otherwise draws a
        ' 1-pixel marker at that position.
        If mblnIs2ndBellRang = True Then
            g.FillRectangle(objBrush, intEndPos2nd, 0, CType((msngTotalDuration * sngScale), Integer) - intEndPos2nd, DrawSize.Height)
        Else
            g.FillRectangle(objBrush, intEndPos2nd, 0, 1, DrawSize.Height)
        End If
        objBrush.Dispose()
    End Sub

    Private Sub DisplayProgressRed(ByVal g As Graphics, ByVal DrawSize As Size)
        Dim objBrush As SolidBrush
        objBrush = New SolidBrush(Color.Red)
        ' Once finished, the whole bar is red, and the other layers skip drawing.
        If mblnIsFinished = True Then
            g.FillRectangle(objBrush, 0, 0, DrawSize.Width, DrawSize.Height)
        End If
        objBrush.Dispose()
    End Sub

    Private Function LoadFileToHGlobal(ByVal strFileName As String) As IntPtr

        Dim objFileStream As FileStream
        objFileStream = New FileStream(strFileName, FileMode.Open, FileAccess.Read)
        ' The array is sized to the file length, so the whole WAV image is read in one call.
        Dim bytFile(CType(objFileStream.Length, Integer) - 1) As Byte
        objFileStream.Read(bytFile, 0, CType(objFileStream.Length, Integer))
        objFileStream.Close()

        Dim ptrFileData As IntPtr
        ' Unmanaged memory is used so the pointer stays fixed for PlaySound. The caller owns it
        ' and must release it with FreeHGlobal, which happens in OnClosed.
        ptrFileData = System.Runtime.InteropServices.Marshal.AllocHGlobal(bytFile.Length)
        System.Runtime.InteropServices.Marshal.Copy(bytFile, 0, ptrFileData, bytFile.Length)
        Return ptrFileData
    End Function

#End Region

End Class

' Edits three bell times that callers hold in seconds but that the user sees in whole minutes. The
' caller sets Time1stBell, Time2ndBell and TimeFinish before showing the form, and on first
' activation they fill the text boxes. OK accepts the values only if all three are numeric and
' non-decreasing, then stores them back in seconds and closes. Error text comes from the resource
' manager built in OnLoad.
Partial Friend Class frmTimeSet
	Inherits System.Windows.Forms.Form
	
	Public Sub New()
		MyBase.New()
		
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	
	Public Time1stBell As Integer
	Public Time2ndBell As Integer
	Public TimeFinish As Integer
	
	Private mLocRM As System.Resources.ResourceManager
	Private Const RESOURCE_BASE_NAME As String = "TimeSetString"
	Private Const CONV_SEC_MIN As Integer = 60
	
	Private Sub cmdOK_Click(ByVal Sender As Object, ByVal e As System.EventArgs) Handles cmdOK.Click
		' Equal times pass; each must not exceed the next. An empty box is an input error too.
		If IsNumeric(txtBell1st.Text) AndAlso IsNumeric(txtBell2nd.Text) AndAlso IsNumeric(txtBellFinish.Text) AndAlso (CInt(txtBell1st.Text) <= CInt(txtBell2nd.Text) And CInt(txtBell2nd.Text) <= CInt(txtBellFinish.Text)) Then
			' Minutes become seconds here, so 5 in the box stores 300.
			Time1stBell = CInt(txtBell1st.Text) * CONV_SEC_MIN
			Time2ndBell = CInt(txtBell2nd.Text) * CONV_SEC_MIN
			TimeFinish = CInt(txtBellFinish.Text) * CONV_SEC_MIN
			Me.DialogResult = System.Windows.Forms.DialogResult.OK
		Else
			MessageBox.Show(mLocRM.GetString("strInputErrorPrompt"), mLocRM.GetString("strInputErrorTitle"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
			
			' cmdOK has no DialogResult of its own: with None the dialog stays open for correction.
			Me.DialogResult = System.Windows.Forms.DialogResult.None
		End If
		
	End Sub
	
	Private Sub txtBell_Enter(ByVal Sender As Object, ByVal e As System.EventArgs) Handles txtBellFinish.Enter, txtBell2nd.Enter, txtBell1st.Enter
		Dim txtBell As System.Windows.Forms.TextBox
		
		txtBell = CType(Sender, System.Windows.Forms.TextBox)
		
		' Selecting the whole text lets the first keystroke replace the old value.
		txtBell.SelectionStart = 0
		txtBell.SelectionLength = Len(txtBell.Text)
		
		txtBell = Nothing
	End Sub
	
	Private Sub txtBell_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtBellFinish.KeyPress, txtBell2nd.KeyPress, txtBell1st.KeyPress
		' Only digits and Backspace get through, and the minus sign is swallowed too, so typed
		' values can't go negative.
		If Not ((e.KeyChar >= Chr(48) And e.KeyChar <= Chr(57)) Or (e.KeyChar = Chr(Keys.Back))) Then
			e.Handled = True
		End If
	End Sub
	
	Protected Overrides Sub OnActivated(ByVal e As System.EventArgs)
		' The Static flag makes the boxes fill only on the first activation, so later
		' reactivations keep the user's edits.
		Static DoOnce As Boolean = True
		
		MyBase.OnActivated(e)
		
		If DoOnce Then
			DoOnce = False
			
			' Integer division drops leftover seconds: 330 shows as 5, and OK then stores 300.
			txtBell1st.Text = CStr(Time1stBell \ CONV_SEC_MIN)
			txtBell2nd.Text = CStr(Time2ndBell \ CONV_SEC_MIN)
			txtBellFinish.Text = CStr(TimeFinish \ CONV_SEC_MIN)
			
			txtBell1st.Focus()
		End If
	End Sub
	
	Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
		MyBase.OnLoad(e)
		
		Dim lNS As String
		Dim lType As Type
		
		lType = GetType(frmTimeSet)
		lNS = lType.Namespace
		
		' With no namespace the bare base name is used; otherwise it is prefixed as
		' Namespace.TimeSetString.
		If lNS = "" Then
			mLocRM = New System.Resources.ResourceManager(RESOURCE_BASE_NAME, lType.Assembly)
		Else
			mLocRM = New System.Resources.ResourceManager(lType.Namespace & "." & RESOURCE_BASE_NAME, lType.Assembly)
		End If
		
		lType = Nothing
	End Sub
	
End Class

' A dialog that sets the dice spin count, either typed in txtSpins or left to chance with
' chkRandomize, and hands the choice to a DiceEngine before closing. On load it fills the spin box
' from DiceEngine.DiceSpins and restores the checkbox from a saved setting keyed by the product
' name, which the click handler writes back. A lazily built shared default instance stands in for
' a single global form and is cleared after each close.
Partial Friend Class FrmDiceSpin
	Public Sub New()
		MyBase.New()
		If m_vb6FormDefInstance Is Nothing Then
			' The flag is True only while the DefInstance getter is constructing, so that new form
			' becomes the default.
			If m_InitializingDefInstance Then
				m_vb6FormDefInstance = Me
			Else
				Try 
					'For the start-up form, the first instance created is the default instance.
					If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
						m_vb6FormDefInstance = Me
					End If
				Catch
				End Try
			End If
		End If
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
#Region "Upgrade Support "
	Private Shared m_vb6FormDefInstance As FrmDiceSpin
	Private Shared m_InitializingDefInstance As Boolean
	Public Shared Property DefInstance() As FrmDiceSpin
		Get
			' A closed form is disposed and cannot be reshown, so a disposed default is replaced
			' by a new instance.
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New FrmDiceSpin()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As FrmDiceSpin)
			m_vb6FormDefInstance = Value
		End Set
	End Property
#End Region
	Dim objDiceEngine As New DiceEngine
	Private Sub chkRandomize_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkRandomize.CheckStateChanged
		If chkRandomize.CheckState = System.Windows.Forms.CheckState.Checked Then
			txtSpins.Enabled = False
		Else
			txtSpins.Enabled = True
		End If
	End Sub
	
	Private Sub cmdSpinsDice_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSpinsDice.Click
		If chkRandomize.CheckState = System.Windows.Forms.CheckState.Unchecked Then
            ' Val yields 0 for empty or non-numeric text; only the third argument differs between
            ' the two branches.
            intXSpins = objDiceEngine.DiceSpins(Val(txtSpins.Text), False, False) 'Set type of dice and amount of spins.
        Else
            intXSpins = objDiceEngine.DiceSpins(Val(txtSpins.Text), False, True) 'Set type of dice and amount of spins.
        End If
        SaveSetting(System.Diagnostics.FileVersionInfo.GetVersionInfo(System.Reflection.Assembly.GetExecutingAssembly.Location).ProductName, "Options", "Randomize", CStr(chkRandomize.CheckState))
        Me.Close()
        ' Clearing the default makes the next DefInstance access build a fresh form instead of
        ' reusing the disposed one.
        FrmDiceSpin.DefInstance = Nothing

    End Sub
	
	Private Sub FrmDiceSpin_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		txtSpins.Text = CStr(objDiceEngine.DiceSpins(0, True, False)) 'default value for this dialog box.
        ' The stored string is converted to a CheckState number; the default "0" means Unchecked
        ' when nothing has been saved yet.
        chkRandomize.CheckState = CShort(GetSetting(System.Diagnostics.FileVersionInfo.GetVersionInfo(System.Reflection.Assembly.GetExecutingAssembly.Location).ProductName, "Options", "Randomize", "0"))
		If chkRandomize.CheckState = System.Windows.Forms.CheckState.Checked Then
			txtSpins.Enabled = False
		Else
			txtSpins.Enabled = True
		End If
	End Sub
	
	Private Sub txtSpins_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtSpins.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        'validates that only numbers can be entered in txtSpins.
        Select Case KeyAscii
            Case 8 'backspace
            Case 48 To 57 '0 to 9
            Case Else
                KeyAscii = 0
        End Select
        If KeyAscii = 0 Then
            ' Marking the key handled discards it, so only backspace and the digits 0 to 9 reach
            ' the box.
            eventArgs.Handled = True
        End If

	End Sub
End Class

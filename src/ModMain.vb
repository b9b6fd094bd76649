' Creates the FrmXDice form, keeps it in objXdice, and runs it as the application's main window on
' a single-threaded apartment thread.
Option Strict Off
Option Explicit On 
Module ModMain
	Public intXSpins As Short
	Public strPresetName As String
	Public objXdice As System.Windows.Forms.Form
	<STAThread()> _
	Public Sub Main()
		objXdice = New FrmXDice
		System.Windows.Forms.Application.Run(objXdice)
	End Sub

End Module

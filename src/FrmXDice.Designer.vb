Partial Class FrmXDice
#Region "Windows Form Designer generated code "
	Public Sub New()
		MyBase.New()
		If m_vb6FormDefInstance Is Nothing Then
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
	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents c1 As System.Windows.Forms.ComboBox
	Public WithEvents c2 As System.Windows.Forms.ComboBox
	Public WithEvents c3 As System.Windows.Forms.ComboBox
	Public WithEvents c4 As System.Windows.Forms.ComboBox
	Public WithEvents c5 As System.Windows.Forms.ComboBox
	Public WithEvents c6 As System.Windows.Forms.ComboBox
	Public WithEvents c7 As System.Windows.Forms.ComboBox
	Public WithEvents c8 As System.Windows.Forms.ComboBox
	Public WithEvents c9 As System.Windows.Forms.ComboBox
	Public WithEvents c10 As System.Windows.Forms.ComboBox
	Public WithEvents c11 As System.Windows.Forms.ComboBox
	Public WithEvents pmt2 As System.Windows.Forms.TextBox
	Public WithEvents pmt3 As System.Windows.Forms.TextBox
	Public WithEvents pmt4 As System.Windows.Forms.TextBox
	Public WithEvents pmt6 As System.Windows.Forms.TextBox
	Public WithEvents pmt8 As System.Windows.Forms.TextBox
	Public WithEvents pmt10 As System.Windows.Forms.TextBox
	Public WithEvents pmt12 As System.Windows.Forms.TextBox
	Public WithEvents pmt20 As System.Windows.Forms.TextBox
	Public WithEvents pmt30 As System.Windows.Forms.TextBox
	Public WithEvents pmt50 As System.Windows.Forms.TextBox
	Public WithEvents pmt100 As System.Windows.Forms.TextBox
	Public WithEvents pm100 As System.Windows.Forms.TextBox
	Public WithEvents pm50 As System.Windows.Forms.TextBox
	Public WithEvents pm30 As System.Windows.Forms.TextBox
	Public WithEvents pm20 As System.Windows.Forms.TextBox
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents pm12 As System.Windows.Forms.TextBox
	Public WithEvents pm10 As System.Windows.Forms.TextBox
	Public WithEvents pm8 As System.Windows.Forms.TextBox
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents pm6 As System.Windows.Forms.TextBox
	Public WithEvents pm4 As System.Windows.Forms.TextBox
	Public WithEvents pm3 As System.Windows.Forms.TextBox
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents pm2 As System.Windows.Forms.TextBox
	Public WithEvents Combo11 As System.Windows.Forms.ComboBox
	Public WithEvents Combo10 As System.Windows.Forms.ComboBox
	Public WithEvents Combo9 As System.Windows.Forms.ComboBox
	Public WithEvents Combo8 As System.Windows.Forms.ComboBox
	Public WithEvents Combo7 As System.Windows.Forms.ComboBox
	Public WithEvents Combo6 As System.Windows.Forms.ComboBox
	Public WithEvents Combo5 As System.Windows.Forms.ComboBox
	Public WithEvents Combo4 As System.Windows.Forms.ComboBox
	Public WithEvents Combo3 As System.Windows.Forms.ComboBox
	Public WithEvents Combo2 As System.Windows.Forms.ComboBox
	Public WithEvents Combo1 As System.Windows.Forms.ComboBox
	Public WithEvents txt2dm As System.Windows.Forms.TextBox
	Public WithEvents txt3dm As System.Windows.Forms.TextBox
	Public WithEvents txt4dm As System.Windows.Forms.TextBox
	Public WithEvents txt6dm As System.Windows.Forms.TextBox
	Public WithEvents txt8dm As System.Windows.Forms.TextBox
	Public WithEvents txt10dm As System.Windows.Forms.TextBox
	Public WithEvents txt12dm As System.Windows.Forms.TextBox
	Public WithEvents txt20dm As System.Windows.Forms.TextBox
	Public WithEvents txt30dm As System.Windows.Forms.TextBox
	Public WithEvents txt50dm As System.Windows.Forms.TextBox
	Public WithEvents txt100dm As System.Windows.Forms.TextBox
	Public WithEvents l2d As System.Windows.Forms.TextBox
	Public WithEvents l4d As System.Windows.Forms.TextBox
	Public WithEvents l6d As System.Windows.Forms.TextBox
	Public WithEvents Line1 As System.Windows.Forms.Label
	Public WithEvents l8d As System.Windows.Forms.TextBox
	Public WithEvents l10d As System.Windows.Forms.TextBox
	Public WithEvents l12d As System.Windows.Forms.TextBox
	Public WithEvents l20d As System.Windows.Forms.TextBox
	Public WithEvents l30d As System.Windows.Forms.TextBox
	Public WithEvents l100d As System.Windows.Forms.TextBox
	Public WithEvents l3d As System.Windows.Forms.TextBox
	Public WithEvents l50d As System.Windows.Forms.TextBox
	Public WithEvents Command1 As System.Windows.Forms.Button
	Public WithEvents Image1 As System.Windows.Forms.PictureBox
	Public WithEvents Line8 As System.Windows.Forms.Label
	Public WithEvents Label18 As System.Windows.Forms.Label
	Public WithEvents Label17 As System.Windows.Forms.Label
	Public WithEvents Line7 As System.Windows.Forms.Label
	Public WithEvents lblTotal As System.Windows.Forms.Label
	Public WithEvents Line6 As System.Windows.Forms.Label
	Public WithEvents Label16 As System.Windows.Forms.Label
	Public WithEvents Label15 As System.Windows.Forms.Label
	Public WithEvents Line5 As System.Windows.Forms.Label
	Public WithEvents Line4 As System.Windows.Forms.Label
	Public WithEvents Line3 As System.Windows.Forms.Label
	Public WithEvents Line2 As System.Windows.Forms.Label
	Public WithEvents Label14 As System.Windows.Forms.Label
	Public WithEvents Label13 As System.Windows.Forms.Label
	Public WithEvents Label12 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents Label7 As System.Windows.Forms.Label
	Public WithEvents Label8 As System.Windows.Forms.Label
	Public WithEvents Label9 As System.Windows.Forms.Label
	Public WithEvents Label10 As System.Windows.Forms.Label
	Public WithEvents Label11 As System.Windows.Forms.Label
	Public WithEvents lbl2dtotal As System.Windows.Forms.Label
	Public WithEvents lbl3dtotal As System.Windows.Forms.Label
	Friend WithEvents mnuUnloadPreset As System.Windows.Forms.MenuItem
    Public WithEvents lbl4dtotal As System.Windows.Forms.Label
	Public WithEvents lbl6dtotal As System.Windows.Forms.Label
	Public WithEvents lbl8dtotal As System.Windows.Forms.Label
	Friend WithEvents cmdClear As System.Windows.Forms.Button
	Public WithEvents lbl10dtotal As System.Windows.Forms.Label
	Public WithEvents lbl12dtotal As System.Windows.Forms.Label
	Public WithEvents lbl20dtotal As System.Windows.Forms.Label
	Public WithEvents lbl30dtotal As System.Windows.Forms.Label
	Friend WithEvents mnuSaveAs As System.Windows.Forms.MenuItem
    Public WithEvents lbl100dtotal As System.Windows.Forms.Label
	Public WithEvents lbl50dtotal As System.Windows.Forms.Label
	Public WithEvents MnuExit As System.Windows.Forms.MenuItem
	Friend WithEvents mnuSave As System.Windows.Forms.MenuItem
    Public MainMenu1 As System.Windows.Forms.MainMenu
	Public WithEvents mnuFile As System.Windows.Forms.MenuItem
	Public WithEvents mnudicespin As System.Windows.Forms.MenuItem
	Public WithEvents mnuOptions As System.Windows.Forms.MenuItem
	Friend WithEvents mnuOpen As System.Windows.Forms.MenuItem
	Public WithEvents mnuAbout As System.Windows.Forms.MenuItem
	Friend WithEvents SFD As System.Windows.Forms.SaveFileDialog
	Friend WithEvents OFD As System.Windows.Forms.OpenFileDialog
#End Region 
End Class

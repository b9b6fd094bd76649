''' <summary>
''' About dialog: the product name and version from the assembly's version info, the same
''' ProductName that keys the settings.
''' </summary>
Friend Class frmAbout
	Inherits System.Windows.Forms.Form
	Public WithEvents lblProduct As System.Windows.Forms.Label
	Public WithEvents lblVersion As System.Windows.Forms.Label
	Public WithEvents cmdOK As System.Windows.Forms.Button
	Public Sub New()
		MyBase.New()
		' Version info is read from the running assembly's file; its ProductName fills both the
		' title and the large label, and its FileVersion follows the word Version in the second
		' label.
		Dim Info As FileVersionInfo = FileVersionInfo.GetVersionInfo(System.Reflection.Assembly.GetExecutingAssembly.Location)
		Me.lblProduct = New System.Windows.Forms.Label
		Me.lblVersion = New System.Windows.Forms.Label
		Me.cmdOK = New System.Windows.Forms.Button
		Me.Text = "About " & Info.ProductName
		Me.ClientSize = New System.Drawing.Size(240, 104)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.ShowInTaskbar = False
		' CenterParent takes effect when the form is shown with an owner, as ShowDialog(owner)
		' does.
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		' The 8-point Arial is the base font that the version label and the button inherit; the
		' product label overrides it with 12-point bold.
		Me.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		' Enter presses OK, so it closes the dialog just as a click does.
		Me.AcceptButton = Me.cmdOK
		Me.Name = "frmAbout"
		Me.lblProduct.Text = Info.ProductName
		Me.lblProduct.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblProduct.Location = New System.Drawing.Point(12, 12)
		Me.lblProduct.Size = New System.Drawing.Size(216, 22)
		Me.lblProduct.Name = "lblProduct"
		Me.lblVersion.Text = "Version " & Info.FileVersion
		Me.lblVersion.Location = New System.Drawing.Point(12, 40)
		Me.lblVersion.Size = New System.Drawing.Size(216, 16)
		Me.lblVersion.Name = "lblVersion"
		Me.cmdOK.Text = "OK"
		Me.cmdOK.Location = New System.Drawing.Point(158, 70)
		Me.cmdOK.Size = New System.Drawing.Size(70, 24)
		Me.cmdOK.TabIndex = 0
		Me.cmdOK.Name = "cmdOK"
		' The order of these Add calls fixes the order of Controls: product, then version, then
		' OK.
		Me.Controls.Add(lblProduct)
		Me.Controls.Add(lblVersion)
		Me.Controls.Add(cmdOK)
	End Sub
	''' <summary>
	''' The form closes itself only here; Enter also reaches this handler through AcceptButton.
	''' </summary>
	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
		Me.Close()
	End Sub
End Class

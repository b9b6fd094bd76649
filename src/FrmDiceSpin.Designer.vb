Partial Friend Class FrmDiceSpin
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FrmDiceSpin))
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me.ToolTip1.Active = True
        Me.chkRandomize = New System.Windows.Forms.CheckBox
        Me.cmdSpinsDice = New System.Windows.Forms.Button
        Me.txtSpins = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Line1 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.BackColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Text = "Dice Spins"
        Me.ClientSize = New System.Drawing.Size(304, 226)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.Icon = CType(resources.GetObject("FrmDiceSpin.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ControlBox = True
        Me.Enabled = True
        Me.KeyPreview = False
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.HelpButton = False
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        Me.Name = "FrmDiceSpin"
        Me.chkRandomize.BackColor = System.Drawing.Color.Black
        Me.chkRandomize.Text = "Randomize Spins"
        Me.chkRandomize.ForeColor = System.Drawing.Color.White
        Me.chkRandomize.Size = New System.Drawing.Size(105, 17)
        Me.chkRandomize.Location = New System.Drawing.Point(11, 32)
        Me.chkRandomize.TabIndex = 5
        Me.chkRandomize.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkRandomize.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.chkRandomize.CausesValidation = True
        Me.chkRandomize.Enabled = True
        Me.chkRandomize.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkRandomize.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkRandomize.Appearance = System.Windows.Forms.Appearance.Normal
        Me.chkRandomize.TabStop = True
        Me.chkRandomize.CheckState = System.Windows.Forms.CheckState.Unchecked
        Me.chkRandomize.Visible = True
        Me.chkRandomize.Name = "chkRandomize"
        Me.cmdSpinsDice.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdSpinsDice.Text = "OK"
        Me.cmdSpinsDice.Size = New System.Drawing.Size(58, 16)
        Me.cmdSpinsDice.Location = New System.Drawing.Point(231, 187)
        Me.cmdSpinsDice.TabIndex = 1
        Me.cmdSpinsDice.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSpinsDice.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSpinsDice.CausesValidation = True
        Me.cmdSpinsDice.Enabled = True
        Me.cmdSpinsDice.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSpinsDice.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSpinsDice.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSpinsDice.TabStop = True
        Me.cmdSpinsDice.Name = "cmdSpinsDice"
        Me.txtSpins.AutoSize = False
        Me.txtSpins.Size = New System.Drawing.Size(30, 19)
        Me.txtSpins.Location = New System.Drawing.Point(71, 6)
        Me.txtSpins.MaxLength = 2
        Me.txtSpins.TabIndex = 0
        Me.txtSpins.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSpins.AcceptsReturn = True
        Me.txtSpins.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtSpins.BackColor = System.Drawing.SystemColors.Window
        Me.txtSpins.CausesValidation = True
        Me.txtSpins.Enabled = True
        Me.txtSpins.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSpins.HideSelection = True
        Me.txtSpins.ReadOnly = False
        Me.txtSpins.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSpins.Multiline = False
        Me.txtSpins.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSpins.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtSpins.TabStop = True
        Me.txtSpins.Visible = True
        Me.txtSpins.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtSpins.Name = "txtSpins"
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Text = "WARNING THE HIGHER THE # THE LONGER THE PROGRAM TAKES TO DISPLAY THE RESULTS!!"
        Me.Label3.ForeColor = System.Drawing.Color.Red
        Me.Label3.Size = New System.Drawing.Size(288, 50)
        Me.Label3.Location = New System.Drawing.Point(8, 129)
        Me.Label3.TabIndex = 4
        Me.Label3.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label3.Enabled = True
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.UseMnemonic = True
        Me.Label3.Visible = True
        Me.Label3.AutoSize = False
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label3.Name = "Label3"
        Me.Label2.Text = "# of spins:  This will make the dice roll (spin) x amount of time before coming " & _
            "to a final #. Like when you roll dice and it bounces around. Default is 1. Max 9" & _
            "9 spins."
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Size = New System.Drawing.Size(289, 46)
        Me.Label2.Location = New System.Drawing.Point(8, 72)
        Me.Label2.TabIndex = 3
        Me.Label2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Enabled = True
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.UseMnemonic = True
        Me.Label2.Visible = True
        Me.Label2.AutoSize = False
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label2.Name = "Label2"
        Me.Line1.BackColor = System.Drawing.Color.White
        Me.Line1.Visible = True
        Me.Line1.Location = New System.Drawing.Point(8, 65)
        Me.Line1.Width = 291
        Me.Line1.Height = 1
        Me.Line1.Name = "Line1"
        Me.Label1.Text = "# of spins"
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Size = New System.Drawing.Size(46, 13)
        Me.Label1.Location = New System.Drawing.Point(11, 7)
        Me.Label1.TabIndex = 2
        Me.Label1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Enabled = True
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.UseMnemonic = True
        Me.Label1.Visible = True
        Me.Label1.AutoSize = True
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label1.Name = "Label1"
        Me.Controls.Add(chkRandomize)
        Me.Controls.Add(cmdSpinsDice)
        Me.Controls.Add(txtSpins)
        Me.Controls.Add(Label3)
        Me.Controls.Add(Label2)
        Me.Controls.Add(Line1)
        Me.Controls.Add(Label1)
    End Sub
	Public WithEvents chkRandomize As System.Windows.Forms.CheckBox
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents cmdSpinsDice As System.Windows.Forms.Button
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents txtSpins As System.Windows.Forms.TextBox
	Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Line1 As System.Windows.Forms.Label
    Public ToolTip1 As System.Windows.Forms.ToolTip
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
#End Region
End Class

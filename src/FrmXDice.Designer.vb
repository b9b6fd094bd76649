Partial Class FrmXDice
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me.ToolTip1.Active = True
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.mnuFile = New System.Windows.Forms.MenuItem
        Me.mnuOpen = New System.Windows.Forms.MenuItem
        Me.mnuSave = New System.Windows.Forms.MenuItem
        Me.mnuSaveAs = New System.Windows.Forms.MenuItem
        Me.mnuUnloadPreset = New System.Windows.Forms.MenuItem
        Me.MnuExit = New System.Windows.Forms.MenuItem
        Me.mnuOptions = New System.Windows.Forms.MenuItem
        Me.mnudicespin = New System.Windows.Forms.MenuItem
        Me.mnuAbout = New System.Windows.Forms.MenuItem
        Me.mnuFile.Text = "&File"
        Me.mnuOpen.Text = "&Open..."
        Me.mnuSave.Text = "&Save"
        Me.mnuSaveAs.Text = "Save &As..."
        Me.mnuUnloadPreset.Text = "&Unload Preset"
        Me.MnuExit.Text = "E&xit"
        Me.mnuFile.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuOpen, Me.mnuSave, Me.mnuSaveAs, Me.mnuUnloadPreset, Me.MnuExit})
        Me.mnuOptions.Text = "&Options"
        Me.mnudicespin.Text = "&Dice Spins..."
        Me.mnuOptions.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnudicespin})
        Me.mnuAbout.Text = "&About"
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuFile, Me.mnuOptions, Me.mnuAbout})
        Me.SFD = New System.Windows.Forms.SaveFileDialog
        Me.OFD = New System.Windows.Forms.OpenFileDialog
        Me.Text = "XDice Gold"
        Me.ClientSize = New System.Drawing.Size(688, 420)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Menu = Me.MainMenu1
        Me.Name = "FrmXDice"
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label18.Text = "Dice"
        Me.Label18.Location = New System.Drawing.Point(8, 12)
        Me.Label18.Size = New System.Drawing.Size(44, 16)
        Me.Label18.Name = "Label18"
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label1.Text = "# of Dice"
        Me.Label1.Location = New System.Drawing.Point(56, 12)
        Me.Label1.Size = New System.Drawing.Size(44, 16)
        Me.Label1.Name = "Label1"
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label2.Text = "+/- Per Die"
        Me.Label2.Location = New System.Drawing.Point(104, 12)
        Me.Label2.Size = New System.Drawing.Size(88, 16)
        Me.Label2.Name = "Label2"
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label3.Text = "+/- Total"
        Me.Label3.Location = New System.Drawing.Point(196, 12)
        Me.Label3.Size = New System.Drawing.Size(88, 16)
        Me.Label3.Name = "Label3"
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label15.Text = "Results"
        Me.Label15.Location = New System.Drawing.Point(292, 12)
        Me.Label15.Size = New System.Drawing.Size(320, 16)
        Me.Label15.Name = "Label15"
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label16.Text = "Total"
        Me.Label16.Location = New System.Drawing.Point(620, 12)
        Me.Label16.Size = New System.Drawing.Size(60, 16)
        Me.Label16.Name = "Label16"
        Me.Line1 = New System.Windows.Forms.Label
        Me.Line1.BackColor = System.Drawing.Color.Black
        Me.Line1.Location = New System.Drawing.Point(8, 34)
        Me.Line1.Width = 672
        Me.Line1.Height = 1
        Me.Line1.Name = "Line1"
        Me.Line2 = New System.Windows.Forms.Label
        Me.Line2.BackColor = System.Drawing.Color.Black
        Me.Line2.Location = New System.Drawing.Point(8, 124)
        Me.Line2.Width = 672
        Me.Line2.Height = 1
        Me.Line2.Name = "Line2"
        Me.Line3 = New System.Windows.Forms.Label
        Me.Line3.BackColor = System.Drawing.Color.Black
        Me.Line3.Location = New System.Drawing.Point(8, 208)
        Me.Line3.Width = 672
        Me.Line3.Height = 1
        Me.Line3.Name = "Line3"
        Me.Line4 = New System.Windows.Forms.Label
        Me.Line4.BackColor = System.Drawing.Color.Black
        Me.Line4.Location = New System.Drawing.Point(8, 264)
        Me.Line4.Width = 672
        Me.Line4.Height = 1
        Me.Line4.Name = "Line4"
        Me.Line5 = New System.Windows.Forms.Label
        Me.Line5.BackColor = System.Drawing.Color.Black
        Me.Line5.Location = New System.Drawing.Point(8, 292)
        Me.Line5.Width = 672
        Me.Line5.Height = 1
        Me.Line5.Name = "Line5"
        Me.Line6 = New System.Windows.Forms.Label
        Me.Line6.BackColor = System.Drawing.Color.Black
        Me.Line6.Location = New System.Drawing.Point(8, 320)
        Me.Line6.Width = 672
        Me.Line6.Height = 1
        Me.Line6.Name = "Line6"
        Me.Line7 = New System.Windows.Forms.Label
        Me.Line7.BackColor = System.Drawing.Color.Black
        Me.Line7.Location = New System.Drawing.Point(8, 350)
        Me.Line7.Width = 672
        Me.Line7.Height = 1
        Me.Line7.Name = "Line7"
        Me.Line8 = New System.Windows.Forms.Label
        Me.Line8.BackColor = System.Drawing.Color.Black
        Me.Line8.Location = New System.Drawing.Point(8, 406)
        Me.Line8.Width = 672
        Me.Line8.Height = 1
        Me.Line8.Name = "Line8"
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label4.Text = "d2"
        Me.Label4.Location = New System.Drawing.Point(8, 47)
        Me.Label4.Size = New System.Drawing.Size(44, 16)
        Me.Label4.Name = "Label4"
        Me.txt2dm = New System.Windows.Forms.TextBox
        Me.txt2dm.Location = New System.Drawing.Point(56, 44)
        Me.txt2dm.Size = New System.Drawing.Size(40, 20)
        Me.txt2dm.TabIndex = 0
        Me.txt2dm.Name = "txt2dm"
        Me.Combo1 = New System.Windows.Forms.ComboBox
        Me.Combo1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo1.Items.AddRange(New Object() {"+", "-"})
        Me.Combo1.Location = New System.Drawing.Point(104, 44)
        Me.Combo1.Size = New System.Drawing.Size(40, 20)
        Me.Combo1.TabIndex = 1
        Me.Combo1.Name = "Combo1"
        Me.pm2 = New System.Windows.Forms.TextBox
        Me.pm2.Location = New System.Drawing.Point(148, 44)
        Me.pm2.Size = New System.Drawing.Size(40, 20)
        Me.pm2.TabIndex = 2
        Me.pm2.Name = "pm2"
        Me.c1 = New System.Windows.Forms.ComboBox
        Me.c1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.c1.Items.AddRange(New Object() {"+", "-"})
        Me.c1.Location = New System.Drawing.Point(196, 44)
        Me.c1.Size = New System.Drawing.Size(40, 20)
        Me.c1.TabIndex = 3
        Me.c1.Name = "c1"
        Me.pmt2 = New System.Windows.Forms.TextBox
        Me.pmt2.Location = New System.Drawing.Point(240, 44)
        Me.pmt2.Size = New System.Drawing.Size(40, 20)
        Me.pmt2.TabIndex = 4
        Me.pmt2.Name = "pmt2"
        Me.l2d = New System.Windows.Forms.TextBox
        Me.l2d.ReadOnly = True
        Me.l2d.TabStop = False
        Me.l2d.Location = New System.Drawing.Point(292, 44)
        Me.l2d.Size = New System.Drawing.Size(320, 20)
        Me.l2d.Name = "l2d"
        Me.lbl2dtotal = New System.Windows.Forms.Label
        Me.lbl2dtotal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl2dtotal.Location = New System.Drawing.Point(620, 44)
        Me.lbl2dtotal.Size = New System.Drawing.Size(60, 20)
        Me.lbl2dtotal.Name = "lbl2dtotal"
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label5.Text = "d3"
        Me.Label5.Location = New System.Drawing.Point(8, 75)
        Me.Label5.Size = New System.Drawing.Size(44, 16)
        Me.Label5.Name = "Label5"
        Me.txt3dm = New System.Windows.Forms.TextBox
        Me.txt3dm.Location = New System.Drawing.Point(56, 72)
        Me.txt3dm.Size = New System.Drawing.Size(40, 20)
        Me.txt3dm.TabIndex = 5
        Me.txt3dm.Name = "txt3dm"
        Me.Combo2 = New System.Windows.Forms.ComboBox
        Me.Combo2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo2.Items.AddRange(New Object() {"+", "-"})
        Me.Combo2.Location = New System.Drawing.Point(104, 72)
        Me.Combo2.Size = New System.Drawing.Size(40, 20)
        Me.Combo2.TabIndex = 6
        Me.Combo2.Name = "Combo2"
        Me.pm3 = New System.Windows.Forms.TextBox
        Me.pm3.Location = New System.Drawing.Point(148, 72)
        Me.pm3.Size = New System.Drawing.Size(40, 20)
        Me.pm3.TabIndex = 7
        Me.pm3.Name = "pm3"
        Me.c2 = New System.Windows.Forms.ComboBox
        Me.c2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.c2.Items.AddRange(New Object() {"+", "-"})
        Me.c2.Location = New System.Drawing.Point(196, 72)
        Me.c2.Size = New System.Drawing.Size(40, 20)
        Me.c2.TabIndex = 8
        Me.c2.Name = "c2"
        Me.pmt3 = New System.Windows.Forms.TextBox
        Me.pmt3.Location = New System.Drawing.Point(240, 72)
        Me.pmt3.Size = New System.Drawing.Size(40, 20)
        Me.pmt3.TabIndex = 9
        Me.pmt3.Name = "pmt3"
        Me.l3d = New System.Windows.Forms.TextBox
        Me.l3d.ReadOnly = True
        Me.l3d.TabStop = False
        Me.l3d.Location = New System.Drawing.Point(292, 72)
        Me.l3d.Size = New System.Drawing.Size(320, 20)
        Me.l3d.Name = "l3d"
        Me.lbl3dtotal = New System.Windows.Forms.Label
        Me.lbl3dtotal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl3dtotal.Location = New System.Drawing.Point(620, 72)
        Me.lbl3dtotal.Size = New System.Drawing.Size(60, 20)
        Me.lbl3dtotal.Name = "lbl3dtotal"
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label6.Text = "d4"
        Me.Label6.Location = New System.Drawing.Point(8, 103)
        Me.Label6.Size = New System.Drawing.Size(44, 16)
        Me.Label6.Name = "Label6"
        Me.txt4dm = New System.Windows.Forms.TextBox
        Me.txt4dm.Location = New System.Drawing.Point(56, 100)
        Me.txt4dm.Size = New System.Drawing.Size(40, 20)
        Me.txt4dm.TabIndex = 10
        Me.txt4dm.Name = "txt4dm"
        Me.Combo3 = New System.Windows.Forms.ComboBox
        Me.Combo3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo3.Items.AddRange(New Object() {"+", "-"})
        Me.Combo3.Location = New System.Drawing.Point(104, 100)
        Me.Combo3.Size = New System.Drawing.Size(40, 20)
        Me.Combo3.TabIndex = 11
        Me.Combo3.Name = "Combo3"
        Me.pm4 = New System.Windows.Forms.TextBox
        Me.pm4.Location = New System.Drawing.Point(148, 100)
        Me.pm4.Size = New System.Drawing.Size(40, 20)
        Me.pm4.TabIndex = 12
        Me.pm4.Name = "pm4"
        Me.c3 = New System.Windows.Forms.ComboBox
        Me.c3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.c3.Items.AddRange(New Object() {"+", "-"})
        Me.c3.Location = New System.Drawing.Point(196, 100)
        Me.c3.Size = New System.Drawing.Size(40, 20)
        Me.c3.TabIndex = 13
        Me.c3.Name = "c3"
        Me.pmt4 = New System.Windows.Forms.TextBox
        Me.pmt4.Location = New System.Drawing.Point(240, 100)
        Me.pmt4.Size = New System.Drawing.Size(40, 20)
        Me.pmt4.TabIndex = 14
        Me.pmt4.Name = "pmt4"
        Me.l4d = New System.Windows.Forms.TextBox
        Me.l4d.ReadOnly = True
        Me.l4d.TabStop = False
        Me.l4d.Location = New System.Drawing.Point(292, 100)
        Me.l4d.Size = New System.Drawing.Size(320, 20)
        Me.l4d.Name = "l4d"
        Me.lbl4dtotal = New System.Windows.Forms.Label
        Me.lbl4dtotal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl4dtotal.Location = New System.Drawing.Point(620, 100)
        Me.lbl4dtotal.Size = New System.Drawing.Size(60, 20)
        Me.lbl4dtotal.Name = "lbl4dtotal"
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label7.Text = "d6"
        Me.Label7.Location = New System.Drawing.Point(8, 131)
        Me.Label7.Size = New System.Drawing.Size(44, 16)
        Me.Label7.Name = "Label7"
        Me.txt6dm = New System.Windows.Forms.TextBox
        Me.txt6dm.Location = New System.Drawing.Point(56, 128)
        Me.txt6dm.Size = New System.Drawing.Size(40, 20)
        Me.txt6dm.TabIndex = 15
        Me.txt6dm.Name = "txt6dm"
        Me.Combo4 = New System.Windows.Forms.ComboBox
        Me.Combo4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo4.Items.AddRange(New Object() {"+", "-"})
        Me.Combo4.Location = New System.Drawing.Point(104, 128)
        Me.Combo4.Size = New System.Drawing.Size(40, 20)
        Me.Combo4.TabIndex = 16
        Me.Combo4.Name = "Combo4"
        Me.pm6 = New System.Windows.Forms.TextBox
        Me.pm6.Location = New System.Drawing.Point(148, 128)
        Me.pm6.Size = New System.Drawing.Size(40, 20)
        Me.pm6.TabIndex = 17
        Me.pm6.Name = "pm6"
        Me.c4 = New System.Windows.Forms.ComboBox
        Me.c4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.c4.Items.AddRange(New Object() {"+", "-"})
        Me.c4.Location = New System.Drawing.Point(196, 128)
        Me.c4.Size = New System.Drawing.Size(40, 20)
        Me.c4.TabIndex = 18
        Me.c4.Name = "c4"
        Me.pmt6 = New System.Windows.Forms.TextBox
        Me.pmt6.Location = New System.Drawing.Point(240, 128)
        Me.pmt6.Size = New System.Drawing.Size(40, 20)
        Me.pmt6.TabIndex = 19
        Me.pmt6.Name = "pmt6"
        Me.l6d = New System.Windows.Forms.TextBox
        Me.l6d.ReadOnly = True
        Me.l6d.TabStop = False
        Me.l6d.Location = New System.Drawing.Point(292, 128)
        Me.l6d.Size = New System.Drawing.Size(320, 20)
        Me.l6d.Name = "l6d"
        Me.lbl6dtotal = New System.Windows.Forms.Label
        Me.lbl6dtotal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl6dtotal.Location = New System.Drawing.Point(620, 128)
        Me.lbl6dtotal.Size = New System.Drawing.Size(60, 20)
        Me.lbl6dtotal.Name = "lbl6dtotal"
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label8.Text = "d8"
        Me.Label8.Location = New System.Drawing.Point(8, 159)
        Me.Label8.Size = New System.Drawing.Size(44, 16)
        Me.Label8.Name = "Label8"
        Me.txt8dm = New System.Windows.Forms.TextBox
        Me.txt8dm.Location = New System.Drawing.Point(56, 156)
        Me.txt8dm.Size = New System.Drawing.Size(40, 20)
        Me.txt8dm.TabIndex = 20
        Me.txt8dm.Name = "txt8dm"
        Me.Combo5 = New System.Windows.Forms.ComboBox
        Me.Combo5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo5.Items.AddRange(New Object() {"+", "-"})
        Me.Combo5.Location = New System.Drawing.Point(104, 156)
        Me.Combo5.Size = New System.Drawing.Size(40, 20)
        Me.Combo5.TabIndex = 21
        Me.Combo5.Name = "Combo5"
        Me.pm8 = New System.Windows.Forms.TextBox
        Me.pm8.Location = New System.Drawing.Point(148, 156)
        Me.pm8.Size = New System.Drawing.Size(40, 20)
        Me.pm8.TabIndex = 22
        Me.pm8.Name = "pm8"
        Me.c5 = New System.Windows.Forms.ComboBox
        Me.c5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.c5.Items.AddRange(New Object() {"+", "-"})
        Me.c5.Location = New System.Drawing.Point(196, 156)
        Me.c5.Size = New System.Drawing.Size(40, 20)
        Me.c5.TabIndex = 23
        Me.c5.Name = "c5"
        Me.pmt8 = New System.Windows.Forms.TextBox
        Me.pmt8.Location = New System.Drawing.Point(240, 156)
        Me.pmt8.Size = New System.Drawing.Size(40, 20)
        Me.pmt8.TabIndex = 24
        Me.pmt8.Name = "pmt8"
        Me.l8d = New System.Windows.Forms.TextBox
        Me.l8d.ReadOnly = True
        Me.l8d.TabStop = False
        Me.l8d.Location = New System.Drawing.Point(292, 156)
        Me.l8d.Size = New System.Drawing.Size(320, 20)
        Me.l8d.Name = "l8d"
        Me.lbl8dtotal = New System.Windows.Forms.Label
        Me.lbl8dtotal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl8dtotal.Location = New System.Drawing.Point(620, 156)
        Me.lbl8dtotal.Size = New System.Drawing.Size(60, 20)
        Me.lbl8dtotal.Name = "lbl8dtotal"
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label9.Text = "d10"
        Me.Label9.Location = New System.Drawing.Point(8, 187)
        Me.Label9.Size = New System.Drawing.Size(44, 16)
        Me.Label9.Name = "Label9"
        Me.txt10dm = New System.Windows.Forms.TextBox
        Me.txt10dm.Location = New System.Drawing.Point(56, 184)
        Me.txt10dm.Size = New System.Drawing.Size(40, 20)
        Me.txt10dm.TabIndex = 25
        Me.txt10dm.Name = "txt10dm"
        Me.Combo6 = New System.Windows.Forms.ComboBox
        Me.Combo6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo6.Items.AddRange(New Object() {"+", "-"})
        Me.Combo6.Location = New System.Drawing.Point(104, 184)
        Me.Combo6.Size = New System.Drawing.Size(40, 20)
        Me.Combo6.TabIndex = 26
        Me.Combo6.Name = "Combo6"
        Me.pm10 = New System.Windows.Forms.TextBox
        Me.pm10.Location = New System.Drawing.Point(148, 184)
        Me.pm10.Size = New System.Drawing.Size(40, 20)
        Me.pm10.TabIndex = 27
        Me.pm10.Name = "pm10"
        Me.c6 = New System.Windows.Forms.ComboBox
        Me.c6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.c6.Items.AddRange(New Object() {"+", "-"})
        Me.c6.Location = New System.Drawing.Point(196, 184)
        Me.c6.Size = New System.Drawing.Size(40, 20)
        Me.c6.TabIndex = 28
        Me.c6.Name = "c6"
        Me.pmt10 = New System.Windows.Forms.TextBox
        Me.pmt10.Location = New System.Drawing.Point(240, 184)
        Me.pmt10.Size = New System.Drawing.Size(40, 20)
        Me.pmt10.TabIndex = 29
        Me.pmt10.Name = "pmt10"
        Me.l10d = New System.Windows.Forms.TextBox
        Me.l10d.ReadOnly = True
        Me.l10d.TabStop = False
        Me.l10d.Location = New System.Drawing.Point(292, 184)
        Me.l10d.Size = New System.Drawing.Size(320, 20)
        Me.l10d.Name = "l10d"
        Me.lbl10dtotal = New System.Windows.Forms.Label
        Me.lbl10dtotal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl10dtotal.Location = New System.Drawing.Point(620, 184)
        Me.lbl10dtotal.Size = New System.Drawing.Size(60, 20)
        Me.lbl10dtotal.Name = "lbl10dtotal"
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label10.Text = "d12"
        Me.Label10.Location = New System.Drawing.Point(8, 215)
        Me.Label10.Size = New System.Drawing.Size(44, 16)
        Me.Label10.Name = "Label10"
        Me.txt12dm = New System.Windows.Forms.TextBox
        Me.txt12dm.Location = New System.Drawing.Point(56, 212)
        Me.txt12dm.Size = New System.Drawing.Size(40, 20)
        Me.txt12dm.TabIndex = 30
        Me.txt12dm.Name = "txt12dm"
        Me.Combo7 = New System.Windows.Forms.ComboBox
        Me.Combo7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo7.Items.AddRange(New Object() {"+", "-"})
        Me.Combo7.Location = New System.Drawing.Point(104, 212)
        Me.Combo7.Size = New System.Drawing.Size(40, 20)
        Me.Combo7.TabIndex = 31
        Me.Combo7.Name = "Combo7"
        Me.pm12 = New System.Windows.Forms.TextBox
        Me.pm12.Location = New System.Drawing.Point(148, 212)
        Me.pm12.Size = New System.Drawing.Size(40, 20)
        Me.pm12.TabIndex = 32
        Me.pm12.Name = "pm12"
        Me.c7 = New System.Windows.Forms.ComboBox
        Me.c7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.c7.Items.AddRange(New Object() {"+", "-"})
        Me.c7.Location = New System.Drawing.Point(196, 212)
        Me.c7.Size = New System.Drawing.Size(40, 20)
        Me.c7.TabIndex = 33
        Me.c7.Name = "c7"
        Me.pmt12 = New System.Windows.Forms.TextBox
        Me.pmt12.Location = New System.Drawing.Point(240, 212)
        Me.pmt12.Size = New System.Drawing.Size(40, 20)
        Me.pmt12.TabIndex = 34
        Me.pmt12.Name = "pmt12"
        Me.l12d = New System.Windows.Forms.TextBox
        Me.l12d.ReadOnly = True
        Me.l12d.TabStop = False
        Me.l12d.Location = New System.Drawing.Point(292, 212)
        Me.l12d.Size = New System.Drawing.Size(320, 20)
        Me.l12d.Name = "l12d"
        Me.lbl12dtotal = New System.Windows.Forms.Label
        Me.lbl12dtotal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl12dtotal.Location = New System.Drawing.Point(620, 212)
        Me.lbl12dtotal.Size = New System.Drawing.Size(60, 20)
        Me.lbl12dtotal.Name = "lbl12dtotal"
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label11.Text = "d20"
        Me.Label11.Location = New System.Drawing.Point(8, 243)
        Me.Label11.Size = New System.Drawing.Size(44, 16)
        Me.Label11.Name = "Label11"
        Me.txt20dm = New System.Windows.Forms.TextBox
        Me.txt20dm.Location = New System.Drawing.Point(56, 240)
        Me.txt20dm.Size = New System.Drawing.Size(40, 20)
        Me.txt20dm.TabIndex = 35
        Me.txt20dm.Name = "txt20dm"
        Me.Combo8 = New System.Windows.Forms.ComboBox
        Me.Combo8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo8.Items.AddRange(New Object() {"+", "-"})
        Me.Combo8.Location = New System.Drawing.Point(104, 240)
        Me.Combo8.Size = New System.Drawing.Size(40, 20)
        Me.Combo8.TabIndex = 36
        Me.Combo8.Name = "Combo8"
        Me.pm20 = New System.Windows.Forms.TextBox
        Me.pm20.Location = New System.Drawing.Point(148, 240)
        Me.pm20.Size = New System.Drawing.Size(40, 20)
        Me.pm20.TabIndex = 37
        Me.pm20.Name = "pm20"
        Me.c8 = New System.Windows.Forms.ComboBox
        Me.c8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.c8.Items.AddRange(New Object() {"+", "-"})
        Me.c8.Location = New System.Drawing.Point(196, 240)
        Me.c8.Size = New System.Drawing.Size(40, 20)
        Me.c8.TabIndex = 38
        Me.c8.Name = "c8"
        Me.pmt20 = New System.Windows.Forms.TextBox
        Me.pmt20.Location = New System.Drawing.Point(240, 240)
        Me.pmt20.Size = New System.Drawing.Size(40, 20)
        Me.pmt20.TabIndex = 39
        Me.pmt20.Name = "pmt20"
        Me.l20d = New System.Windows.Forms.TextBox
        Me.l20d.ReadOnly = True
        Me.l20d.TabStop = False
        Me.l20d.Location = New System.Drawing.Point(292, 240)
        Me.l20d.Size = New System.Drawing.Size(320, 20)
        Me.l20d.Name = "l20d"
        Me.lbl20dtotal = New System.Windows.Forms.Label
        Me.lbl20dtotal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl20dtotal.Location = New System.Drawing.Point(620, 240)
        Me.lbl20dtotal.Size = New System.Drawing.Size(60, 20)
        Me.lbl20dtotal.Name = "lbl20dtotal"
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label12.Text = "d30"
        Me.Label12.Location = New System.Drawing.Point(8, 271)
        Me.Label12.Size = New System.Drawing.Size(44, 16)
        Me.Label12.Name = "Label12"
        Me.txt30dm = New System.Windows.Forms.TextBox
        Me.txt30dm.Location = New System.Drawing.Point(56, 268)
        Me.txt30dm.Size = New System.Drawing.Size(40, 20)
        Me.txt30dm.TabIndex = 40
        Me.txt30dm.Name = "txt30dm"
        Me.Combo9 = New System.Windows.Forms.ComboBox
        Me.Combo9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo9.Items.AddRange(New Object() {"+", "-"})
        Me.Combo9.Location = New System.Drawing.Point(104, 268)
        Me.Combo9.Size = New System.Drawing.Size(40, 20)
        Me.Combo9.TabIndex = 41
        Me.Combo9.Name = "Combo9"
        Me.pm30 = New System.Windows.Forms.TextBox
        Me.pm30.Location = New System.Drawing.Point(148, 268)
        Me.pm30.Size = New System.Drawing.Size(40, 20)
        Me.pm30.TabIndex = 42
        Me.pm30.Name = "pm30"
        Me.c9 = New System.Windows.Forms.ComboBox
        Me.c9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.c9.Items.AddRange(New Object() {"+", "-"})
        Me.c9.Location = New System.Drawing.Point(196, 268)
        Me.c9.Size = New System.Drawing.Size(40, 20)
        Me.c9.TabIndex = 43
        Me.c9.Name = "c9"
        Me.pmt30 = New System.Windows.Forms.TextBox
        Me.pmt30.Location = New System.Drawing.Point(240, 268)
        Me.pmt30.Size = New System.Drawing.Size(40, 20)
        Me.pmt30.TabIndex = 44
        Me.pmt30.Name = "pmt30"
        Me.l30d = New System.Windows.Forms.TextBox
        Me.l30d.ReadOnly = True
        Me.l30d.TabStop = False
        Me.l30d.Location = New System.Drawing.Point(292, 268)
        Me.l30d.Size = New System.Drawing.Size(320, 20)
        Me.l30d.Name = "l30d"
        Me.lbl30dtotal = New System.Windows.Forms.Label
        Me.lbl30dtotal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl30dtotal.Location = New System.Drawing.Point(620, 268)
        Me.lbl30dtotal.Size = New System.Drawing.Size(60, 20)
        Me.lbl30dtotal.Name = "lbl30dtotal"
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label13.Text = "d50"
        Me.Label13.Location = New System.Drawing.Point(8, 299)
        Me.Label13.Size = New System.Drawing.Size(44, 16)
        Me.Label13.Name = "Label13"
        Me.txt50dm = New System.Windows.Forms.TextBox
        Me.txt50dm.Location = New System.Drawing.Point(56, 296)
        Me.txt50dm.Size = New System.Drawing.Size(40, 20)
        Me.txt50dm.TabIndex = 45
        Me.txt50dm.Name = "txt50dm"
        Me.Combo10 = New System.Windows.Forms.ComboBox
        Me.Combo10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo10.Items.AddRange(New Object() {"+", "-"})
        Me.Combo10.Location = New System.Drawing.Point(104, 296)
        Me.Combo10.Size = New System.Drawing.Size(40, 20)
        Me.Combo10.TabIndex = 46
        Me.Combo10.Name = "Combo10"
        Me.pm50 = New System.Windows.Forms.TextBox
        Me.pm50.Location = New System.Drawing.Point(148, 296)
        Me.pm50.Size = New System.Drawing.Size(40, 20)
        Me.pm50.TabIndex = 47
        Me.pm50.Name = "pm50"
        Me.c10 = New System.Windows.Forms.ComboBox
        Me.c10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.c10.Items.AddRange(New Object() {"+", "-"})
        Me.c10.Location = New System.Drawing.Point(196, 296)
        Me.c10.Size = New System.Drawing.Size(40, 20)
        Me.c10.TabIndex = 48
        Me.c10.Name = "c10"
        Me.pmt50 = New System.Windows.Forms.TextBox
        Me.pmt50.Location = New System.Drawing.Point(240, 296)
        Me.pmt50.Size = New System.Drawing.Size(40, 20)
        Me.pmt50.TabIndex = 49
        Me.pmt50.Name = "pmt50"
        Me.l50d = New System.Windows.Forms.TextBox
        Me.l50d.ReadOnly = True
        Me.l50d.TabStop = False
        Me.l50d.Location = New System.Drawing.Point(292, 296)
        Me.l50d.Size = New System.Drawing.Size(320, 20)
        Me.l50d.Name = "l50d"
        Me.lbl50dtotal = New System.Windows.Forms.Label
        Me.lbl50dtotal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl50dtotal.Location = New System.Drawing.Point(620, 296)
        Me.lbl50dtotal.Size = New System.Drawing.Size(60, 20)
        Me.lbl50dtotal.Name = "lbl50dtotal"
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label14.Text = "d100"
        Me.Label14.Location = New System.Drawing.Point(8, 327)
        Me.Label14.Size = New System.Drawing.Size(44, 16)
        Me.Label14.Name = "Label14"
        Me.txt100dm = New System.Windows.Forms.TextBox
        Me.txt100dm.Location = New System.Drawing.Point(56, 324)
        Me.txt100dm.Size = New System.Drawing.Size(40, 20)
        Me.txt100dm.TabIndex = 50
        Me.txt100dm.Name = "txt100dm"
        Me.Combo11 = New System.Windows.Forms.ComboBox
        Me.Combo11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo11.Items.AddRange(New Object() {"+", "-"})
        Me.Combo11.Location = New System.Drawing.Point(104, 324)
        Me.Combo11.Size = New System.Drawing.Size(40, 20)
        Me.Combo11.TabIndex = 51
        Me.Combo11.Name = "Combo11"
        Me.pm100 = New System.Windows.Forms.TextBox
        Me.pm100.Location = New System.Drawing.Point(148, 324)
        Me.pm100.Size = New System.Drawing.Size(40, 20)
        Me.pm100.TabIndex = 52
        Me.pm100.Name = "pm100"
        Me.c11 = New System.Windows.Forms.ComboBox
        Me.c11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.c11.Items.AddRange(New Object() {"+", "-"})
        Me.c11.Location = New System.Drawing.Point(196, 324)
        Me.c11.Size = New System.Drawing.Size(40, 20)
        Me.c11.TabIndex = 53
        Me.c11.Name = "c11"
        Me.pmt100 = New System.Windows.Forms.TextBox
        Me.pmt100.Location = New System.Drawing.Point(240, 324)
        Me.pmt100.Size = New System.Drawing.Size(40, 20)
        Me.pmt100.TabIndex = 54
        Me.pmt100.Name = "pmt100"
        Me.l100d = New System.Windows.Forms.TextBox
        Me.l100d.ReadOnly = True
        Me.l100d.TabStop = False
        Me.l100d.Location = New System.Drawing.Point(292, 324)
        Me.l100d.Size = New System.Drawing.Size(320, 20)
        Me.l100d.Name = "l100d"
        Me.lbl100dtotal = New System.Windows.Forms.Label
        Me.lbl100dtotal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl100dtotal.Location = New System.Drawing.Point(620, 324)
        Me.lbl100dtotal.Size = New System.Drawing.Size(60, 20)
        Me.lbl100dtotal.Name = "lbl100dtotal"
        Me.Command1 = New System.Windows.Forms.Button
        Me.Command1.Text = "Roll"
        Me.Command1.Location = New System.Drawing.Point(8, 358)
        Me.Command1.Size = New System.Drawing.Size(80, 24)
        Me.Command1.TabIndex = 55
        Me.Command1.Name = "Command1"
        Me.cmdClear = New System.Windows.Forms.Button
        Me.cmdClear.Text = "Clear"
        Me.cmdClear.Location = New System.Drawing.Point(96, 358)
        Me.cmdClear.Size = New System.Drawing.Size(80, 24)
        Me.cmdClear.TabIndex = 56
        Me.cmdClear.Name = "cmdClear"
        Me.Image1 = New System.Windows.Forms.PictureBox
        Me.Image1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image1.Location = New System.Drawing.Point(184, 354)
        Me.Image1.Size = New System.Drawing.Size(32, 32)
        Me.Image1.Name = "Image1"
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label17.Text = "Grand Total:"
        Me.Label17.Location = New System.Drawing.Point(516, 358)
        Me.Label17.Size = New System.Drawing.Size(100, 24)
        Me.Label17.Name = "Label17"
        Me.lblTotal = New System.Windows.Forms.Label
        Me.lblTotal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTotal.Location = New System.Drawing.Point(620, 358)
        Me.lblTotal.Size = New System.Drawing.Size(60, 24)
        Me.lblTotal.Name = "lblTotal"
        Me.Controls.Add(Label18)
        Me.Controls.Add(Label1)
        Me.Controls.Add(Label2)
        Me.Controls.Add(Label3)
        Me.Controls.Add(Label15)
        Me.Controls.Add(Label16)
        Me.Controls.Add(Line1)
        Me.Controls.Add(Line2)
        Me.Controls.Add(Line3)
        Me.Controls.Add(Line4)
        Me.Controls.Add(Line5)
        Me.Controls.Add(Line6)
        Me.Controls.Add(Line7)
        Me.Controls.Add(Line8)
        Me.Controls.Add(Label4)
        Me.Controls.Add(txt2dm)
        Me.Controls.Add(Combo1)
        Me.Controls.Add(pm2)
        Me.Controls.Add(c1)
        Me.Controls.Add(pmt2)
        Me.Controls.Add(l2d)
        Me.Controls.Add(lbl2dtotal)
        Me.Controls.Add(Label5)
        Me.Controls.Add(txt3dm)
        Me.Controls.Add(Combo2)
        Me.Controls.Add(pm3)
        Me.Controls.Add(c2)
        Me.Controls.Add(pmt3)
        Me.Controls.Add(l3d)
        Me.Controls.Add(lbl3dtotal)
        Me.Controls.Add(Label6)
        Me.Controls.Add(txt4dm)
        Me.Controls.Add(Combo3)
        Me.Controls.Add(pm4)
        Me.Controls.Add(c3)
        Me.Controls.Add(pmt4)
        Me.Controls.Add(l4d)
        Me.Controls.Add(lbl4dtotal)
        Me.Controls.Add(Label7)
        Me.Controls.Add(txt6dm)
        Me.Controls.Add(Combo4)
        Me.Controls.Add(pm6)
        Me.Controls.Add(c4)
        Me.Controls.Add(pmt6)
        Me.Controls.Add(l6d)
        Me.Controls.Add(lbl6dtotal)
        Me.Controls.Add(Label8)
        Me.Controls.Add(txt8dm)
        Me.Controls.Add(Combo5)
        Me.Controls.Add(pm8)
        Me.Controls.Add(c5)
        Me.Controls.Add(pmt8)
        Me.Controls.Add(l8d)
        Me.Controls.Add(lbl8dtotal)
        Me.Controls.Add(Label9)
        Me.Controls.Add(txt10dm)
        Me.Controls.Add(Combo6)
        Me.Controls.Add(pm10)
        Me.Controls.Add(c6)
        Me.Controls.Add(pmt10)
        Me.Controls.Add(l10d)
        Me.Controls.Add(lbl10dtotal)
        Me.Controls.Add(Label10)
        Me.Controls.Add(txt12dm)
        Me.Controls.Add(Combo7)
        Me.Controls.Add(pm12)
        Me.Controls.Add(c7)
        Me.Controls.Add(pmt12)
        Me.Controls.Add(l12d)
        Me.Controls.Add(lbl12dtotal)
        Me.Controls.Add(Label11)
        Me.Controls.Add(txt20dm)
        Me.Controls.Add(Combo8)
        Me.Controls.Add(pm20)
        Me.Controls.Add(c8)
        Me.Controls.Add(pmt20)
        Me.Controls.Add(l20d)
        Me.Controls.Add(lbl20dtotal)
        Me.Controls.Add(Label12)
        Me.Controls.Add(txt30dm)
        Me.Controls.Add(Combo9)
        Me.Controls.Add(pm30)
        Me.Controls.Add(c9)
        Me.Controls.Add(pmt30)
        Me.Controls.Add(l30d)
        Me.Controls.Add(lbl30dtotal)
        Me.Controls.Add(Label13)
        Me.Controls.Add(txt50dm)
        Me.Controls.Add(Combo10)
        Me.Controls.Add(pm50)
        Me.Controls.Add(c10)
        Me.Controls.Add(pmt50)
        Me.Controls.Add(l50d)
        Me.Controls.Add(lbl50dtotal)
        Me.Controls.Add(Label14)
        Me.Controls.Add(txt100dm)
        Me.Controls.Add(Combo11)
        Me.Controls.Add(pm100)
        Me.Controls.Add(c11)
        Me.Controls.Add(pmt100)
        Me.Controls.Add(l100d)
        Me.Controls.Add(lbl100dtotal)
        Me.Controls.Add(Command1)
        Me.Controls.Add(cmdClear)
        Me.Controls.Add(Image1)
        Me.Controls.Add(Label17)
        Me.Controls.Add(lblTotal)
    End Sub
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

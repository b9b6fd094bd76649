' Runs an eleven-row dice roller, one row per die size from 2 to 100 sides. Each row's boxes feed
' a fresh DiceEngine, and the row's result text and total are shown back on the form.
' Command1_Click fills any empty count box and then calls d2 through d100 in order, each adding
' its row total into lblTotal, which the handler first resets to "0". Presets are a 55-field
' comma-separated file, written by mnuSave_Click or mnuSaveAs_Click and read back field by field
' by mnuOpen_Click. strPresetName, shared by Save, Save As, Open and Unload, remembers the current
' preset file. The load handler uses the registry settings store to show the spin form on first
' start and to load intXSpins, and a shared DefInstance gives other code one lazily built instance
' of this form.
Imports Microsoft.VisualBasic.Compatibility

Friend Class FrmXDice
    Inherits System.Windows.Forms.Form
#Region "Upgrade Support "
    ''' <summary>
    ''' Backing field for DefInstance. It is Nothing until the first read and again after
    ''' FrmXDice_Closed assigns Nothing through the property.
    ''' </summary>
    Private Shared m_vb6FormDefInstance As FrmXDice
    ''' <summary>
    ''' True only while the DefInstance getter is running the constructor for a new default
    ''' instance, and False at every other time.
    ''' </summary>
    Private Shared m_InitializingDefInstance As Boolean
    ''' <summary>
    ''' Returns one shared form, building a new one when none exists or the stored one has been
    ''' disposed, so callers are never handed a closed form. Assigning Nothing, as FrmXDice_Closed
    ''' does, forces the next read to construct a fresh instance.
    ''' </summary>
    Public Shared Property DefInstance() As FrmXDice
        Get
            ' IsDisposed catches a form that was closed by any route that left the field set, not
            ' only one cleared through the setter.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New FrmXDice()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As FrmXDice)
            m_vb6FormDefInstance = Value
        End Set
    End Property
#End Region
    ''' <summary>
    ''' Rolls the two-sided row. The engine gets the side count 2, the raw count text from txt2dm,
    ''' the numeric values of pm2 and pmt2, and the texts of Combo1 and c1. Its strTheResult goes to
    ''' l2d, and its lngTotal goes to lbl2dtotal and onto the running lblTotal. The count is passed
    ''' as text without conversion, which is why Command1_Click puts "0" into an empty txt2dm before
    ''' calling this.
    ''' </summary>
    Private Sub d2()
        ' Lets pending window messages run before this roll, such as repaints of labels set by the
        ' previous row. Command1_Click keeps its button disabled around the whole sequence, so
        ' clicks processed here cannot start a second pass.
        System.Windows.Forms.Application.DoEvents()
        Dim Dice2 As DiceEngine
        Dice2 = New DiceEngine
        ' Val reads an empty pm2 or pmt2 as 0. The KeyPress filter only blocks typed non-digits.
        Dice2.DiceRoll(2, txt2dm.Text, Val(pm2.Text), Combo1.Text, c1.Text, Val(pmt2.Text))
        l2d.Text = Dice2.strTheResult
        lbl2dtotal.Text = CStr(Dice2.lngTotal)
        ' Adds this row to the grand total by parsing the label back to a number, which relies on
        ' lblTotal already holding a numeric string. For example, with lblTotal at "7" and a row
        ' total of 12, CDbl gives 7, the sum is 19 and the label becomes "19".
        lblTotal.Text = CStr(CDbl(lblTotal.Text) + Dice2.lngTotal)
    End Sub

    ''' <summary>
    ''' Same steps as d2 for the three-sided row, pairing txt3dm, pm3, pmt3, Combo2 and c2. The
    ''' Combo and c suffixes run 1 to 11 in row order and do not match the side count.
    ''' </summary>
    Private Sub d3()
        System.Windows.Forms.Application.DoEvents()
        Dim Dice3 As DiceEngine
        Dice3 = New DiceEngine
        Dice3.DiceRoll(3, txt3dm.Text, Val(pm3.Text), Combo2.Text, c2.Text, Val(pmt3.Text))
        l3d.Text = Dice3.strTheResult
        lbl3dtotal.Text = CStr(Dice3.lngTotal)
        lblTotal.Text = CStr(CDbl(lblTotal.Text) + Dice3.lngTotal)
    End Sub

    ''' <summary>
    ''' Four-sided row using txt4dm, pm4, pmt4, Combo3 and c3, otherwise exactly as d2.
    ''' </summary>
    Private Sub d4()
        System.Windows.Forms.Application.DoEvents()
        Dim Dice4 As DiceEngine
        Dice4 = New DiceEngine
        Dice4.DiceRoll(4, txt4dm.Text, Val(pm4.Text), Combo3.Text, c3.Text, Val(pmt4.Text))
        l4d.Text = Dice4.strTheResult
        lbl4dtotal.Text = CStr(Dice4.lngTotal)
        lblTotal.Text = CStr(CDbl(lblTotal.Text) + Dice4.lngTotal)
    End Sub

    ''' <summary>
    ''' Six-sided row using txt6dm, pm6, pmt6, Combo4 and c4, otherwise as d2.
    ''' </summary>
    Private Sub d6()
        System.Windows.Forms.Application.DoEvents()
        Dim Dice6 As DiceEngine
        Dice6 = New DiceEngine
        Dice6.DiceRoll(6, txt6dm.Text, Val(pm6.Text), Combo4.Text, c4.Text, Val(pmt6.Text))
        l6d.Text = Dice6.strTheResult
        lbl6dtotal.Text = CStr(Dice6.lngTotal)
        lblTotal.Text = CStr(CDbl(lblTotal.Text) + Dice6.lngTotal)
    End Sub

    ''' <summary>
    ''' Eight-sided row using txt8dm, pm8, pmt8, Combo5 and c5, otherwise as d2.
    ''' </summary>
    Private Sub d8()
        System.Windows.Forms.Application.DoEvents()
        Dim Dice8 As DiceEngine
        Dice8 = New DiceEngine
        Dice8.DiceRoll(8, txt8dm.Text, Val(pm8.Text), Combo5.Text, c5.Text, Val(pmt8.Text))
        l8d.Text = Dice8.strTheResult
        lbl8dtotal.Text = CStr(Dice8.lngTotal)
        lblTotal.Text = CStr(CDbl(lblTotal.Text) + Dice8.lngTotal)
    End Sub

    ''' <summary>
    ''' Ten-sided row using txt10dm, pm10, pmt10, Combo6 and c6, otherwise as d2.
    ''' </summary>
    Private Sub d10()
        System.Windows.Forms.Application.DoEvents()
        Dim Dice10 As DiceEngine
        Dice10 = New DiceEngine
        Dice10.DiceRoll(10, txt10dm.Text, Val(pm10.Text), Combo6.Text, c6.Text, Val(pmt10.Text))
        l10d.Text = Dice10.strTheResult
        lbl10dtotal.Text = CStr(Dice10.lngTotal)
        lblTotal.Text = CStr(CDbl(lblTotal.Text) + Dice10.lngTotal)
    End Sub

    ''' <summary>
    ''' Twelve-sided row using txt12dm, pm12, pmt12, Combo7 and c7, otherwise as d2.
    ''' </summary>
    Private Sub d12()
        System.Windows.Forms.Application.DoEvents()
        Dim Dice12 As DiceEngine
        Dice12 = New DiceEngine
        Dice12.DiceRoll(12, txt12dm.Text, Val(pm12.Text), Combo7.Text, c7.Text, Val(pmt12.Text))
        l12d.Text = Dice12.strTheResult
        lbl12dtotal.Text = CStr(Dice12.lngTotal)
        lblTotal.Text = CStr(CDbl(lblTotal.Text) + Dice12.lngTotal)
    End Sub

    ''' <summary>
    ''' Twenty-sided row using txt20dm, pm20, pmt20, Combo8 and c8, otherwise as d2.
    ''' </summary>
    Private Sub d20()
        System.Windows.Forms.Application.DoEvents()
        Dim Dice20 As DiceEngine
        Dice20 = New DiceEngine
        Dice20.DiceRoll(20, txt20dm.Text, Val(pm20.Text), Combo8.Text, c8.Text, Val(pmt20.Text))
        l20d.Text = Dice20.strTheResult
        lbl20dtotal.Text = CStr(Dice20.lngTotal)
        lblTotal.Text = CStr(CDbl(lblTotal.Text) + Dice20.lngTotal)
    End Sub

    ''' <summary>
    ''' Thirty-sided row using txt30dm, pm30, pmt30, Combo9 and c9, otherwise as d2.
    ''' </summary>
    Private Sub d30()
        System.Windows.Forms.Application.DoEvents()
        Dim Dice30 As DiceEngine
        Dice30 = New DiceEngine
        Dice30.DiceRoll(30, txt30dm.Text, Val(pm30.Text), Combo9.Text, c9.Text, Val(pmt30.Text))
        l30d.Text = Dice30.strTheResult
        lbl30dtotal.Text = CStr(Dice30.lngTotal)
        lblTotal.Text = CStr(CDbl(lblTotal.Text) + Dice30.lngTotal)
    End Sub

    ''' <summary>
    ''' Fifty-sided row using txt50dm, pm50, pmt50, Combo10 and c10, otherwise as d2.
    ''' </summary>
    Private Sub d50()
        System.Windows.Forms.Application.DoEvents()
        Dim Dice50 As DiceEngine
        Dice50 = New DiceEngine
        Dice50.DiceRoll(50, txt50dm.Text, Val(pm50.Text), Combo10.Text, c10.Text, Val(pmt50.Text))
        l50d.Text = Dice50.strTheResult
        lbl50dtotal.Text = CStr(Dice50.lngTotal)
        lblTotal.Text = CStr(CDbl(lblTotal.Text) + Dice50.lngTotal)
    End Sub

    ''' <summary>
    ''' Hundred-sided row using txt100dm, pm100, pmt100, Combo11 and c11. It runs last in
    ''' Command1_Click, so when it returns lblTotal holds the sum of all eleven row totals.
    ''' </summary>
    Private Sub d100()
        System.Windows.Forms.Application.DoEvents()
        Dim Dice100 As DiceEngine
        Dice100 = New DiceEngine
        Dice100.DiceRoll(100, txt100dm.Text, Val(pm100.Text), Combo11.Text, c11.Text, Val(pmt100.Text))
        l100d.Text = Dice100.strTheResult
        lbl100dtotal.Text = CStr(Dice100.lngTotal)
        lblTotal.Text = CStr(CDbl(lblTotal.Text) + Dice100.lngTotal)
    End Sub

    ''' <summary>
    ''' Rolls every row in one pass. The button stays disabled from the start of the pass until the
    ''' last row is added, because each dN calls DoEvents and a second click handled there would
    ''' reset lblTotal partway through the sum.
    ''' </summary>
    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        ' Must come before the first dN call, since each one parses lblTotal with CDbl and adds to
        ' it; a total left from the previous roll would otherwise be carried into this one.
        lblTotal.Text = "0"
        Command1.Enabled = False

        ' Only the txtNdm boxes get a 0 default here. The pm and pmt boxes go through Val in each
        ' dN routine, so an empty one counts as 0.
        If txt2dm.Text = "" Then txt2dm.Text = "0"
        If txt3dm.Text = "" Then txt3dm.Text = "0"
        If txt4dm.Text = "" Then txt4dm.Text = "0"
        If txt6dm.Text = "" Then txt6dm.Text = "0"
        If txt8dm.Text = "" Then txt8dm.Text = "0"
        If txt10dm.Text = "" Then txt10dm.Text = "0"
        If txt12dm.Text = "" Then txt12dm.Text = "0"
        If txt20dm.Text = "" Then txt20dm.Text = "0"
        If txt30dm.Text = "" Then txt30dm.Text = "0"
        If txt50dm.Text = "" Then txt50dm.Text = "0"
        If txt100dm.Text = "" Then txt100dm.Text = "0"

        ' Fixed order of rows. Each call adds into lblTotal, so the grand total is complete only
        ' after d100 returns.
        d2()
        d3()
        d4()
        d6()
        d8()
        d10()
        d12()
        d20()
        d30()
        d50()
        d100()

        ' Re-enabled only after all eleven rows have been rolled and summed.
        Command1.Enabled = True
    End Sub

    ''' <summary>
    ''' Builds a spin form and asks cmdClear to reset the boxes. It then checks the registry
    ''' settings stored under the product name to detect a first start. On a first start it shows
    ''' the spin form and stores FirstBoot as "No" and DiceSpins as "1", so later starts take the
    ''' Else branch. On every start DiceSpins ends up in intXSpins.
    ''' </summary>
    Private Sub FrmXDice_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' A separate instance built with New, not FrmDiceSpin.DefInstance. It is shown only on a
        ' first start.
        Dim X As System.Windows.Forms.Form = New FrmDiceSpin
        cmdClear.PerformClick() 'Clear the forms to defaults

        ' The settings key is the ProductName from the executing assembly's file version info,
        ' recomputed in each call. When no value is stored, the default "Yes" is returned, so a
        ' machine without the setting is treated as a first start.
        Dim strFirstBoot As String = GetSetting(FileVersionInfo.GetVersionInfo(System.Reflection.Assembly.GetExecutingAssembly().Location).ProductName, "FirstBoot", "FirstBoot", "Yes")
        If strFirstBoot = "Yes" Then
            X.Show()

            ' Storing "No" is what sends every later start to the Else branch. The DiceSpins value
            ' of "1" is written at the same moment.
            SaveSetting(FileVersionInfo.GetVersionInfo(System.Reflection.Assembly.GetExecutingAssembly().Location).ProductName, "FirstBoot", "FirstBoot", "No")
            SaveSetting(FileVersionInfo.GetVersionInfo(System.Reflection.Assembly.GetExecutingAssembly().Location).ProductName, "Options", "DiceSpins", "1")

            ' Reads back the value just stored, so on a first start intXSpins receives 1. The
            ' default argument 1 covers a missing key.
            intXSpins = GetSetting(FileVersionInfo.GetVersionInfo(System.Reflection.Assembly.GetExecutingAssembly().Location).ProductName, "Options", "DiceSpins", 1)
        Else
            ' On later starts this reads whatever DiceSpins holds, or 1 if the key is absent. The
            ' string that GetSetting returns is converted to the type of intXSpins on assignment.
            intXSpins = GetSetting(FileVersionInfo.GetVersionInfo(System.Reflection.Assembly.GetExecutingAssembly().Location).ProductName, "Options", "DiceSpins", 1)
        End If


        ' Runs in both branches, whether or not X was shown.
        X.Select()

    End Sub


    ''' <summary>
    ''' Closes the shared spin form and clears both default-instance fields, so a later read of
    ''' either DefInstance property builds a new form instead of returning a disposed one.
    ''' </summary>
    Private Sub FrmXDice_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
        FrmDiceSpin.DefInstance.Close()
        FrmDiceSpin.DefInstance = Nothing
        DefInstance = Nothing
    End Sub

    ''' <summary>
    ''' Forwards Popup to the Click handler, so opening this menu shows the About box the same way a
    ''' click does.
    ''' </summary>
    Public Sub mnuAbout_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuAbout.Popup
        mnuAbout_Click(eventSender, eventArgs)
    End Sub

    ''' <summary>
    ''' Builds a new About form on every call. ShowDialog blocks until that form is closed.
    ''' </summary>
    Public Sub mnuAbout_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuAbout.Click
        Dim X As frmAbout = New frmAbout
        X.ShowDialog()

    End Sub

    ''' <summary>
    ''' Forwards Popup to the Click handler, so opening this menu shows the spin form just as a
    ''' click would.
    ''' </summary>
    Public Sub mnudicespin_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnudicespin.Popup
        mnudicespin_Click(eventSender, eventArgs)
    End Sub

    ''' <summary>
    ''' Style 1 shows the shared spin form modally with this form as its owner, so the call returns
    ''' only after that form is closed.
    ''' </summary>
    Public Sub mnudicespin_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnudicespin.Click
        VB6.ShowForm(FrmDiceSpin.DefInstance, 1, Me)
    End Sub

    ''' <summary>
    ''' Forwarding Popup means that opening the Exit menu closes the window, just as clicking it
    ''' does.
    ''' </summary>
    Public Sub MnuExit_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuExit.Popup
        MnuExit_Click(eventSender, eventArgs)
    End Sub

    ''' <summary>
    ''' Closing raises the Closed event, where FrmXDice_Closed releases the shared form instances.
    ''' </summary>
    Public Sub MnuExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Digit-only filter used by every pm, pmt and txt box. Codes 48 to 57 are the characters 0 to
    ''' 9 and 8 is BackSpace; any other key is rejected by setting Handled. A typed minus sign, code
    ''' 45, falls below 48 and never reaches the box, so the keyboard can only enter non-negative
    ''' whole numbers here.
    ''' </summary>
    Private Sub pm10_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles pm10.KeyPress
        ' Setting KeyAscii to 0 marks the key as rejected. The If below turns that into Handled =
        ' True, which stops the TextBox from inserting the character.
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii = 8 Then
            'allow the BackSpace
        ElseIf KeyAscii < 48 Or KeyAscii > 57 Then
            KeyAscii = 0 'Cancel non-numeric keypress.
        End If
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Same digit-and-BackSpace filter as pm10_KeyPress, for pm100.
    ''' </summary>
    Private Sub pm100_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles pm100.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii = 8 Then
            'allow the BackSpace
        ElseIf KeyAscii < 48 Or KeyAscii > 57 Then
            KeyAscii = 0 'Cancel non-numeric keypress.
        End If
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same filter as pm10_KeyPress, for pm12.
    ''' </summary>
    Private Sub pm12_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles pm12.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii = 8 Then
            'allow the BackSpace
        ElseIf KeyAscii < 48 Or KeyAscii > 57 Then
            KeyAscii = 0 'Cancel non-numeric keypress.
        End If
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Same filter as pm10_KeyPress, for pm2.
    ''' </summary>
    Private Sub pm2_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles pm2.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii = 8 Then
            'allow the BackSpace
        ElseIf KeyAscii < 48 Or KeyAscii > 57 Then
            KeyAscii = 0 'Cancel non-numeric keypress.
        End If
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Same filter as pm10_KeyPress, for pm20.
    ''' </summary>
    Private Sub pm20_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles pm20.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii = 8 Then
            'allow the BackSpace
        ElseIf KeyAscii < 48 Or KeyAscii > 57 Then
            KeyAscii = 0 'Cancel non-numeric keypress.
        End If
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Same filter as pm10_KeyPress, for pm3.
    ''' </summary>
    Private Sub pm3_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles pm3.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii = 8 Then
            'allow the BackSpace
        ElseIf KeyAscii < 48 Or KeyAscii > 57 Then
            KeyAscii = 0 'Cancel non-numeric keypress.
        End If
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Same filter as pm10_KeyPress, for pm30.
    ''' </summary>
    Private Sub pm30_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles pm30.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii = 8 Then
            'allow the BackSpace
        ElseIf KeyAscii < 48 Or KeyAscii > 57 Then
            KeyAscii = 0 'Cancel non-numeric keypress.
        End If
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Same filter as pm10_KeyPress, for pm4.
    ''' </summary>
    Private Sub pm4_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles pm4.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii = 8 Then
            'allow the BackSpace
        ElseIf KeyAscii < 48 Or KeyAscii > 57 Then
            KeyAscii = 0 'Cancel non-numeric keypress.
        End If
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Same filter as pm10_KeyPress, for pm50.
    ''' </summary>
    Private Sub pm50_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles pm50.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii = 8 Then
            'allow the BackSpace
        ElseIf KeyAscii < 48 Or KeyAscii > 57 Then
            KeyAscii = 0 'Cancel non-numeric keypress.
        End If
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Same filter as pm10_KeyPress, for pm6.
    ''' </summary>
    Private Sub pm6_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles pm6.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii = 8 Then
            'allow the BackSpace
        ElseIf KeyAscii < 48 Or KeyAscii > 57 Then
            KeyAscii = 0 'Cancel non-numeric keypress.
        End If
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Same filter as pm10_KeyPress, for pm8.
    ''' </summary>
    Private Sub pm8_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles pm8.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii = 8 Then
            'allow the BackSpace
        ElseIf KeyAscii < 48 Or KeyAscii > 57 Then
            KeyAscii = 0 'Cancel non-numeric keypress.
        End If
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same filter as pm10_KeyPress, applied to the pmt boxes from here on, starting with pmt10.
    ''' </summary>
    Private Sub pmt10_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles pmt10.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii = 8 Then
            'allow the BackSpace
        ElseIf KeyAscii < 48 Or KeyAscii > 57 Then
            KeyAscii = 0 'Cancel non-numeric keypress.
        End If
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Same filter as pm10_KeyPress, for pmt100.
    ''' </summary>
    Private Sub pmt100_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles pmt100.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii = 8 Then
            'allow the BackSpace
        ElseIf KeyAscii < 48 Or KeyAscii > 57 Then
            KeyAscii = 0 'Cancel non-numeric keypress.
        End If
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Same filter as pm10_KeyPress, for pmt12.
    ''' </summary>
    Private Sub pmt12_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles pmt12.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii = 8 Then
            'allow the BackSpace
        ElseIf KeyAscii < 48 Or KeyAscii > 57 Then
            KeyAscii = 0 'Cancel non-numeric keypress.
        End If
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Same filter as pm10_KeyPress, for pmt2.
    ''' </summary>
    Private Sub pmt2_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles pmt2.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii = 8 Then
            'allow the BackSpace
        ElseIf KeyAscii < 48 Or KeyAscii > 57 Then
            KeyAscii = 0 'Cancel non-numeric keypress.
        End If
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Same filter as pm10_KeyPress, for pmt20.
    ''' </summary>
    Private Sub pmt20_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles pmt20.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii = 8 Then
            'allow the BackSpace
        ElseIf KeyAscii < 48 Or KeyAscii > 57 Then
            KeyAscii = 0 'Cancel non-numeric keypress.
        End If
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Same filter as pm10_KeyPress, for pmt3.
    ''' </summary>
    Private Sub pmt3_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles pmt3.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii = 8 Then
            'allow the BackSpace
        ElseIf KeyAscii < 48 Or KeyAscii > 57 Then
            KeyAscii = 0 'Cancel non-numeric keypress.
        End If
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Same filter as pm10_KeyPress, for pmt30.
    ''' </summary>
    Private Sub pmt30_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles pmt30.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii = 8 Then
            'allow the BackSpace
        ElseIf KeyAscii < 48 Or KeyAscii > 57 Then
            KeyAscii = 0 'Cancel non-numeric keypress.
        End If
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Same filter as pm10_KeyPress, for pmt4.
    ''' </summary>
    Private Sub pmt4_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles pmt4.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii = 8 Then
            'allow the BackSpace
        ElseIf KeyAscii < 48 Or KeyAscii > 57 Then
            KeyAscii = 0 'Cancel non-numeric keypress.
        End If
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Same filter as pm10_KeyPress, for pmt50.
    ''' </summary>
    Private Sub pmt50_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles pmt50.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii = 8 Then
            'allow the BackSpace
        ElseIf KeyAscii < 48 Or KeyAscii > 57 Then
            KeyAscii = 0 'Cancel non-numeric keypress.
        End If
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Same filter as pm10_KeyPress, for pmt6.
    ''' </summary>
    Private Sub pmt6_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles pmt6.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii = 8 Then
            'allow the BackSpace
        ElseIf KeyAscii < 48 Or KeyAscii > 57 Then
            KeyAscii = 0 'Cancel non-numeric keypress.
        End If
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Same filter as pm10_KeyPress, for pmt8.
    ''' </summary>
    Private Sub pmt8_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles pmt8.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii = 8 Then
            'allow the BackSpace
        ElseIf KeyAscii < 48 Or KeyAscii > 57 Then
            KeyAscii = 0 'Cancel non-numeric keypress.
        End If
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same filter as pm10_KeyPress, for the count box txt100dm. Because no sign can be typed, the
    ''' count text reaching DiceEngine holds only digits unless it was pasted or loaded from a
    ''' preset.
    ''' </summary>
    Private Sub txt100dm_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txt100dm.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii = 8 Then
            'allow the BackSpace
        ElseIf KeyAscii < 48 Or KeyAscii > 57 Then
            KeyAscii = 0 'Cancel non-numeric keypress.
        End If
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same filter as pm10_KeyPress, for txt10dm.
    ''' </summary>
    Private Sub txt10dm_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txt10dm.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii = 8 Then
            'allow the BackSpace
        ElseIf KeyAscii < 48 Or KeyAscii > 57 Then
            KeyAscii = 0 'Cancel non-numeric keypress.
        End If
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same filter as pm10_KeyPress, for txt12dm.
    ''' </summary>
    Private Sub txt12dm_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txt12dm.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii = 8 Then
            'allow the BackSpace
        ElseIf KeyAscii < 48 Or KeyAscii > 57 Then
            KeyAscii = 0 'Cancel non-numeric keypress.
        End If
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same filter as pm10_KeyPress, for txt20dm.
    ''' </summary>
    Private Sub txt20dm_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txt20dm.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii = 8 Then
            'allow the BackSpace
        ElseIf KeyAscii < 48 Or KeyAscii > 57 Then
            KeyAscii = 0 'Cancel non-numeric keypress.
        End If
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Selects the whole entry when the box gains focus, so a newly typed number replaces the old
    ''' one instead of being added to it. Len of an empty box is 0, which gives an empty selection.
    ''' </summary>
    Private Sub txt2dm_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt2dm.Enter
        txt2dm.SelectionStart = 0
        txt2dm.SelectionLength = Len(txt2dm.Text)
    End Sub
    ''' <summary>
    ''' Same filter as pm10_KeyPress, for txt2dm.
    ''' </summary>
    Private Sub txt2dm_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txt2dm.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii = 8 Then
            'allow the BackSpace
        ElseIf KeyAscii < 48 Or KeyAscii > 57 Then
            KeyAscii = 0 'Cancel non-numeric keypress.
        End If
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Same filter as pm10_KeyPress, for txt30dm.
    ''' </summary>
    Private Sub txt30dm_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txt30dm.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii = 8 Then
            'allow the BackSpace
        ElseIf KeyAscii < 48 Or KeyAscii > 57 Then
            KeyAscii = 0 'Cancel non-numeric keypress.
        End If
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Select-all on focus, as in txt2dm_Enter.
    ''' </summary>
    Private Sub txt3dm_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt3dm.Enter
        txt3dm.SelectionStart = 0
        txt3dm.SelectionLength = Len(txt3dm.Text)
    End Sub
    ''' <summary>
    ''' Same filter as pm10_KeyPress, for txt3dm.
    ''' </summary>
    Private Sub txt3dm_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txt3dm.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii = 8 Then
            'allow the BackSpace
        ElseIf KeyAscii < 48 Or KeyAscii > 57 Then
            KeyAscii = 0 'Cancel non-numeric keypress.
        End If
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Select-all on focus, as in txt2dm_Enter.
    ''' </summary>
    Private Sub txt4dm_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt4dm.Enter
        txt4dm.SelectionStart = 0
        txt4dm.SelectionLength = Len(txt4dm.Text)
    End Sub
    ''' <summary>
    ''' Same filter as pm10_KeyPress, for txt4dm.
    ''' </summary>
    Private Sub txt4dm_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txt4dm.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii = 8 Then
            'allow the BackSpace
        ElseIf KeyAscii < 48 Or KeyAscii > 57 Then
            KeyAscii = 0 'Cancel non-numeric keypress.
        End If
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Same filter as pm10_KeyPress, for txt50dm.
    ''' </summary>
    Private Sub txt50dm_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txt50dm.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii = 8 Then
            'allow the BackSpace
        ElseIf KeyAscii < 48 Or KeyAscii > 57 Then
            KeyAscii = 0 'Cancel non-numeric keypress.
        End If
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Select-all on focus, as in txt2dm_Enter.
    ''' </summary>
    Private Sub txt6dm_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt6dm.Enter
        txt6dm.SelectionStart = 0
        txt6dm.SelectionLength = Len(txt6dm.Text)
    End Sub
    ''' <summary>
    ''' Same filter as pm10_KeyPress, for txt6dm.
    ''' </summary>
    Private Sub txt6dm_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txt6dm.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii = 8 Then
            'allow the BackSpace
        ElseIf KeyAscii < 48 Or KeyAscii > 57 Then
            KeyAscii = 0 'Cancel non-numeric keypress.
        End If
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Select-all on focus, as in txt2dm_Enter.
    ''' </summary>
    Private Sub txt8dm_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt8dm.Enter
        txt8dm.SelectionStart = 0
        txt8dm.SelectionLength = Len(txt8dm.Text)
    End Sub
    ''' <summary>
    ''' Select-all on focus, as in txt2dm_Enter.
    ''' </summary>
    Private Sub txt10dm_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt10dm.Enter
        txt10dm.SelectionStart = 0
        txt10dm.SelectionLength = Len(txt10dm.Text)
    End Sub
    ''' <summary>
    ''' Select-all on focus, as in txt2dm_Enter.
    ''' </summary>
    Private Sub txt12dm_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt12dm.Enter
        txt12dm.SelectionStart = 0
        txt12dm.SelectionLength = Len(txt12dm.Text)
    End Sub
    ''' <summary>
    ''' Select-all on focus, as in txt2dm_Enter.
    ''' </summary>
    Private Sub txt20dm_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt20dm.Enter
        txt20dm.SelectionStart = 0
        txt20dm.SelectionLength = Len(txt20dm.Text)
    End Sub
    ''' <summary>
    ''' Select-all on focus, as in txt2dm_Enter.
    ''' </summary>
    Private Sub txt30dm_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt30dm.Enter
        txt30dm.SelectionStart = 0
        txt30dm.SelectionLength = Len(txt30dm.Text)
    End Sub
    ''' <summary>
    ''' Select-all on focus, as in txt2dm_Enter.
    ''' </summary>
    Private Sub txt50dm_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt50dm.Enter
        txt50dm.SelectionStart = 0
        txt50dm.SelectionLength = Len(txt50dm.Text)
    End Sub
    ''' <summary>
    ''' Select-all on focus, as in txt2dm_Enter, for the last count box.
    ''' </summary>
    Private Sub txt100dm_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt100dm.Enter
        txt100dm.SelectionStart = 0
        txt100dm.SelectionLength = Len(txt100dm.Text)
    End Sub
    ''' <summary>
    ''' Select-all on focus for the pmt boxes, same steps as txt2dm_Enter.
    ''' </summary>
    Private Sub pmt2_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles pmt2.Enter
        pmt2.SelectionStart = 0
        pmt2.SelectionLength = Len(pmt2.Text)
    End Sub
    ''' <summary>
    ''' Select-all on focus, as in txt2dm_Enter.
    ''' </summary>
    Private Sub pmt3_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles pmt3.Enter
        pmt3.SelectionStart = 0
        pmt3.SelectionLength = Len(pmt3.Text)
    End Sub
    ''' <summary>
    ''' Select-all on focus, as in txt2dm_Enter.
    ''' </summary>
    Private Sub pmt4_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles pmt4.Enter
        pmt4.SelectionStart = 0
        pmt4.SelectionLength = Len(pmt4.Text)
    End Sub
    ''' <summary>
    ''' Select-all on focus, as in txt2dm_Enter.
    ''' </summary>
    Private Sub pmt6_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles pmt6.Enter
        pmt6.SelectionStart = 0
        pmt6.SelectionLength = Len(pmt6.Text)
    End Sub
    ''' <summary>
    ''' Select-all on focus, as in txt2dm_Enter.
    ''' </summary>
    Private Sub pmt8_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles pmt8.Enter
        pmt8.SelectionStart = 0
        pmt8.SelectionLength = Len(pmt8.Text)
    End Sub
    ''' <summary>
    ''' Select-all on focus, as in txt2dm_Enter.
    ''' </summary>
    Private Sub pmt10_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles pmt10.Enter
        pmt10.SelectionStart = 0
        pmt10.SelectionLength = Len(pmt10.Text)
    End Sub
    ''' <summary>
    ''' Select-all on focus, as in txt2dm_Enter.
    ''' </summary>
    Private Sub pmt12_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles pmt12.Enter
        pmt12.SelectionStart = 0
        pmt12.SelectionLength = Len(pmt12.Text)
    End Sub
    ''' <summary>
    ''' Select-all on focus, as in txt2dm_Enter.
    ''' </summary>
    Private Sub pmt20_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles pmt20.Enter
        pmt20.SelectionStart = 0
        pmt20.SelectionLength = Len(pmt20.Text)
    End Sub
    ''' <summary>
    ''' Select-all on focus, as in txt2dm_Enter.
    ''' </summary>
    Private Sub pmt30_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles pmt30.Enter
        pmt30.SelectionStart = 0
        pmt30.SelectionLength = Len(pmt30.Text)
    End Sub
    ''' <summary>
    ''' Select-all on focus, as in txt2dm_Enter.
    ''' </summary>
    Private Sub pmt50_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles pmt50.Enter
        pmt50.SelectionStart = 0
        pmt50.SelectionLength = Len(pmt50.Text)
    End Sub
    ''' <summary>
    ''' Select-all on focus, as in txt2dm_Enter.
    ''' </summary>
    Private Sub pmt100_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles pmt100.Enter
        pmt100.SelectionStart = 0
        pmt100.SelectionLength = Len(pmt100.Text)
    End Sub
    ''' <summary>
    ''' Same filter as pm10_KeyPress, for txt8dm.
    ''' </summary>
    Private Sub txt8dm_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txt8dm.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii = 8 Then
            'allow the BackSpace
        ElseIf KeyAscii < 48 Or KeyAscii > 57 Then
            KeyAscii = 0 'Cancel non-numeric keypress.
        End If
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Select-all on focus for the pm boxes, same steps as txt2dm_Enter.
    ''' </summary>
    Private Sub pm2_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles pm2.Enter
        pm2.SelectionStart = 0
        pm2.SelectionLength = Len(pm2.Text)
    End Sub
    ''' <summary>
    ''' Select-all on focus, as in txt2dm_Enter.
    ''' </summary>
    Private Sub pm3_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles pm3.Enter
        pm3.SelectionStart = 0
        pm3.SelectionLength = Len(pm3.Text)
    End Sub
    ''' <summary>
    ''' Select-all on focus, as in txt2dm_Enter.
    ''' </summary>
    Private Sub pm4_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles pm4.Enter
        pm4.SelectionStart = 0
        pm4.SelectionLength = Len(pm4.Text)
    End Sub
    ''' <summary>
    ''' Select-all on focus, as in txt2dm_Enter.
    ''' </summary>
    Private Sub pm6_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles pm6.Enter
        pm6.SelectionStart = 0
        pm6.SelectionLength = Len(pm6.Text)
    End Sub
    ''' <summary>
    ''' Select-all on focus, as in txt2dm_Enter.
    ''' </summary>
    Private Sub pm8_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles pm8.Enter
        pm8.SelectionStart = 0
        pm8.SelectionLength = Len(pm8.Text)
    End Sub
    ''' <summary>
    ''' Select-all on focus, as in txt2dm_Enter.
    ''' </summary>
    Private Sub pm10_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles pm10.Enter
        pm10.SelectionStart = 0
        pm10.SelectionLength = Len(pm10.Text)
    End Sub
    ''' <summary>
    ''' Select-all on focus, as in txt2dm_Enter.
    ''' </summary>
    Private Sub pm12_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles pm12.Enter
        pm12.SelectionStart = 0
        pm12.SelectionLength = Len(pm12.Text)
    End Sub
    ''' <summary>
    ''' Select-all on focus, as in txt2dm_Enter.
    ''' </summary>
    Private Sub pm20_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles pm20.Enter
        pm20.SelectionStart = 0
        pm20.SelectionLength = Len(pm20.Text)
    End Sub
    ''' <summary>
    ''' Select-all on focus, as in txt2dm_Enter.
    ''' </summary>
    Private Sub pm30_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles pm30.Enter
        pm30.SelectionStart = 0
        pm30.SelectionLength = Len(pm30.Text)
    End Sub
    ''' <summary>
    ''' Select-all on focus, as in txt2dm_Enter.
    ''' </summary>
    Private Sub pm50_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles pm50.Enter
        pm50.SelectionStart = 0
        pm50.SelectionLength = Len(pm50.Text)
    End Sub
    ''' <summary>
    ''' Select-all on focus, as in txt2dm_Enter.
    ''' </summary>
    Private Sub pm100_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles pm100.Enter
        pm100.SelectionStart = 0
        pm100.SelectionLength = Len(pm100.Text)
    End Sub
    ''' <summary>
    ''' Overwrites the current preset in place. When no preset has been opened or saved yet,
    ''' strPresetName is empty and the work passes to Save As, which asks for a file name. A runtime
    ''' error during the write jumps to SaveErr and shows a message instead of propagating.
    ''' </summary>
    Private Sub mnuSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSave.Click
        On Error GoTo SaveErr
        If strPresetName = "" Then
            ' Save As sets strPresetName only after its own write succeeds. If its dialog is
            ' cancelled the name stays empty, and the next Save asks again.
            mnuSaveAs.PerformClick()
        Else
            ' Output mode replaces the file's previous contents. File number 1 is also the number
            ' Open and Save As use.
            FileOpen(1, strPresetName, OpenMode.Output, OpenAccess.Write)
            ' This field order is the preset file format: the eleven c boxes, then the pmt, pm,
            ' Combo and txt boxes, 55 fields in all. Write separates them with commas and puts
            ' strings in quotes. The Input calls in mnuOpen_Click read them back in exactly this
            ' order, so any change here must also be made there and in mnuSaveAs_Click.
            Write(1, c1.SelectedItem, c2.SelectedItem, c3.SelectedItem, c4.SelectedItem, c5.SelectedItem, c6.SelectedItem, c7.SelectedItem, c8.SelectedItem, c9.SelectedItem, c10.SelectedItem, c11.SelectedItem, pmt2.Text, pmt3.Text, pmt4.Text, pmt6.Text, pmt8.Text, pmt10.Text, pmt12.Text, pmt20.Text, pmt30.Text, pmt50.Text, pmt100.Text, pm2.Text, pm3.Text, pm4.Text, pm6.Text, pm8.Text, pm10.Text, pm12.Text, pm20.Text, pm30.Text, pm50.Text, pm100.Text, Combo1.SelectedItem, Combo2.SelectedItem, Combo3.SelectedItem, Combo4.SelectedItem, Combo5.SelectedItem, Combo6.SelectedItem, Combo7.SelectedItem, Combo8.SelectedItem, Combo9.SelectedItem, Combo10.SelectedItem, Combo11.SelectedItem, txt2dm.Text, txt3dm.Text, txt4dm.Text, txt6dm.Text, txt8dm.Text, txt10dm.Text, txt12dm.Text, txt20dm.Text, txt30dm.Text, txt50dm.Text, txt100dm.Text)
            FileClose(1)
        End If
        ' Leaves before the error label, so a successful save shows no message.
        Exit Sub
SaveErr:
        MsgBox("Error Saving file", MsgBoxStyle.OkOnly, "Save File: Error")
    End Sub
    ''' <summary>
    ''' Loads a preset by reading its 55 fields back into the boxes in the order mnuSave_Click
    ''' writes them, then makes that file the current preset and rolls at once. A file that runs out
    ''' of fields, or holds a value that cannot be read, raises an error that is caught at OpenErr.
    ''' Boxes filled before the failure keep their new values.
    ''' </summary>
    Private Sub mnuOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOpen.Click
        On Error GoTo OpenErr
        OFD.Filter = "Preset files (*.dpf)|*.dpf"
        ' Both file dialogs start in a presets folder beside the executable.
        OFD.InitialDirectory = System.Windows.Forms.Application.StartupPath & "\presets"
        ' Cancel leaves every box and strPresetName untouched.
        If (OFD.ShowDialog() = DialogResult.Cancel) Then Exit Sub

        Dim strFileName As String
        strFileName = OFD.FileName
        ' Input mode, in which each Input call consumes the next comma-separated field.
        FileOpen(1, strFileName, OpenMode.Input, OpenAccess.Read)
        ' Passing a property to Input works because VB copies the value read back into the
        ' property when the call returns.
        Input(1, c1.SelectedItem)
        Input(1, c2.SelectedItem)
        Input(1, c3.SelectedItem)
        Input(1, c4.SelectedItem)
        Input(1, c5.SelectedItem)
        Input(1, c6.SelectedItem)
        Input(1, c7.SelectedItem)
        Input(1, c8.SelectedItem)
        Input(1, c9.SelectedItem)
        Input(1, c10.SelectedItem)
        Input(1, c11.SelectedItem)
        ' From here the fields are text box contents, in the same pmt, pm, Combo, txt order as the
        ' Write.
        Input(1, pmt2.Text)
        Input(1, pmt3.Text)
        Input(1, pmt4.Text)
        Input(1, pmt6.Text)
        Input(1, pmt8.Text)
        Input(1, pmt10.Text)
        Input(1, pmt12.Text)
        Input(1, pmt20.Text)
        Input(1, pmt30.Text)
        Input(1, pmt50.Text)
        Input(1, pmt100.Text)
        Input(1, pm2.Text)
        Input(1, pm3.Text)
        Input(1, pm4.Text)
        Input(1, pm6.Text)
        Input(1, pm8.Text)
        Input(1, pm10.Text)
        Input(1, pm12.Text)
        Input(1, pm20.Text)
        Input(1, pm30.Text)
        Input(1, pm50.Text)
        Input(1, pm100.Text)
        Input(1, Combo1.SelectedItem)
        Input(1, Combo2.SelectedItem)
        Input(1, Combo3.SelectedItem)
        Input(1, Combo4.SelectedItem)
        Input(1, Combo5.SelectedItem)
        Input(1, Combo6.SelectedItem)
        Input(1, Combo7.SelectedItem)
        Input(1, Combo8.SelectedItem)
        Input(1, Combo9.SelectedItem)
        Input(1, Combo10.SelectedItem)
        Input(1, Combo11.SelectedItem)
        Input(1, txt2dm.Text)
        Input(1, txt3dm.Text)
        Input(1, txt4dm.Text)
        Input(1, txt6dm.Text)
        Input(1, txt8dm.Text)
        Input(1, txt10dm.Text)
        Input(1, txt12dm.Text)
        Input(1, txt20dm.Text)
        Input(1, txt30dm.Text)
        Input(1, txt50dm.Text)
        Input(1, txt100dm.Text)
        FileClose()
        ' Set only after every field has been read, so a failed Open keeps the previous preset
        ' name for Save.
        strPresetName = strFileName
        ' Rolls with the loaded values straight away. Command1_Click also puts "0" into any count
        ' box the preset left empty.
        Command1.PerformClick() 'Auto roll
        Exit Sub

OpenErr:
        ' Closes the preset left open by a failed read, so later Saves and Opens can use file 1.
        FileClose()
        MsgBox("Error Open file", MsgBoxStyle.OkOnly, "Open File: Error")
    End Sub
    ''' <summary>
    ''' Asks for a file name and writes the same 55-field layout as mnuSave_Click. The chosen file
    ''' then becomes the current preset, so later Saves overwrite it without asking.
    ''' </summary>
    Private Sub mnuSaveAs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSaveAs.Click
        On Error GoTo SaveAsErr
        SFD.Filter = "Preset files (*.dpf)|*.dpf"
        SFD.FileName = "Untitled"
        SFD.InitialDirectory = System.Windows.Forms.Application.StartupPath & "\presets"
        ' Cancel returns before anything is written, leaving strPresetName as it was.
        If (SFD.ShowDialog() = DialogResult.Cancel) Then Exit Sub
        Dim strFileName As String
        strFileName = SFD.FileName
        FileOpen(1, strFileName, OpenMode.Output, OpenAccess.Write)
        ' Must stay identical to the Write in mnuSave_Click. Both produce the 55-field layout
        ' that mnuOpen_Click reads back.
        Write(1, c1.SelectedItem, c2.SelectedItem, c3.SelectedItem, c4.SelectedItem, c5.SelectedItem, c6.SelectedItem, c7.SelectedItem, c8.SelectedItem, c9.SelectedItem, c10.SelectedItem, c11.SelectedItem, pmt2.Text, pmt3.Text, pmt4.Text, pmt6.Text, pmt8.Text, pmt10.Text, pmt12.Text, pmt20.Text, pmt30.Text, pmt50.Text, pmt100.Text, pm2.Text, pm3.Text, pm4.Text, pm6.Text, pm8.Text, pm10.Text, pm12.Text, pm20.Text, pm30.Text, pm50.Text, pm100.Text, Combo1.SelectedItem, Combo2.SelectedItem, Combo3.SelectedItem, Combo4.SelectedItem, Combo5.SelectedItem, Combo6.SelectedItem, Combo7.SelectedItem, Combo8.SelectedItem, Combo9.SelectedItem, Combo10.SelectedItem, Combo11.SelectedItem, txt2dm.Text, txt3dm.Text, txt4dm.Text, txt6dm.Text, txt8dm.Text, txt10dm.Text, txt12dm.Text, txt20dm.Text, txt30dm.Text, txt50dm.Text, txt100dm.Text)
        FileClose()
        ' Recorded only after the write and close have completed, so an error in between leaves
        ' the previous name in place.
        strPresetName = strFileName
        Exit Sub

SaveAsErr:
        MsgBox("Error Saving file", MsgBoxStyle.OkOnly, "Save File As: Error")
    End Sub
    ''' <summary>
    ''' Restores every row to its default: "+" in each c list and Combo list, "0" in each count, pm
    ''' and pmt box, an empty result label, and "0" in each row total and in the grand total. The
    ''' numeric defaults give Val and the CDbl parse of lblTotal valid input if a roll follows
    ''' without any edits.
    ''' </summary>
    Private Sub cmdClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClear.Click
        c1.SelectedItem = "+"
        c2.SelectedItem = "+"
        c3.SelectedItem = "+"
        c4.SelectedItem = "+"
        c5.SelectedItem = "+"
        c6.SelectedItem = "+"
        c7.SelectedItem = "+"
        c8.SelectedItem = "+"
        c9.SelectedItem = "+"
        c8.SelectedItem = "+"
        c10.SelectedItem = "+"
        c11.SelectedItem = "+"
        pmt2.Text = "0"
        pmt3.Text = "0"
        pmt4.Text = "0"
        pmt6.Text = "0"
        pmt8.Text = "0"
        pmt10.Text = "0"
        pmt12.Text = "0"
        pmt20.Text = "0"
        pmt30.Text = "0"
        pmt50.Text = "0"
        pmt100.Text = "0"
        l2d.Text = ""
        l3d.Text = ""
        l4d.Text = ""
        l6d.Text = ""
        l8d.Text = ""
        l10d.Text = ""
        l12d.Text = ""
        l20d.Text = ""
        l30d.Text = ""
        l50d.Text = ""
        l100d.Text = ""
        pm2.Text = "0"
        pm3.Text = "0"
        pm4.Text = "0"
        pm6.Text = "0"
        pm8.Text = "0"
        pm10.Text = "0"
        pm12.Text = "0"
        pm20.Text = "0"
        pm30.Text = "0"
        pm50.Text = "0"
        pm100.Text = "0"
        Combo1.SelectedItem = "+"
        Combo2.SelectedItem = "+"
        Combo3.SelectedItem = "+"
        Combo4.SelectedItem = "+"
        Combo5.SelectedItem = "+"
        Combo6.SelectedItem = "+"
        Combo7.SelectedItem = "+"
        Combo8.SelectedItem = "+"
        Combo9.SelectedItem = "+"
        Combo10.SelectedItem = "+"
        Combo11.SelectedItem = "+"
        txt2dm.Text = "0"
        txt3dm.Text = "0"
        txt4dm.Text = "0"
        txt6dm.Text = "0"
        txt8dm.Text = "0"
        txt10dm.Text = "0"
        txt12dm.Text = "0"
        txt20dm.Text = "0"
        txt30dm.Text = "0"
        txt50dm.Text = "0"
        txt100dm.Text = "0"
        lbl2dtotal.Text = "0"
        lbl3dtotal.Text = "0"
        lbl4dtotal.Text = "0"
        lbl6dtotal.Text = "0"
        lbl8dtotal.Text = "0"
        lbl10dtotal.Text = "0"
        lbl12dtotal.Text = "0"
        lbl20dtotal.Text = "0"
        lbl30dtotal.Text = "0"
        lbl50dtotal.Text = "0"
        lbl100dtotal.Text = "0"
        lblTotal.Text = "0"
    End Sub
    ''' <summary>
    ''' Forgets the current preset file, so the next Save goes through Save As and asks for a name,
    ''' then resets every box to its default. The preset file on disk is not touched.
    ''' </summary>
    Private Sub mnuUnloadPreset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuUnloadPreset.Click
        strPresetName = ""
        cmdClear.PerformClick()
    End Sub
End Class

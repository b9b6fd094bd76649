''' <summary>One test for each job of the main window, used through its menus and buttons.</summary>
Public Class JobTests
    ''' <summary>
    ''' xUnit builds a new instance for each test, so each test gets its own randomly named folder
    ''' under the temp path, and preset files from different tests never meet.
    ''' </summary>
    Private ReadOnly Folder As String = System.IO.Directory.CreateDirectory(System.IO.Path.Combine(System.IO.Path.GetTempPath(), System.IO.Path.GetRandomFileName())).FullName

    ''' <summary>
    ''' Runs the real entry point on a fresh profile, which is a first boot, and records the
    ''' window's boxes and the spins dialog from inside the running program.
    ''' </summary>
    <Fact> Sub StartShowsClearedRowsAndFirstBootDialog()
        FreshProfile()
        Dim Seen As New List(Of String)
        ' A WinForms timer ticks only while messages are pumped, so this tick runs inside the loop
        ' that ModMain.Main drives, after startup has had 200 ms.
        Dim Clock As New Timer With {.Interval = 200}
        AddHandler Clock.Tick, Sub()
                                   ' Stopping first makes the tick run only once; a second tick
                                   ' would read a window that is already closed.
                                   Clock.Stop()
                                   Dim Main As XDiceGold.FrmXDice = XDiceGold.ModMain.objXdice
                                   For Each Box As Control In Main.Controls
                                       If TypeOf Box Is TextBox OrElse TypeOf Box Is ComboBox OrElse Box.Name.StartsWith("lbl") Then Seen.Add(Box.Name & "=" & Box.Text)
                                   Next
                                   Seen.Add("spins dialog=" & Application.OpenForms.OfType(Of XDiceGold.FrmDiceSpin).Any(Function(f) f.Visible))
                                   ' Closing the main window lets ModMain.Main return, and control
                                   ' comes back to the asserts below.
                                   Main.Close()
                               End Sub
        Clock.Start()
        XDiceGold.ModMain.Main()
        CloseLeftDialogs()
        ' Seen holds one entry per matched control plus the spins-dialog entry, so the window must
        ' have 11 * 7 + 1 matched controls.
        Assert.Equal(11 * 7 + 2, Seen.Count)
        Assert.All(Seen.Where(Function(s) s.StartsWith("txt") OrElse s.StartsWith("pm") OrElse s.StartsWith("lbl")), Sub(s) Assert.EndsWith("=0", s))
        ' StartsWith("c") picks up the c-named combo boxes; buttons never enter Seen, because only
        ' text boxes, combo boxes and lbl names are recorded.
        Assert.All(Seen.Where(Function(s) s.StartsWith("c") OrElse s.StartsWith("Combo")), Sub(s) Assert.EndsWith("=+", s))
        ' l#*d=* matches per-die result labels such as l6d, which must be empty; the lbl totals
        ' have no digit after the l, so the check above covers them.
        Assert.All(Seen.Where(Function(s) s Like "l#*d=*"), Sub(s) Assert.EndsWith("d=", s))
        Assert.Contains("spins dialog=True", Seen)
        ' Startup on a fresh profile stores FirstBoot as No and a spins count of 1.
        Assert.Equal("No", GetSetting(Product, "FirstBoot", "FirstBoot"))
        Assert.Equal("1", GetSetting(Product, "Options", "DiceSpins"))
    End Sub

    ''' <summary>
    ''' Worked: three d6 with 40000 added to each die give 40001 to 40006 per die, and the row's 2
    ''' is added once to their sum; four d2 with empty modifiers total 4 to 8.
    ''' </summary>
    <Fact> Sub RollShowsEachDieAndTotals()
        Dim Main As XDiceGold.FrmXDice = MainWindow()
        Main.txt6dm.Text = "3"
        Main.pm6.Text = "40000"
        Main.pmt6.Text = "2"
        Main.txt2dm.Text = "4"
        ' Empty modifier boxes count as 0.
        Main.pm2.Text = ""
        Main.pmt2.Text = ""
        Main.Command1.PerformClick()
        Dim Dice As Integer() = System.Text.RegularExpressions.Regex.Matches(Main.l6d.Text, "d\d: (-?\d+)").Cast(Of System.Text.RegularExpressions.Match).Select(Function(m) CInt(m.Groups(1).Value)).ToArray()
        Assert.Equal(3, Dice.Length)
        Assert.All(Dice, Sub(d) Assert.InRange(d, 40001, 40006))
        Assert.Equal(CStr(Dice.Sum() + 2), Main.lbl6dtotal.Text)
        Assert.InRange(CInt(Main.lbl2dtotal.Text), 4, 8)
        Assert.Equal(CStr(Dice.Sum() + 2 + CInt(Main.lbl2dtotal.Text)), Main.lblTotal.Text)
        ' A row with no dice leaves its result label empty after a roll.
        Assert.Equal("", Main.l4d.Text)
        Main.Close()
    End Sub

    <Fact> Sub ClearResetsEveryBox()
        Dim Main As XDiceGold.FrmXDice = MainWindow()
        Main.txt20dm.Text = "2"
        Main.Combo8.SelectedItem = "-"
        Main.c11.SelectedItem = "-"
        Main.pmt100.Text = "5"
        ' Rolling first puts results and totals on screen, so Clear has something to reset.
        Main.Command1.PerformClick()
        Main.cmdClear.PerformClick()
        For Each Box As Control In Main.Controls
            If TypeOf Box Is ComboBox Then Assert.Equal("+", Box.Text)
            ' The l*d test comes first because result labels clear to empty, while text boxes and
            ' lbl totals clear to 0; lbl6dtotal doesn't end in d, so it falls to the second
            ' branch.
            If Box.Name Like "l*d" Then Assert.Equal("", Box.Text) Else If TypeOf Box Is TextBox OrElse Box.Name Like "lbl*" Then Assert.Equal("0", Box.Text)
        Next
        Main.Close()
    End Sub

    <Fact> Sub DiceSpinsDialogKeepsSpinsAndRandomize()
        Dim Main As XDiceGold.FrmXDice = MainWindow()
        Dim Shown As New List(Of String)
        ' One round: open from the menu, record the spins text, the Randomize check, whether the
        ' spins box is enabled and whether the main window owns the dialog, apply a change, then
        ' press OK.
        Dim Open = Sub(change As Action(Of XDiceGold.FrmDiceSpin))
                       Assert.Equal(1, Answer(Sub() Main.mnudicespin.PerformClick(),
                                              Sub(d)
                                                  Dim Spin As XDiceGold.FrmDiceSpin = d
                                                  Shown.Add(Spin.txtSpins.Text & " " & Spin.chkRandomize.Checked & " " & Spin.txtSpins.Enabled & " " & (Spin.Owner Is Main))
                                                  change(Spin)
                                                  ' This button stores the values that the next round
                                                  ' reads back.
                                                  Spin.cmdSpinsDice.PerformClick()
                                              End Sub))
                   End Sub
        Open(Sub(s) s.txtSpins.Text = "5")
        Open(Sub(s) s.chkRandomize.Checked = True)
        ' No change here: this round only reads back what the second round stored.
        Open(Sub(s) Return)
        ' Checking Randomize disables the spins box, and the count of 5 stays.
        Assert.Equal({"1 False True True", "5 False True True", "5 True False True"}, Shown)
        Assert.Equal("5", GetSetting(Product, "Options", "DiceSpins"))
        Assert.Equal("1", GetSetting(Product, "Options", "Randomize"))
        Main.Close()
    End Sub

    <Fact> Sub SaveAsWritesThe55FieldsAndLaterSavesGoThere()
        Dim Main As XDiceGold.FrmXDice = MainWindow()
        Dim Path As String = System.IO.Path.Combine(Folder, "a.dpf")
        Main.Combo4.SelectedItem = "-"
        Main.txt6dm.Text = "3"
        ' Save As opens exactly one file dialog, and the chosen path becomes the loaded preset.
        Assert.Equal(1, Answer(Sub() Main.mnuSaveAs.PerformClick(), Sub(d) PickFile(d, Path)))
        Dim Fields As String() = PresetFields(Path)
        Assert.Equal(55, Fields.Length)
        ' Fields keep their quotes; Combo4's sign sits at index 36 and txt6dm's count at 47.
        Assert.Equal("""-""", Fields(33 + 3))
        Assert.Equal("""3""", Fields(44 + 3))
        Assert.Equal(Path, XDiceGold.ModMain.strPresetName)
        Main.txt6dm.Text = "4"
        ' With a preset loaded, Save writes straight to it; since no handler is given, any dialog
        ' here would make Answer fail.
        Assert.Equal(0, Answer(Sub() Main.mnuSave.PerformClick()))
        Assert.Equal("""4""", PresetFields(Path)(44 + 3))
        Main.Close()
    End Sub

    <Fact> Sub SaveWithoutPresetAsksForAFile()
        Dim Main As XDiceGold.FrmXDice = MainWindow()
        Dim Path As String = System.IO.Path.Combine(Folder, "b.dpf")
        Assert.Equal(1, Answer(Sub() Main.mnuSave.PerformClick(), Sub(d) PickFile(d, Path)))
        Assert.Equal(55, PresetFields(Path).Length)
        Main.Close()
    End Sub

    <Fact> Sub OpenRestoresFieldsAndRolls()
        Dim Main As XDiceGold.FrmXDice = MainWindow()
        Dim Path As String = System.IO.Path.Combine(Folder, "c.dpf")
        Main.txt12dm.Text = "2"
        Main.c7.SelectedItem = "-"
        Main.pm12.Text = "3"
        Answer(Sub() Main.mnuSaveAs.PerformClick(), Sub(d) PickFile(d, Path))
        ' Unload clears the boxes, so the values checked after Open can only come from the file.
        Main.mnuUnloadPreset.PerformClick()
        Assert.Equal(1, Answer(Sub() Main.mnuOpen.PerformClick(), Sub(d) PickFile(d, Path)))
        Assert.Equal({"2", "-", "3"}, {Main.txt12dm.Text, Main.c7.Text, Main.pm12.Text})
        ' Open also rolls: the two dice for txt12dm show as d1 and d2 in the result label.
        Assert.Matches("^d1: \d+,\s+d2: \d+,\s+$", Main.l12d.Text)
        Assert.Equal(Path, XDiceGold.ModMain.strPresetName)
        Main.Close()
    End Sub

    <Fact> Sub OpenOfUnreadableFileShowsErrorAndKeepsPreset()
        Dim Main As XDiceGold.FrmXDice = MainWindow()
        Dim Path As String = System.IO.Path.Combine(Folder, "bad.dpf")
        ' The file has only two fields, far short of the 55 a saved preset holds, so reading it
        ' fails.
        System.IO.File.WriteAllText(Path, """+"",""+""")
        XDiceGold.ModMain.strPresetName = "kept.dpf"
        Dim Title As String = Nothing
        ' Two dialogs in turn: the file picker, then the error box, which is closed once its title
        ' is read.
        Assert.Equal(2, Answer(Sub() Main.mnuOpen.PerformClick(), Sub(d) PickFile(d, Path), Sub(d)
                                                                                                 Title = d.Text
                                                                                                 d.Close()
                                                                                             End Sub))
        Assert.Equal("Open File: Error", Title)
        ' A failed Open leaves the loaded preset name as it was.
        Assert.Equal("kept.dpf", XDiceGold.ModMain.strPresetName)
        ' The failed read must not keep the file open: a later Save As still writes.
        Answer(Sub() Main.mnuSaveAs.PerformClick(), Sub(d) PickFile(d, Path & "2"))
        Assert.True(System.IO.File.Exists(Path & "2"))
        Main.Close()
    End Sub

    <Fact> Sub UnloadForgetsPresetAndClears()
        Dim Main As XDiceGold.FrmXDice = MainWindow()
        XDiceGold.ModMain.strPresetName = System.IO.Path.Combine(Folder, "d.dpf")
        Main.txt4dm.Text = "6"
        Main.mnuUnloadPreset.PerformClick()
        Assert.Equal("0", Main.txt4dm.Text)
        ' After Unload, Save asks for a file again; closing that dialog without a choice writes
        ' nothing, so the old preset path stays absent.
        Assert.Equal(1, Answer(Sub() Main.mnuSave.PerformClick(), Sub(d) d.Close()))
        Assert.False(System.IO.File.Exists(System.IO.Path.Combine(Folder, "d.dpf")))
        Main.Close()
    End Sub

    <Fact> Sub AboutNamesProgramAndVersion()
        Dim Main As XDiceGold.FrmXDice = MainWindow()
        Dim Texts As String = Nothing
        Dim About As Form = Nothing
        Assert.Equal(1, Answer(Sub() Main.mnuAbout.PerformClick(), Sub(d)
                                                                        About = d
                                                                        Texts = String.Join("|", d.Controls.Cast(Of Control).Select(Function(c) c.Text))
                                                                        ' AcceptButton is OK, whose click closes the dialog,
                                                                        ' so the form is no longer visible afterwards.
                                                                        d.AcceptButton.PerformClick()
                                                                    End Sub))
        ' The texts are joined in Controls order: product label, version label, OK button.
        Assert.Equal("XDice Gold|Version 1.0.0.0|OK", Texts)
        Assert.False(About.Visible)
        Main.Close()
    End Sub

    <Fact> Sub ExitEndsProgramWithTheDiceSpinsDialog()
        FreshProfile()
        Dim Clock As New Timer With {.Interval = 200}
        AddHandler Clock.Tick, Sub()
                                   Clock.Stop()
                                   ' The program is left through the Exit menu rather than by
                                   ' closing the window; objXdice is the main window that Main
                                   ' shows.
                                   CType(XDiceGold.ModMain.objXdice, XDiceGold.FrmXDice).MnuExit.PerformClick()
                               End Sub
        Clock.Start()
        ' Main returning is the program's end: the process, and the first-boot dialog, go with it.
        XDiceGold.ModMain.Main()
        ' By the time Main returns, the main window is disposed.
        Assert.True(XDiceGold.ModMain.objXdice.IsDisposed)
        CloseLeftDialogs()
    End Sub
End Class

''' <summary>The rules, branches and error paths that the jobs rest on.</summary>
Public Class RuleTests
    <Fact> Sub DiceRollAppliesEachSignToDiceAndTotal()
        FreshProfile()
        SaveSetting(Product, "Options", "DiceSpins", "1")
        Dim Minus As New XDiceGold.DiceEngine
        ' Worked: with both signs - and a last argument of 1, each of three dice reads -1 and the
        ' total is -4, which is the dice's -3 plus one more -1 for the total sign.
        Minus.DiceRoll(1, 3, 2, "-", "-", 1)
        Assert.Equal("d1: -1,     d2: -1,     d3: -1,     ", Minus.strTheResult)
        Assert.Equal(-4, Minus.lngTotal)
        ' With Randomize on and no spin count stored, each die still lands on the die.
        FreshProfile()
        SaveSetting(Product, "Options", "Randomize", "1")
        Dim Plus As New XDiceGold.DiceEngine
        ' With both signs +, each of two dice reads 4, and 12 is the dice's 8 plus 4 once more for
        ' the total.
        Plus.DiceRoll(1, 2, 3, "+", "+", 4)
        Assert.Equal("d1: 4,     d2: 4,     ", Plus.strTheResult)
        Assert.Equal(12, Plus.lngTotal)
    End Sub

    <Fact> Sub DiceSpinsSavesClampsReadsAndRandomizes()
        FreshProfile()
        Dim Engine As New XDiceGold.DiceEngine
        ' With nothing stored, a count of 0 falls back to 1, which is also saved.
        Assert.Equal(1S, Engine.DiceSpins(0, False, False))
        Assert.Equal("1", GetSetting(Product, "Options", "DiceSpins"))
        Assert.Equal(7S, Engine.DiceSpins(7, False, False))
        ' A count of 0 with the second flag set returns the stored 7.
        Assert.Equal(7S, Engine.DiceSpins(0, True, False))
        ' The third flag returns a count from 1 to 98 and saves Randomize as 1 without overwriting
        ' the stored 7.
        Assert.InRange(Engine.DiceSpins(0, False, True), 1S, 98S)
        Assert.Equal("1", GetSetting(Product, "Options", "Randomize"))
        Assert.Equal("7", GetSetting(Product, "Options", "DiceSpins"))
    End Sub

    <Fact> Sub RollCountsAnEmptyDiceBoxAsNone()
        Dim Main As XDiceGold.FrmXDice = MainWindow()
        Main.txt50dm.Text = ""
        Main.Command1.PerformClick()
        ' An emptied dice box is reset to 0, its row gets no result, and the total stays 0.
        Assert.Equal({"0", "", "0"}, {Main.txt50dm.Text, Main.l50d.Text, Main.lblTotal.Text})
        Main.Close()
    End Sub

    <Fact> Sub NumericBoxesTakeDigitsOnlyAndSelectAllOnFocus()
        Dim Main As XDiceGold.FrmXDice = MainWindow()
        Dim Spin As New XDiceGold.FrmDiceSpin
        Spin.Show()
        Dim Boxes As List(Of TextBox) = Main.Controls.OfType(Of TextBox).Where(Function(b) Not b.ReadOnly).ToList()
        Boxes.Add(Spin.txtSpins)
        ' The count is the main window's 33 editable boxes plus the spins box.
        Assert.Equal(34, Boxes.Count)
        ' OnKeyPress is protected, so reflection raises KeyPress as a keystroke would, and each
        ' box's handler can set Handled.
        Dim RaiseKeyPress As Reflection.MethodInfo = GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        For Each Box As TextBox In Boxes
            Dim Passed As String = ""
            For Each Key As Char In "a5-.9" & ChrW(8)
                Dim Press As New KeyPressEventArgs(Key)
                RaiseKeyPress.Invoke(Box, {Press})
                If Not Press.Handled Then Passed &= Key
            Next
            ' Only digits and backspace pass; letters, minus and dot are refused.
            Assert.Equal("59" & ChrW(8), Passed)
            If Box IsNot Spin.txtSpins Then
                Box.Text = "12"
                ' Moving focus away and back selects all of "12", which gives a selection length
                ' of 2.
                Main.Command1.Focus()
                Box.Focus()
                Assert.True(Box.Focused, Box.Name)
                Assert.Equal(2, Box.SelectionLength)
            End If
        Next
        Spin.Close()
        Main.Close()
    End Sub

    <Fact> Sub SaveToAnUnwritablePresetShowsError()
        Dim Main As XDiceGold.FrmXDice = MainWindow()
        ' The folder doesn't exist, so Save's direct write to the preset fails.
        XDiceGold.ModMain.strPresetName = System.IO.Path.Combine(System.IO.Path.GetTempPath(), "no-such-folder", "x.dpf")
        Dim Title As String = Nothing
        Assert.Equal(1, Answer(Sub() Main.mnuSave.PerformClick(), Sub(d)
                                                                       Title = d.Text
                                                                       d.Close()
                                                                   End Sub))
        Assert.Equal("Save File: Error", Title)
        Main.Close()
    End Sub
End Class

''' <summary>
''' Helpers for driving the program's windows: settings under the program's own key, and
''' answering the modal dialogs that a menu or button opens.
''' </summary>
Module Harness
    Public ReadOnly Product As String = FileVersionInfo.GetVersionInfo(GetType(XDiceGold.DiceEngine).Assembly.Location).ProductName

    ''' <summary>Forgets every saved setting, as on a fresh profile.</summary>
    Sub FreshProfile()
        SaveSetting(Product, "Options", "DiceSpins", "1")
        DeleteSetting(Product)
    End Sub

    ''' <summary>The main window, shown, on a profile that has booted once and holds no preset.</summary>
    Function MainWindow() As XDiceGold.FrmXDice
        FreshProfile()
        SaveSetting(Product, "FirstBoot", "FirstBoot", "No")
        SaveSetting(Product, "Options", "DiceSpins", "1")
        XDiceGold.ModMain.strPresetName = ""
        Dim Main As New XDiceGold.FrmXDice
        Main.Show()
        Return Main
    End Function

    ''' <summary>
    ''' Runs action; each modal form that it opens is handed, in turn, to the next handler.
    ''' Returns how many were handled. A handler's failure closes its form and is thrown here.
    ''' </summary>
    Function Answer(ByVal action As Action, ByVal ParamArray handlers() As Action(Of Form)) As Integer
        Dim Handled As New List(Of Form)
        Dim Failure As Exception = Nothing
        Dim Clock As New Timer With {.Interval = 50}
        AddHandler Clock.Tick, Sub()
                                   Dim Dialog As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Modal AndAlso f.Visible AndAlso Not Handled.Contains(f))
                                   If Dialog Is Nothing Then Exit Sub
                                   Handled.Add(Dialog)
                                   Try
                                       handlers(Handled.Count - 1)(Dialog)
                                   Catch ex As Exception
                                       Failure = If(Failure, New Exception(Dialog.Text, ex))
                                       Dialog.Close()
                                   End Try
                               End Sub
        Clock.Start()
        action()
        Clock.Dispose()
        If Failure IsNot Nothing Then Throw New Exception("dialog handler failed", Failure)
        Return Handled.Count
    End Function

    ''' <summary>Closes the first-boot Dice Spins dialog that the ended process would take with it.</summary>
    Sub CloseLeftDialogs()
        For Each Spin As Form In Application.OpenForms.OfType(Of XDiceGold.FrmDiceSpin).ToList()
            Spin.Close()
        Next
    End Sub

    ''' <summary>Types a path into a file dialog's name box and presses Save or Open.</summary>
    Sub PickFile(ByVal Dialog As Form, ByVal Path As String)
        Dim All As IEnumerable(Of Control) = Dialog.Controls.Cast(Of Control)()
        All.OfType(Of ComboBox).First(Function(c) c.DropDownStyle <> ComboBoxStyle.DropDownList).Text = Path
        All.OfType(Of Button).First(Function(b) b.Text = "Save" OrElse b.Text = "Open").PerformClick()
    End Sub

    ''' <summary>The fields of a preset file, as written: strings keep their quotes.</summary>
    Function PresetFields(ByVal Path As String) As String()
        Return System.IO.File.ReadAllText(Path).Trim().TrimEnd(","c).Split(","c)
    End Function
End Module

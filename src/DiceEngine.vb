Friend Class DiceEngine
    Public strTheResult As String

    Function DiceSpins(ByVal lngDiceSpins As Short, ByVal boolSpinType As Boolean, ByVal boolRandomSpins As Boolean) As Short

        Dim shtDiceSpins As Short

        If lngDiceSpins < 1 Then lngDiceSpins = 1

        'Enter dice spins
        If boolRandomSpins = False Then
            If boolSpinType = True Then
                ' A missing or non-numeric setting gives 0, which is raised to 1 below.
                shtDiceSpins = Val(GetSetting(FileVersionInfo.GetVersionInfo(Reflection.Assembly.GetExecutingAssembly.Location).ProductName, "Options", "DiceSpins", 0))
            Else
                SaveSetting(FileVersionInfo.GetVersionInfo(Reflection.Assembly.GetExecutingAssembly.Location).ProductName, "Options", "DiceSpins", CStr(lngDiceSpins))
                shtDiceSpins = Val(GetSetting(FileVersionInfo.GetVersionInfo(Reflection.Assembly.GetExecutingAssembly.Location).ProductName, "Options", "DiceSpins", 0))
            End If
        ElseIf boolRandomSpins = True Then  'Randomize dice spins
            Randomize()
            ' Gives a whole number from 1 to 98.
            shtDiceSpins = Int((98 * Rnd()) + 1)
            If boolRandomSpins = True Then
                SaveSetting(FileVersionInfo.GetVersionInfo(Reflection.Assembly.GetExecutingAssembly.Location).ProductName, "Options", "Randomize", "1")
            Else
                SaveSetting(FileVersionInfo.GetVersionInfo(Reflection.Assembly.GetExecutingAssembly.Location).ProductName, "Options", "Randomize", "0")
            End If
        End If

        If shtDiceSpins < 1 Then
            shtDiceSpins = 1
            ' Saved back so the stored DiceSpins matches the returned count of 1.
            SaveSetting(FileVersionInfo.GetVersionInfo(Reflection.Assembly.GetExecutingAssembly.Location).ProductName, "Options", "DiceSpins", CStr(shtDiceSpins))
        End If

        Return (shtDiceSpins)
    End Function

    Function DiceGenerator(ByVal intDieType As Short) As Short
        Dim lngRandomNumber As Short
        Dim lngGenerateSpins As Short
        Dim x As Short  'Counting integer

        'Set up accurate parameters
        lngGenerateSpins = Val(GetSetting(FileVersionInfo.GetVersionInfo(Reflection.Assembly.GetExecutingAssembly.Location).ProductName, "Options", "DiceSpins", 1))

        'Initialize random-number generator.
        Randomize()

        'Generate random value between 1 and "lngGenerateSpins".
        For x = 0 To lngGenerateSpins - 1
            ' Each pass overwrites the value, so only the last spin is returned, from 1 to
            ' intDieType. With no DiceSpins stored, the default of 1 gives one pass.
            lngRandomNumber = Int((intDieType * Rnd()) + 1)
        Next

        'Return random num generated
        Return (lngRandomNumber)
    End Function

    'Global Variables
    Public lngTotal As Integer
    ''' <summary>
    ''' Returns no value. Results go to strTheResult and lngTotal, which both keep adding across
    ''' calls because nothing here resets them.
    ''' </summary>
    Function DiceRoll(ByVal lngDieType As Integer, ByVal lngDieAmount As Integer, ByRef lngPlusMinusNum As Integer, ByVal strPlusMinus As String, ByVal strPlusMinusTotalType As String, ByVal lngPlusMinusTotalNum As Integer)
        ' The upper bound is lngDieAmount, so there is one slot more than dice rolled. Only 0 to
        ' lngDieAmount - 1 is used.
        Dim DiceAmount(lngDieAmount) As Object    'Set size of Array
        Dim x As Integer
        Dim y As Integer
        Dim lngDiceSpinsType As Integer

        If lngDieType < 0 Then lngDieType = 0
        If lngDieAmount < 0 Then lngDieAmount = 0
        ' lngPlusMinusNum is ByRef, so this clamp reaches the caller. The sign comes only from
        ' strPlusMinus.
        If lngPlusMinusNum < 0 Then lngPlusMinusNum = 0
        If lngPlusMinusTotalNum < 0 Then lngPlusMinusTotalNum = 0

        'Roll the die for the total amount of times
        For x = 0 To lngDieAmount - 1
            '--------------------------------------------------------------------
            '!!!This rolls the Die roll for the # of times to get good readings!!!
            '--------------------------------------------------------------------
            lngDiceSpinsType = GetSetting(FileVersionInfo.GetVersionInfo(Reflection.Assembly.GetExecutingAssembly.Location).ProductName, "Options", "Randomize", 0)
            'Use set spin numbers
            If lngDiceSpinsType = 0 Then
                intXSpins = GetSetting(FileVersionInfo.GetVersionInfo(Reflection.Assembly.GetExecutingAssembly.Location).ProductName, "Options", "DiceSpins", 1)
            Else    'Use randomized (true) random spin numbers
                intXSpins = DiceSpins(0, False, True)
            End If

            ' Each pass replaces DiceAmount(x), so only the last pass is kept and earlier ones are
            ' discarded.
            For y = 0 To intXSpins - 1
                If strPlusMinus = "+" Then
                    ' For example, a die of 4 with a modifier of 2 gives 6.
                    DiceAmount(x) = DiceGenerator(lngDieType) + lngPlusMinusNum
                Else    'strPlusMinus = "-"
                    DiceAmount(x) = DiceGenerator(lngDieType) - lngPlusMinusNum
                End If
            Next

        Next

        'Display the die rolls
        For x = 0 To lngDieAmount - 1
            y = x + 1
            strTheResult = strTheResult & "d" & y & ": " & DiceAmount(x) & ",     "
        Next

        'Total the Dice Amounts
        For x = 0 To lngDieAmount - 1
            lngTotal = lngTotal + DiceAmount(x)
        Next

        ' Any type but "+" subtracts. For example, dice of 3 and 5 with "+" 2 add 10 to lngTotal.
        If strPlusMinusTotalType = "+" Then
            lngTotal = lngTotal + lngPlusMinusTotalNum
        Else    '+_type = "-"
            lngTotal = lngTotal - lngPlusMinusTotalNum
        End If
    End Function

End Class

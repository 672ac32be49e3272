Imports System.IO
Imports System.Windows.Forms
Imports Xunit

Public Class EMITests
    Implements IDisposable

    Private ReadOnly Program As New RunningProgram()
    Private Const Dashes = "------------------------------------------------------------------------"
    ''' <summary>
    ''' This is the path the success message reports: the program's startup folder plus its own file
    ''' name.
    ''' </summary>
    Private ReadOnly SavedFile As String = Path.Combine(Application.StartupPath, Global.EMICalculator.EMI.Save_File_Name)

    Public Sub Dispose() Implements IDisposable.Dispose
        Program.Dispose()
        ' Removing the file after each test means the next save starts with no header, and
        ' File.Delete does nothing when the file is already gone.
        File.Delete(SavedFile)
    End Sub

    ''' <summary>
    ''' Both save tests raise the same click, which must show exactly one message box for
    ''' RunAndReadMessage to read.
    ''' </summary>
    Private Shared ReadOnly ClickSave As Action(Of Global.EMICalculator.EMI) = Sub(main) RunningProgram.Raise(main.Save, "OnClick", EventArgs.Empty)

    Private Shared Function Results(main As Global.EMICalculator.EMI) As String()
        ' The order is monthly payment, total interest and total payment, which matches the
        ' expected arrays below.
        Return {main.MEMI.Text, main.TIP.Text, main.TP.Text}
    End Function

    ''' <summary>Types a key into a box holding the given text; True when the box refuses it.</summary>
    Private Shared Function Refuses(box As TextBox, text As String, key As Char) As Boolean
        ' The text is set first because the filter looks at what the box already holds; a second
        ' "." is refused only when one is already there.
        box.Text = text
        Dim e As New KeyPressEventArgs(key)
        RunningProgram.Raise(box, "OnKeyPress", e)
        ' Handled set by the program's handler means the key was dropped.
        Return e.Handled
    End Function

    <Fact>
    Public Sub StartFillsTheResultsFromTheDefaults()
        ' The defaults are 1,000,000 at 10.5% for 10 years, which gives 120 payments of 13,493.50.
        ' The total of 1,619,219.96 comes from the unrounded payment, because 13,493.50 × 120
        ' would give 1,619,220.00. Interest is that total minus 1,000,000.
        Assert.Equal({"$ 13,493.50", "$ 619,219.96", "$ 1,619,219.96"}, Program.Run(AddressOf Results))
    End Sub

    <Fact>
    Public Sub TypingRecalculatesAndAnEmptyFieldKeepsTheResults()
        Program.Run(Sub(main)
                        For Each typed In {(main.Principal, "500000"), (main.Rate, "9"), (main.LoanTerm, "5")}
                            ' Each assignment on its own must change the payment, which shows that
                            ' editing any of the three boxes recalculates.
                            Dim before = main.MEMI.Text
                            typed.Item1.Text = typed.Item2
                            Assert.NotEqual(before, main.MEMI.Text)
                        Next
                        ' 500,000 at 9% over 5 years gives 60 payments of 10,379.18, for a total
                        ' of 622,750.66.
                        Assert.Equal({"$ 10,379.18", "$ 122,750.66", "$ 622,750.66"}, Results(main))
                        main.Rate.Text = "0"
                        ' A zero rate makes the payment principal divided by months: 500,000 / 60
                        ' = 8,333.33, with no interest.
                        Assert.Equal({"$ 8,333.33", "$ 0.00", "$ 500,000.00"}, Results(main))
                        main.LoanTerm.Text = "0"
                        main.Rate.Text = ""
                        ' A zero term and an empty rate must leave the last results in place, not
                        ' clear them or fail.
                        Assert.Equal({"$ 8,333.33", "$ 0.00", "$ 500,000.00"}, Results(main))
                        main.Principal.Text = "120000"
                        main.Rate.Text = "8"
                        main.Month.Checked = True
                        main.LoanTerm.Text = "7"
                        ' Month is checked before the term is typed, so 7 means 7 monthly payments
                        ' on 120,000 at 8% a year.
                        Assert.Equal("$ 17,603.04", main.MEMI.Text)
                    End Sub)
    End Sub

    <Fact>
    Public Sub KeyFilterTakesDigitsControlKeysAndOneDecimalPoint()
        Program.Run(Sub(main)
                        For Each box In {main.Principal, main.Rate}
                            ' Digits, backspace and a first decimal point pass in both the
                            ' principal and the rate boxes, while a second point or a letter is
                            ' refused.
                            Assert.False(Refuses(box, "10", "5"c))
                            Assert.False(Refuses(box, "10", ChrW(8)))
                            Assert.False(Refuses(box, "10", "."c))
                            Assert.True(Refuses(box, "10.5", "."c))
                            Assert.True(Refuses(box, "10", "a"c))
                        Next
                        Assert.False(Refuses(main.LoanTerm, "1", "2"c))
                        ' The term box accepts whole numbers only.
                        Assert.True(Refuses(main.LoanTerm, "1", "."c))
                    End Sub)
    End Sub

    <Fact>
    Public Sub SwitchingYearsAndMonthsConvertsTheTerm()
        Program.Run(Sub(main)
                        main.Month.Checked = True
                        ' Switching to months multiplies the default 10 years by 12.
                        Assert.Equal("120", main.LoanTerm.Text)
                        main.LoanTerm.Text = "18"
                        main.Year.Checked = True
                        ' Switching back to years divides by 12: 18 / 12 = 1.5.
                        Assert.Equal("1.5", main.LoanTerm.Text)
                        main.Month.Checked = True
                        main.LoanTerm.Text = "11"
                        ' Year stays disabled while the term is under 12 months and is enabled
                        ' again at 12.
                        Assert.False(main.Year.Enabled)
                        main.LoanTerm.Text = "12"
                        Assert.True(main.Year.Enabled)
                    End Sub)
    End Sub

    <Fact>
    Public Sub ClipboardButtonCopiesTheDetails()
        Dim message = Program.RunAndReadMessage(Sub(main) RunningProgram.Raise(main.ClipboardButton, "OnClick", EventArgs.Empty))
        Assert.Equal("EMI Details Copied to Clipboard.", message)
        ' The clipboard is read through Run, on the program's own STA thread, which clipboard
        ' access requires.
        Assert.Equal("Loan Amount: $ 1000000" & vbCrLf & "Interest Rate: 10.5 % p.a." & vbCrLf & "Loan Term: 10 Years" & vbCrLf & vbCrLf &
                     "Monthly Payment (EMI): $ 13,493.50" & vbCrLf & "Total Interest Payable: $ 619,219.96" & vbCrLf &
                     "Total Payment (Principal + Interest): $ 1,619,219.96", Program.Run(Function(main) Clipboard.GetText()))
    End Sub

    <Fact>
    Public Sub SaveWritesTheHeaderOnceAndAppendsEachCalculation()
        ' Starting with no file means the first save writes the header and the second only
        ' appends.
        File.Delete(SavedFile)
        Dim message = Program.RunAndReadMessage(ClickSave)
        Program.RunAndReadMessage(ClickSave)
        Assert.Equal("EMI Calculation saved successfully." & vbCrLf & "File is saved in the following location:" & vbCrLf &
                     Application.StartupPath & "\" & Global.EMICalculator.EMI.Save_File_Name, message)
        ' Line ends are compared as vbLf, since WriteLine ends lines with Mono's vbLf.
        Dim saved = File.ReadAllText(SavedFile).Replace(vbCr, "")
        Assert.StartsWith(Dashes & vbLf & "This file was generated by EMI Calculator from Example Software." & vbLf &
                          "Visit us at www.examplesoftware.example" & vbLf & Dashes & vbLf & vbLf & "EMI Calculation done at ", saved)
        ' Split returns one more piece than there are matches, so these checks mean one header and
        ' two calculation blocks.
        Assert.Equal(1, Split(saved, "This file was generated").Length - 1)
        Assert.Equal(2, Split(saved, "EMI Calculation done at ").Length - 1)
        ' The last block must be the CBText body, framed by dash lines.
        Assert.EndsWith(Dashes & vbLf & Program.Run(Function(main) main.CBText).Replace(vbCr, "") & vbLf & Dashes & vbLf, saved)
        ' Closing the window would hand the saved file to Process.Start, which Mono 6.8 cannot open.
        Program.Run(Sub(main) main.SavedOnce = False)
    End Sub

    <Fact>
    Public Sub SaveThatCannotWriteReportsAFailure()
        ' An empty file is created so it can be held open below, and so that its length afterwards
        ' shows whether anything was written.
        File.WriteAllText(SavedFile, "")
        Dim message As String
        ' FileShare.None keeps the program from opening the file while the Using block lasts.
        Using held As New FileStream(SavedFile, FileMode.Open, FileAccess.ReadWrite, FileShare.None)
            message = Program.RunAndReadMessage(ClickSave)
        End Using
        Assert.StartsWith("It seems the file 'saved_emi_calculations.txt' is open in another program", message)
        ' A length of 0 shows that the refused save wrote nothing.
        Assert.Equal(0, New FileInfo(SavedFile).Length)
        ' An earlier file is there, but appending fails: the file is a link to /dev/full, which cannot seek to its end.
        File.Delete(SavedFile)
        ' WaitForExit makes sure the link exists before the save is clicked.
        Process.Start(New ProcessStartInfo("ln", "-s /dev/full """ & SavedFile & """") With {.UseShellExecute = False}).WaitForExit()
        message = Program.RunAndReadMessage(ClickSave)
        ' This failure must produce a different message from the locked-file case.
        Assert.StartsWith("Failed to save EMI Calculation.", message)
    End Sub

    <Fact>
    Public Sub ClosingOfflineEndsTheProgramAndLeavesRanApplicationFalse()
        Program.Close()
        ' Close waits for the UI thread to end, so the setting is read after the program has
        ' finished; the later Close in Dispose then returns at once.
        Assert.False(Global.EMICalculator.My.Settings.RanApplication)
    End Sub
End Class

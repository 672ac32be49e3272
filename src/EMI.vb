' Calculates a loan's monthly payment (EMI). Loading the form, or editing the principal, annual
' rate or term, reruns EmiCalculation, which reads the text boxes into the shared public fields,
' computes the payment, total paid and interest, shows them and builds the clipboard summary
' CBText. The Year and Month options convert the term text between years and months, keeping the
' last value in CYear or CMonth. Save writes results through SaveCalculations only when the file
' is not locked, and SavedOnce then makes closing the form open that file. FirstTime and a stored
' setting limit how often web pages are opened.
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Net
Imports System.IO

Public Class EMI

    ''' <summary>
    ''' These fields are declared without a type, so they hold whatever is assigned, and text such
    ''' as Principal.Text is converted to a number only when it is used in arithmetic or compared
    ''' with a number.
    ''' </summary>
    Public CYear
    Public CMonth
    Public pamount
    Public nterm
    Public rrate
    Public mselected
    Public oneplusr
    Public nnterm
    Public emipm
    Public totalpayment
    Public totalinterest
    Public CSymbol
    Public CBText
    Public termin
    Public FirstTime
    Public SavedOnce
    Public Const Save_File_Name = "saved_emi_calculations.txt"
    

    Private Sub EMI_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The web page opens only on a closing where the host resolves and the setting is still
        ' False; the setting is then set True so later closings skip it.
        If IsOnline() And My.Settings.RanApplication = False Then
            System.Diagnostics.Process.Start("http://www.fernwick.example/")
            My.Settings.RanApplication = True
        End If
        If SavedOnce Then
            ' The saved file is opened with the program associated with .txt files.
            System.Diagnostics.Process.Start(Application.StartupPath & "\" & Save_File_Name)
        End If
    End Sub

    Private Sub EMI_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        FirstTime = True
        SavedOnce = False
        EmiCalculation()
    End Sub

    Private Sub Principal_TextChanged(sender As Object, e As System.EventArgs) Handles Principal.TextChanged
        EmiCalculation()
    End Sub

    Private Sub Rate_TextChanged(sender As Object, e As System.EventArgs) Handles Rate.TextChanged
        EmiCalculation()
    End Sub

    Private Sub LoanTerm_TextChanged(sender As Object, e As System.EventArgs) Handles LoanTerm.TextChanged
        If Month.Checked Then
            If LoanTerm.Text <> "" And IsNumeric(LoanTerm.Text) Then
                ' Comparing the text with 12 converts it to a number, which the numeric guard
                ' above allows. With fewer than 12 months the Year option is disabled.
                If LoanTerm.Text < 12 Then
                    Year.Enabled = False
                Else
                    Year.Enabled = True
                End If
            End If
        End If
        EmiCalculation()
    End Sub

    Private Sub Principal_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Principal.KeyPress
        ' A key is rejected unless it is a digit, a control key such as Backspace, or a dot when
        ' the text has none yet, so at most one decimal point can be typed.
        If Not Char.IsDigit(e.KeyChar) _
        And Not Char.IsControl(e.KeyChar) _
        And Not (e.KeyChar = "." _
        And Not (Principal.Text.IndexOf(".") > -1)) Then
            e.Handled = True
        End If
    End Sub

    Private Sub Rate_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Rate.KeyPress
        If Not Char.IsDigit(e.KeyChar) _
        And Not Char.IsControl(e.KeyChar) _
        And Not (e.KeyChar = "." _
        And Not (Rate.Text.IndexOf(".") > -1)) Then
            e.Handled = True
        End If
    End Sub

    Private Sub LoanTerm_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles LoanTerm.KeyPress
        ' Only digits and control keys pass here, so the term is typed as a whole number.
        ' Fractional years come only from the Month-to-Year conversion.
        If Not Char.IsDigit(e.KeyChar) _
        And Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    Private Sub Year_CheckedChanged(sender As Object, e As System.EventArgs) Handles Year.CheckedChanged
        ' The current term text is kept as the last years value. When Month is the checked option,
        ' it becomes months, e.g. 10 becomes 120 and 2.5 becomes 30.
        If LoanTerm.Text <> "" And IsNumeric(LoanTerm.Text) Then
            CYear = LoanTerm.Text
        End If
        If CYear <> 0 And Month.Checked = True Then
            LoanTerm.Text = Math.Round(CYear * 12, 0)
        End If
    End Sub

    Private Sub Month_CheckedChanged(sender As Object, e As System.EventArgs) Handles Month.CheckedChanged
        ' The months value converts to years rounded to two places, e.g. 120 becomes 10 and 30
        ' becomes 2.5.
        If LoanTerm.Text <> "" And IsNumeric(LoanTerm.Text) Then
            CMonth = LoanTerm.Text
        End If
        If CMonth <> 0 And Year.Checked = True Then
            LoanTerm.Text = Math.Round(CMonth / 12, 2)
        End If
    End Sub

    Sub EmiCalculation()


        ' IsNumeric is False for empty text, so an empty or partial field leaves the previous
        ' results on screen, and so does a zero term, which has no payments.
        If IsNumeric(Principal.Text) And IsNumeric(LoanTerm.Text) And IsNumeric(Rate.Text) AndAlso LoanTerm.Text <> 0 Then
            ' Called for its side effect of refreshing CSymbol before the labels are formatted.
            GetCurrencySymbol()
            If Principal.Text <> "" Then
                pamount = Principal.Text
            End If
            If LoanTerm.Text <> "" Then
                nterm = LoanTerm.Text
            End If
            If Rate.Text <> "" Then
                rrate = Rate.Text
                rrate = (rrate / 12) / 100
            End If
            ' If neither option is checked, mselected keeps its value from the previous run.
            If Month.Checked = True Then
                mselected = True
            End If
            If Year.Checked = True Then
                mselected = False
            End If
            If mselected Then
                nnterm = nterm
                termin = " Months"
            Else
                ' A year term is turned into monthly payments for the formula, e.g. 1.5 years
                ' gives 18. termin only labels the unit in CBText.
                nnterm = nterm * 12
                termin = " Years"
            End If
            oneplusr = (1 + rrate) ^ nnterm
            ' Standard amortising payment P·r·(1+r)^n / ((1+r)^n − 1). With the form defaults of
            ' 1,000,000 at 10.5% over 10 years, r = 0.00875 and n = 120, giving about 13,494 a
            ' month. At a zero rate this would be 0/0, and the loan is split into equal payments.
            If rrate = 0 Then
                emipm = pamount / nnterm
            Else
                emipm = (pamount * rrate * oneplusr) / (oneplusr - 1)
            End If
            ' With the defaults above, about 13,494 × 120 gives roughly 1,619,000 paid, of which
            ' about 619,000 is interest.
            totalpayment = (emipm) * (nnterm)
            totalinterest = totalpayment - pamount
            ' Values are rounded to two places and shown with thousands separators. CBText reuses
            ' these label texts, so the summary matches the screen.
            MEMI.Text = CSymbol & " " & Format(Math.Round(emipm, 2), "#,##0.00")
            TIP.Text = CSymbol & " " & Format(Math.Round(totalinterest, 2), "#,##0.00")
            TP.Text = CSymbol & " " & Format(Math.Round(totalpayment, 2), "#,##0.00")
            ' The loan amount goes in as typed, without the number formatting used for the labels.
            CBText = "Loan Amount: " & CSymbol & " " & pamount & vbCrLf & _
            "Interest Rate: " & Rate.Text & " % p.a." & vbCrLf & _
            "Loan Term: " & LoanTerm.Text & termin & vbCrLf & vbCrLf & _
            "Monthly Payment (EMI): " & MEMI.Text & vbCrLf & _
            "Total Interest Payable: " & TIP.Text & vbCrLf & _
            "Total Payment (Principal + Interest): " & TP.Text
        End If
        
    End Sub

    Private Function GetCurrencySymbol() As String
        ' Formats zero in the current culture's currency format and strips digits, dots and
        ' commas, leaving the symbol. This also sets CSymbol.
        GetCurrencySymbol = Replace(Replace(Replace(Format(0, "Currency"), ".", ""), "0", ""), ",", "")
        ' For example, a culture that formats zero as $0.00 leaves just $.
        CSymbol = GetCurrencySymbol
    End Function

    Private Function IsOnline() As Boolean
        Try
            ' Success of the DNS lookup alone counts as online. Any exception from it counts as
            ' offline.
            Dns.GetHostEntry("www.fernwick.example")
            IsOnline = True
        Catch ex As Exception
            IsOnline = False
        End Try
    End Function

    Private Sub Logo_Click(sender As Object, e As System.EventArgs) Handles Logo.Click
        If IsOnline() = True Then
            System.Diagnostics.Process.Start("http://www.fernwick.example/")
        Else
            MsgBox("Unable to connect to the Internet.", MsgBoxStyle.Exclamation, "Fernwick.example")
        End If
    End Sub

    Private Sub InfoButton_Click(sender As Object, e As System.EventArgs) Handles InfoButton.Click
        Dim EMILocation As Drawing.Point
        EMILocation = Me.Location
        ' The About box is placed at a fixed offset from this form's top-left corner, so it
        ' appears in the same place relative to the form wherever the form sits.
        AboutBox.Location = New Drawing.Point(EMILocation.X + 508, EMILocation.Y + 44)
        AboutBox.Show()
        ' This page opens at most once each time the form is shown, since EMI_Shown sets FirstTime
        ' back to True.
        If IsOnline() And FirstTime Then
            System.Diagnostics.Process.Start("http://www.fernwick.example/" & "emicalculator")
            FirstTime = False
        End If
    End Sub

    Private Sub ClipboardButton_Click(sender As Object, e As System.EventArgs) Handles ClipboardButton.Click
        ' Copies the summary from the last successful EmiCalculation, which is the same text as
        ' the labels.
        Clipboard.SetText(CBText)
        MsgBox("EMI Details Copied to Clipboard.", vbInformation, "EMI Calculator")
    End Sub

    Private Sub FBLikeButton_Click(sender As Object, e As System.EventArgs) Handles FBLikeButton.Click
        If IsOnline() = True Then
            System.Diagnostics.Process.Start("https://www.facebook.com/" & "Fernwick")
        Else
            MsgBox("Unable to connect to the Internet.", MsgBoxStyle.Exclamation, "Fernwick.example")
        End If
    End Sub

    Private Sub Save_Click(sender As Object, e As System.EventArgs) Handles Save.Click
        ' An error in the save is passed over but kept in Err, so the save counts as done only
        ' with no error and the file in place.
        On Error Resume Next

        ' An existing file that cannot be opened exclusively is not written. A missing file passes
        ' this check.
        If Not FileInUse(Application.StartupPath & "\" & Save_File_Name) Then
        
            SaveCalculations.SaveCalculation()
            If Err.Number = 0 And File.Exists(Application.StartupPath & "\" & Save_File_Name) Then
                MsgBox("EMI Calculation saved successfully." & vbCrLf & _
                        "File is saved in the following location:" & vbCrLf & Application.StartupPath & "\" & Save_File_Name, MsgBoxStyle.Information, "EMI Calculator")
                ' Setting SavedOnce makes EMI_FormClosed open the saved file when the form closes.
                SavedOnce = True
            Else
                MsgBox("Failed to save EMI Calculation. Make sure you have enough permissions in the following folder" _
                & vbCrLf & Application.StartupPath _
                & vbCrLf & "Try running the application as administrator.", MsgBoxStyle.Critical, "EMI Calculation")
            End If
        Else
            MsgBox("It seems the file '" & Save_File_Name & "' is open in another program or you do not have sufficient privilege in the folder " & Application.StartupPath, MsgBoxStyle.Exclamation, "EMI Calculator")
        End If

    End Sub
    Public Function FileInUse(ByVal sFile As String) As Boolean

        'returns TRUE if file is in use or FALSE if file is NOT in use' 
        Dim objFileStream As FileStream

        'check whether file exists or not' 
        FileInUse = False
        If Not File.Exists(sFile) Then Exit Function
        Try
            'if the file can be opened for exclusive access it means that the file is no longer locked by another process' 
            objFileStream = New FileStream(sFile, FileMode.Open, FileAccess.ReadWrite, FileShare.None)
        Catch
            'file is NOT accessible so presumably it is in use', 
            FileInUse = True
        Finally
            ' The probe stream is disposed at once, so the lock it took is released before the
            ' save writes the file.
            If objFileStream IsNot Nothing Then objFileStream.Dispose()
        End Try
    End Function

End Class

Imports OpenNETCF.Win32
Imports System.Globalization
Imports System.IO

Partial Public Class frmSolteViaPPC
    Inherits System.Windows.Forms.Form

    Private Sub FormatInputNumberDecimalComma()
        Dim bZeroStringDecimal As Boolean
        Try

            ' Prevent successive "0"s beyond the decimal point at start up
            If bNumberPad2HasDecimal = True Then
                If sNumberPad2.LastIndexOf("0"c) > 0 Then
                    If sNumberPad2.Length - sNumberPad2.LastIndexOf("0"c) = 1 Then
                        sZeroString = sZeroString & "0"
                        bZeroStringDecimal = True
                    End If
                End If
            End If

            ' Clear the sZeroDecimal variable if more numbers were added to the sNumberPad2
            '   Example: "0.000"
            If bNumberPad2HasDecimal = True Then
                If sNumberPad2.LastIndexOf("0"c) > 0 Then
                    If sNumberPad2.Length - sNumberPad2.LastIndexOf("0"c) <> 1 Then
                        sZeroString = ""
                        bZeroStringDecimal = False
                    End If
                End If
            End If

            If sNumberPad2 = "" Then
                sNumberPad2 = "0"
            End If

            sNumberPad2 = Format(CDec(sNumberPad2), "#,#.##################")

            If sNumberPad1 = "," Or bZeroStringDecimal = True Then
                If InStr(1, sNumberPad2, ",", CompareMethod.Text) >= 1 Then
                    sNumberPad2 = sNumberPad2
                Else
                    sNumberPad2 = sNumberPad2 & ","
                End If

                bNumberPadDecimal = False
            End If

            If bZeroStringDecimal = True Then
                sNumberPad2 = sNumberPad2 & sZeroString
            End If

            If sNumberPad2 = "" Then
                sNumberPad2 = "0"
            End If

            If sNumberPad2.StartsWith(",") = True Then
                sNumberPad2 = "0" & sNumberPad2
            End If
            If sNumberPad2.StartsWith("-,") = True Then
                sNumberPad2 = "-0" & Mid(sNumberPad2, 2)
            End If

            bNumberPadDecimal = False
            sNumberPad1 = ""
            sNoFormatCalcDisplay = sNumberPad2
            sCalcDisplay = sNumberPad2

            Display()

        Catch ex As Exception

            MessageBox.Show("Number format error.  Press OK to Clear.", "Number Format Error", MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
            ClearCalc()
        End Try
    End Sub

    Private Sub ValidateFromNumberOnStartup()
        ' Do not allow startup of "," wth comma decimal.
        bValidateInput = False
        If txtFromNumber.Text = "" Then
            txtToNumber.Text = ""
        ElseIf ValidateInput(txtFromNumber.Text) = False Then
            txtFromNumber.Text = ""
            txtToNumber.Text = ""
        End If

    End Sub

    Private Function ValidateInput(ByVal x As String) As Boolean
        Try
            ' Parse faction digits and accept "." or "," comma depending on sys setting

            dblTryParseFromNumber1 = Decimal.Parse(x, System.Globalization.NumberStyles.AllowLeadingWhite Or _
                    System.Globalization.NumberStyles.AllowTrailingWhite Or System.Globalization.NumberStyles.AllowLeadingSign Or _
                    System.Globalization.NumberStyles.AllowTrailingSign Or System.Globalization.NumberStyles.AllowDecimalPoint Or _
                    System.Globalization.NumberStyles.AllowThousands)

            dblFromNumber = CDec(x)
            ValidateInput = True
            bValidateInput = True

        Catch ee As Exception
            Try
                ' Parse faction digits and accept scientific notations for both "." or "," decimal 
                ' Allows for exponential parse to work
                ' Example: "1.2345E+5"
                dblTryParseFromNumber2 = Decimal.Parse(x, System.Globalization.NumberStyles.AllowLeadingWhite Or _
                System.Globalization.NumberStyles.AllowTrailingWhite Or System.Globalization.NumberStyles.AllowLeadingSign Or _
                System.Globalization.NumberStyles.AllowDecimalPoint Or System.Globalization.NumberStyles.AllowExponent)

                dblFromNumber = CDec(x)
                ValidateInput = True
                bValidateInput = True

            Catch ex As Exception
                ValidateInput = False
                bValidateInput = False

            End Try

        End Try

    End Function

    Private Sub DefaultDisplayInputNumber()
        If sNumberPad2 = "" Then sNumberPad2 = "0"

        sNumberPad1 = ""
        sNoFormatCalcDisplay = sNumberPad2

        FixSciFormat(CDec(sNumberPad2))
        FormatOutputNumber(CDec(sNumberPad2))

    End Sub

    Private Sub BackSpaceDisplay()
        If sNumberPad2 = "" Then sNumberPad2 = "0"
        sNumberPad1 = ""
        sNoFormatCalcDisplay = sNumberPad2
        sCalcDisplay = sNumberPad2

        Display()

    End Sub

    Private Sub FormatDecimal()
        FixSciFormat(CDec(sNoFormatCalcDisplay))
        ' The TrimEnd will allow midstream "0"s to be displayed whereas
        '       the FormatNumFixParse() with "#,0.00" "drops" the zeros.
        '       Example: FormatNumFixParse("1.000") = 1
        '       Example: TrimEnd("1.00") = 1.00

        If optAuto.Checked = True And bFix = True Then

            sCalcDisplay = Format(CDec(sNoFormatCalcDisplay), "#,0.00000000000000")
            sCalcDisplay = sCalcDisplay.TrimEnd("0"c)
            If sCalcDisplay.EndsWith(".") = True Then
                sCalcDisplay = sCalcDisplay.TrimEnd("."c)
            ElseIf sCalcDisplay.EndsWith(",") = True Then
                sCalcDisplay = sCalcDisplay.TrimEnd(","c)
            End If

        ElseIf optFixAuto.Checked = True And bFix = True Then
            sCalcDisplay = FormatNumFixParse(CDec(sNoFormatCalcDisplay))

        ElseIf optSci.Checked = True Or bSci = True Then

            sCalcDisplay = FormatNumSci(CDec(sNoFormatCalcDisplay))
        End If

    End Sub

    ' Decides to display Fix or Sci number format appropriate to maximize number digits of the precision chosen.
    '   Using ".00005", the display would show "···5.0E-5" for ".00005" flipping to Sci number of decimal "0" to 5.
    '   Sci format is exempt in this function. As Sci displays up to 14 decimal digits at all times.
    Public Function FixSciFormat(ByVal x As Decimal) As Decimal
        If x <= -100000000000000D Then
            bFix = False
            bSci = True

        ElseIf x <= -0.00000000000001D And x > -100000000000000D Then
            bFix = True
            bSci = False

        ElseIf x > -0.00000000000001D And x < 0.00000000000001D Then
            bFix = False
            bSci = True

        ElseIf x >= 0.00000000000001D And x < 100000000000000D Then
            bFix = True
            bSci = False

        ElseIf x >= 100000000000000D Then
            bFix = False
            bSci = True

        End If

        If optFixAuto.Checked = True Then

            ' force to Sci when less than one unit +- number of decimal digit
            '   Example: 0.000005 with 6 decimal places
            If CDbl(x) < 10 ^ -iDecimal And x > 0 Then
                bFix = False
                bSci = True

            ElseIf CDbl(x) > -10 ^ -iDecimal And x < 0 Then
                bFix = False
                bSci = True

            End If
        End If

        ' force a zero into Fix format
        If x = 0 Then
            bFix = True
            bSci = False
        End If

    End Function

    Private Function FormatOutputNumber(ByVal x As Decimal) As Decimal
        bBackSpace = False
        sNoFormatCalcDisplay = CStr(x)
        FixSciFormat(x)
        If optAuto.Checked = True And bFix = True Then

            sCalcDisplay = Format(x, "#,0.00000000000000")
            sCalcDisplay = sCalcDisplay.TrimEnd("0"c)
            If sCalcDisplay.EndsWith(".") Then
                sCalcDisplay = sCalcDisplay.TrimEnd("."c)
            ElseIf sCalcDisplay.EndsWith(",") Then
                sCalcDisplay = sCalcDisplay.TrimEnd(","c)
            End If

        ElseIf optFixAuto.Checked = True And bFix = True Then
            sCalcDisplay = FormatNumFixParse(x)
        ElseIf optSci.Checked = True Or bSci = True Then
            sCalcDisplay = FormatNumSci(x)
        End If

        Display()

    End Function

    Private Sub DisplayConvert()

        If sToNumber.Length > 20 Then
            sToNumber = Mid(sToNumber, 1, 20)
        End If
        txtToNumber.Text = sToNumber

    End Sub

    Private Sub Display()
        ' Last Resort set to at least display "0"

        If sCalcDisplay = Nothing Then sCalcDisplay = "0"

        If sCalcDisplay.Length > 20 Then
            sCalcDisplay = Mid(sCalcDisplay, 1, 20)
        End If

        If sCalcDisplay.StartsWith(".") = True Then
            sCalcDisplay = "0" & sCalcDisplay
        End If

        txtCalcDisplay.Text = sCalcDisplay
        Select Case sCategory
            Case "Units"
                txtFromNumber.Text = sCalcDisplay
        End Select

        pnlNumberPad.Focus()
    End Sub

    Public Function FormatNumFixParse(ByVal dblX As Decimal) As String
        ' FixParse formats allow up to 16 decimal places only and
        ' a max of twenty elements constraint: 20 - max decimals
        ' as in trailing "0"s do not show even though they exist in reality
        '   Example: 1.000 with ("#,0.00") = 1

        If iDecimal = 0 Then
            FormatNumFixParse = Format(dblX, "#,0.")
        ElseIf iDecimal = 1 Then
            FormatNumFixParse = Format(dblX, "#,0.0")
        ElseIf iDecimal = 2 Then
            FormatNumFixParse = Format(dblX, "#,0.00")
        ElseIf iDecimal = 3 Then
            FormatNumFixParse = Format(dblX, "#,0.000")
        ElseIf iDecimal = 4 Then
            FormatNumFixParse = Format(dblX, "#,0.0000")
        ElseIf iDecimal = 5 Then
            FormatNumFixParse = Format(dblX, "#,0.00000")
        ElseIf iDecimal = 6 Then
            FormatNumFixParse = Format(dblX, "#,0.000000")
        ElseIf iDecimal = 7 Then
            FormatNumFixParse = Format(dblX, "#,0.0000000")
        ElseIf iDecimal = 8 Then
            FormatNumFixParse = Format(dblX, "#,0.00000000")
        ElseIf iDecimal = 9 Then
            FormatNumFixParse = Format(dblX, "#,0.000000000")
        ElseIf iDecimal = 10 Then
            FormatNumFixParse = Format(dblX, "#,0.0000000000")
        ElseIf iDecimal = 11 Then
            FormatNumFixParse = Format(dblX, "#,0.00000000000")
        ElseIf iDecimal = 12 Then
            FormatNumFixParse = Format(dblX, "#,0.000000000000")
        ElseIf iDecimal = 13 Then
            FormatNumFixParse = Format(dblX, "#,0.0000000000000")
        ElseIf iDecimal = 14 Then
            FormatNumFixParse = Format(dblX, "#,0.00000000000000")
        ElseIf iDecimal = 15 Then
            FormatNumFixParse = Format(dblX, "#,0.000000000000000")
        ElseIf iDecimal >= 16 Then
            FormatNumFixParse = Format(dblX, "#,0.0000000000000000")
        End If

    End Function

    Public Function FormatNumSci(ByVal dblX As Decimal) As String
        ' The formatting prints 14 decimal digits.
        ' DblX is determined at the "FixSciFormat" function.
        If iDecimal = 0 Then
            FormatNumSci = Format(dblX, "0.E+0")
        ElseIf iDecimal = 1 Then
            FormatNumSci = Format(dblX, "0.0E+0")
        ElseIf iDecimal = 2 Then
            FormatNumSci = Format(dblX, "0.00E+0")
        ElseIf iDecimal = 3 Then
            FormatNumSci = Format(dblX, "0.000E+0")
        ElseIf iDecimal = 4 Then
            FormatNumSci = Format(dblX, "0.0000E+0")
        ElseIf iDecimal = 5 Then
            FormatNumSci = Format(dblX, "0.00000E+0")
        ElseIf iDecimal = 6 Then
            FormatNumSci = Format(dblX, "0.000000E+0")
        ElseIf iDecimal = 7 Then
            FormatNumSci = Format(dblX, "0.0000000E+0")
        ElseIf iDecimal = 8 Then
            FormatNumSci = Format(dblX, "0.00000000E+0")
        ElseIf iDecimal = 9 Then
            FormatNumSci = Format(dblX, "0.000000000E+0")
        ElseIf iDecimal = 10 Then
            FormatNumSci = Format(dblX, "0.0000000000E+0")
        ElseIf iDecimal = 11 Then
            FormatNumSci = Format(dblX, "0.00000000000E+0")
        ElseIf iDecimal = 12 Then
            FormatNumSci = Format(dblX, "0.000000000000E+0")
        ElseIf iDecimal = 13 Then
            FormatNumSci = Format(dblX, "0.0000000000000E+0")
        ElseIf iDecimal >= 14 Then
            FormatNumSci = Format(dblX, "0.00000000000000E+0")
        End If

    End Function

    Private Sub Form_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

        WriteInitFile()

    End Sub

    Private Sub mnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExit.Click

        ExitProgram()

    End Sub

    Public Sub ExitProgram()

        ' Write Initialization File before exiting
        WriteInitFile()
        Global.SolteVia.ExitProgram()

    End Sub

    Public Sub WriteInitFile()

        Dim strDirectoryFolder As String
        Dim strInitfilePath As String
        strDirectoryFolder = System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly().Location)
        strInitfilePath = "\tconvert_dat.dat"
        strInitfilePath = strDirectoryFolder & strInitfilePath

        Dim swInitFile As System.IO.StreamWriter = Nothing

        Try

            If (System.IO.File.Exists(strInitfilePath) = True) Then
                System.IO.File.Delete(strInitfilePath)
            End If
            If (System.IO.File.Exists(strInitfilePath) = False) Then
                swInitFile = System.IO.File.CreateText(strInitfilePath)
                swInitFile.WriteLine("SolteVia variable initialization file.")
                swInitFile.WriteLine("Do not edit this file to preserve proper initialization at startup." & vbNewLine)
                swInitFile.WriteLine("[Startup Settings]")
                swInitFile.WriteLine("/CalcNumber; " & sNoFormatCalcDisplay)
                swInitFile.WriteLine("/M1; " & sM1)
                swInitFile.WriteLine("/M2; " & sM2)
                swInitFile.WriteLine("/TaxRate; " & sTaxRate)
                swInitFile.WriteLine("/DRG; " & sDRG)
                swInitFile.WriteLine("/ConvertCatHistory;" & sConvertCatHistory)
                swInitFile.WriteLine("/Decimal; " & CStr(iDecimal))
                swInitFile.WriteLine("/Auto; " & CStr(optAuto.Checked))
                swInitFile.WriteLine("/FixAuto; " & CStr(optFixAuto.Checked))
                swInitFile.WriteLine("/Sci; " & CStr(optSci.Checked))
                swInitFile.WriteLine("/CalcLeftDisplay; " & CStr(mnuCalcLeftDisplay.Checked))
                swInitFile.WriteLine("/Region; " & CultureInfo.CurrentCulture.NativeName)
                swInitFile.WriteLine()
                swInitFile.WriteLine("[Record List]")

                For i As Integer = 0 To lstListPad.Items.Count
                    swInitFile.WriteLine("/NumberRecord(" & CStr(i) & "); " & sNumberRecord(i))
                Next i

                swInitFile.WriteLine()
                swInitFile.WriteLine("[From Units]")

                For i As Integer = 0 To cboConvertCat.Items.Count
                    swInitFile.WriteLine("!FromUnit;" & CStr(i) & ";" & CStr(iFromUnitHistory(i)))
                Next i

                swInitFile.WriteLine()
                swInitFile.WriteLine("[To Units]")

                For i As Integer = 0 To cboConvertCat.Items.Count
                    swInitFile.WriteLine("!ToUnit;" & CStr(i) & ";" & CStr(iToUnitHistory(i)))
                Next i

                swInitFile.WriteLine()

                swInitFile.Flush()
                swInitFile.Close()
            End If

            Exit Sub

        Catch ex As Exception
            Console.WriteLine("Could not write initialization file to current directory location. Check directory permission " & _
                              "where SolteVia.ext resides and retry. Thank-you.", "Initialization File Directory")
        Finally
            If Not swInitFile Is Nothing Then
                swInitFile.Close()
            End If
        End Try

    End Sub

    Public Sub ReadInitFile()
        ' To create the init file to be used later
        bCalculate = False

        Dim i As Integer
        Dim strDirectoryFolder As String
        Dim strLine As String
        Dim strInitfilePath As String
        strDirectoryFolder = System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly().Location)

        Dim sr As StreamReader = Nothing

        strInitfilePath = "\tconvert_dat.dat"
        strInitfilePath = strDirectoryFolder & strInitfilePath

        Dim result(2) As String

        Try
            If (System.IO.File.Exists(strInitfilePath) = True) Then
                sr = File.OpenText(strInitfilePath)

                Do While sr.Peek() >= 0
                    strLine = sr.ReadLine
                    If Mid(strLine, 1, 1) = "/" Then
                        result = strLine.Split(";"c)
                        result(0) = result(0).Trim()
                        result(1) = result(1).Trim()

                        Select Case result(0)
                            ' Read the parameters from the initialzation file
                            Case "/CalcNumber"
                                sNumberPad2 = result(1)

                            Case "/M1"
                                sM1 = result(1)

                            Case "/M2"
                                sM2 = result(1)

                            Case "/TaxRate"
                                sTaxRate = result(1)

                            Case "/DRG"
                                sDRG = result(1)

                            Case "/ConvertCatHistory"
                                sConvertCatHistory = result(1)

                            Case "/Decimal"
                                iDecimal = CInt(result(1))

                            Case "/Auto"
                                optAuto.Checked = Convert.ToBoolean(result(1))

                            Case "/FixAuto"
                                optFixAuto.Checked = Convert.ToBoolean(result(1))

                            Case "/Sci"
                                optSci.Checked = Convert.ToBoolean(result(1))

                            Case "/CalcLeftDisplay"
                                mnuCalcLeftDisplay.Checked = Convert.ToBoolean(result(1))

                            Case "/Region"
                                sRegion = result(1)

                        End Select

                        ' This region, region is from Control Panel Region and language settings.
                        For i = 0 To 20
                            If result(0) = "/NumberRecord(" & CStr(i) & ")" Then
                                sNumberRecord(i) = result(1)
                            End If
                        Next i

                    End If


                    If Mid(strLine, 1, 1) = "!" Then
                        result = strLine.Split(";"c)
                        result(0) = result(0).Trim()
                        result(1) = result(1).Trim()
                        result(2) = result(2).Trim()

                        For i = 0 To cboConvertCat.Items.Count

                            If result(0) = "!FromUnit" Then iFromUnitHistory(CInt(result(1))) = CInt(result(2))

                        Next i

                        For i = 0 To cboConvertCat.Items.Count

                            If result(0) = "!ToUnit" Then iToUnitHistory(CInt(result(1))) = CInt(result(2))

                        Next i

                    End If

                Loop
                sr.Close()

                SetInitParameters()
            End If

        Catch ex As Exception
            MessageBox.Show("The initialization file could not be read properly. Press OK to reset initialization file and continue. Thank-you.", "Initialization File Reset")
            If Not sr Is Nothing Then sr.Close()
            If (System.IO.File.Exists(strInitfilePath) = True) Then
                System.IO.File.Delete(strInitfilePath)
            End If

            SetDefaultInitParameters()

        Finally
            If Not sr Is Nothing Then
                sr.Close()
            End If
        End Try

        Try
            If (System.IO.File.Exists(strInitfilePath) = False) Then
                SetDefaultInitParameters()
            End If

        Catch e As Exception
            MessageBox.Show("The process could not set default initializtion parameters.  Check " & _
            "directory file permissions and retry. Thank-you.", "Set Default Initializtion Parameters")

        End Try

    End Sub

    Private Sub frmSolteViaPPC_Deactivate(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Deactivate

        bProgramDeActivated = True
        WriteInitFile()

    End Sub

    Private Sub frmSolteViaPPC_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Activated

        ' Run trial check only
        If bProgramInitialized = True And bProgramDeActivated = True Then
            SolteVia.frmAuthorize.VerifyRegistration()
            SolteVia.frmAuthorize.Dispose()
            If gbAuthorized = False Then
                bProgramInitialized = False
                ' Must set this first to avoid recurring infinite activation loop for message box due to message box loss of focus.
                '   Poor programming adaptation to different platforms calls for some "finite streamline" patches. :)
                MessageBox.Show("Thank-you for evaluting SolteVia." & vbNewLine & vbNewLine & _
                                "The trial period is 45 days." & vbNewLine & vbNewLine & _
                                "There are " & gsDaysRemaining & " days remaining.")
            End If

            If gbAuthorized = False And gbTrial = False Then
                ExitProgram()
            End If

            bProgramDeActivated = False
            bProgramInitialized = True
        Else

        End If

    End Sub

    Private Sub CalcCalculateState()
        Try
            If ValidateInput(sNoFormatCalcDisplay) = False Then
                ClearCalc()
                lblCalcMessage.Text = "Invalid format"
            Else
                If sNumberPad2 = "." Then
                    sNumberPad2 = "0."
                End If

                If CheckFunctionList(sCalcOperator1) = True Then
                    sCalcOperator1 = ""
                Else
                    ' Allow sNumberPad3 to show correctly 0 = sValue + 0
                    sNumberPad3 = ""

                    ' Clear display. This is to prevent the sCalcDisplay = sNumberPad2 entry
                    ' to add to the sCalcDisplay set by the sNumberPad2 top box entry.
                    bCalcClearDisplay = True

                    ' To store the current operator before the final equals entry is made.
                    If bPreviousCalc = False And sCalcOperator1 <> "Equals" Then sCalcOperator2 = sCalcOperator1

                    ' Rules for starting a function sequence
                    ' Rules for setting the active operator to be calculated, not displayed, sCalcActiveoperator
                    If (Group4Operator(sCalcOperator1) = True) AndAlso (Group4Operator(sCalcOperator2) = False) Then
                        sCalcOperator2 = sCalcOperator1
                        sCalcActiveOperator = sCalcOperator1

                        ' To "carry" the original input number over as there is only one entry and then need to re-enter input number
                        sNumberPad2 = sNoFormatCalcDisplay
                    ElseIf (Group4Operator(sCalcOperator1) = True) AndAlso (Group4Operator(sCalcOperator2) = True) Then
                        ' Change the operator base after every escalating function sequence
                        ' Example after a "+/-" function, a "+" or "-" function will change sCalcOperator1 accordingly.
                        ' Closes to FX solver logic
                        sCalcActiveOperator = sCalcOperator2
                        sCalcOperator2 = sCalcOperator1

                        ' To "carry" the original input number over as there is only one entry and then need to re-enter input number
                        sNumberPad2 = sNoFormatCalcDisplay

                        ' Change the active operator as there is another active operator in the sequence.
                    ElseIf sCalcOperator1 = "Equals" AndAlso Group4Operator(sCalcOperator2) = True Then
                        sCalcActiveOperator = sCalcOperator2

                    ElseIf sCalcOperator1 = "Equals" AndAlso Group4Operator(sCalcOperator2) = False Then
                        Exit Sub

                    End If

                    If sCalcOperator1 = "Equals" Then
                        If InStr(1, lblCalcMessage.Text, "Eq", CompareMethod.Text) >= 1 Then
                            lblCalcMessage.Text = sCalcOperator2 & " Equals"
                        Else
                            lblCalcMessage.Text = "Equals"
                        End If

                    Else
                        lblCalcMessage.Text = sCalcOperator2

                    End If

                    If bPreviousCalc = True Or sCalcOperator1 = "Equals" Then
                        ' Restore to allow numbers to be added to the second number entry
                        bPreviousCalc = False

                        If bCalcStackClear = False Or sCalcOperator1 = "Equals" Then
                            CalcCalculate()
                            FormatOutputNumber(dblCalcStack(0))
                        Else
                            ' This is for the single number entry escalated functions for each time likes pressing f(x) square.
                            dblCalcStack(0) = CDec(sNumberPad2)
                        End If

                        If sCalcOperator1 = "Equals" Then
                            bCalcStackClear = True
                        Else
                            bCalcStackClear = False
                        End If

                    End If
                End If
            End If

        Catch ex As System.OverflowException
            ClearCalc()
            lblCalcMessage.Text = "Exceeds 1E+-28"

        Catch ex As Exception

            MessageBox.Show("Number format error.  Press OK to All Clear.", "Number Format Error", MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
            AllClear()
        End Try

    End Sub

End Class

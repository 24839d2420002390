' Drives the form's two modes, a keypad calculator and a unit converter, switching between them
' through the category combo box. Load fills the lists, reads saved settings, then selects the
' calculator, which fires the selection handler and so runs SetCategory, SetModeViewState and
' InitializeCalculator in turn. Calculator keys flow through AppendNumberPad, which appends the
' pressed key in sNumberPad1 to the entry in sNumberPad2 and raises FormatInputNumber. That event
' is bound to one formatter chosen from the culture's decimal separator. When saved settings fail
' to apply, the Default methods rebuild a known starting state.
Imports System
Imports System.IO
Imports System.Globalization
Imports Microsoft.VisualBasic
Imports Microsoft.WindowsCE.Forms
Imports OpenNETCF.Win32
Imports System.Drawing

Partial Public Class frmSolteViaPPC
    Inherits System.Windows.Forms.Form

#Region " Form events "

    ''' <summary>
    ''' Order matters here: the categories must exist and the init file must be read before the
    ''' selection is set, because setting SelectedItem fires cboCategory_SelectedIndexChanged, which
    ''' initializes the calculator from the loaded values.
    ''' </summary>
    Private Sub frmSolteViaPPC_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.bCalculate = False
        Me.AddCategory()
        Me.AddUnitsConvertCat()
        Me.ReadInitFile()
        cboCategory.SelectedItem = "Calculator"
        Me.Show()
        Me.pnlNumberPad.Focus()

        ' Neither authorized nor in trial means the trial has run out; this case also gets the
        ' shareware and days-remaining messages below, then the authorize dialog, then the queued
        ' exit.
        If gbAuthorized = False And gbTrial = False Then
            MessageBox.Show("The 45 day trial period has expired." + vbCrLf + vbCrLf + _
                "If you continue to use this program beyond 45 days you are required to register with " + _
                "TalleVex Software. " + vbCrLf + vbCrLf + _
                "Click OK to get information on how to purchase." + vbCrLf + vbCrLf + "Thank-you.", _
                "SolteVia 45 Day Trial")
        End If

        ' Any unauthorized run, expired or not, shows the shareware screen and the remaining day
        ' count from gsDaysRemaining.
        If gbAuthorized = False Then
            Call ShowShareware()

            Dim sMessage As String

            sMessage = "Thank-you for evaluting SolteVia." + vbCrLf + vbCrLf + _
                "The trial period is 45 days." + vbCrLf + vbCrLf + _
                "There are " + gsDaysRemaining + " days remaining."

            MessageBox.Show(sMessage)

        End If

        If gbAuthorized = False And gbTrial = False Then
            Call ShowAuthorize()
        End If

        ' Once authorized, the register menu item is disabled so it cannot be opened again.
        If gbAuthorized = True Then
            mnuRegister.Enabled = False
        End If

        If gbAuthorized = False And gbTrial = False Then
            ' Queued for the message loop, since ending the program while Load is still creating
            ' the window leaves Mono's form half-built.
            BeginInvoke(New MethodInvoker(AddressOf ExitProgram))
        End If

        ' Set last, after the category switch and any trial dialogs have run during Load.
        bProgramInitialized = True

    End Sub

    Private Sub AddCategory()
        Me.cboCategory.Items.Add("Calculator")
        Me.cboCategory.Items.Add("Units")
    End Sub

    ''' <summary>
    ''' Rebuilds the panels for sCategory, then decides how the new mode starts from the one it
    ''' left, held in sFromCategory.
    ''' </summary>
    Private Sub SetCategory()
        SetModeViewState()
        Select Case sCategory
            Case "Calculator"
                Me.bViewCalculator = True
                Select Case sFromCategory
                    ' An empty previous category means the first selection after Load, so the
                    ' calculator gets its full initialization from saved settings.
                    Case ""
                        Me.InitializeCalculator()
                    ' Coming back from Units, the converter's input becomes the calculator entry
                    ' if it validates, else the entry becomes "0"; bCalcClearDisplay makes the
                    ' next digit key replace it rather than extend it.
                    Case "Units"
                        Me.ClearCalc()
                        Me.lblCalcMessage.Text = ""
                        If ValidateInput(Me.txtFromNumber.Text) Then
                            Me.sNumberPad2 = Me.txtFromNumber.Text
                        Else : Me.sNumberPad2 = "0"
                        End If
                        Me.bCalcClearDisplay = True
                        Me.bPreviousCalc = True
                        Me.bBackSpace = False
                        Me.DefaultDisplayInputNumber()
                End Select

            Case "Units"
                Me.bViewConvertUnits = True
                Me.bCalculate = False
                ' Restores the conversion category last used, falling back to the first item when
                ' the saved name is not in the list.
                If Me.cboConvertCat.Items.Contains(sConvertCatHistory) Then
                    Me.cboConvertCat.SelectedIndex = Me.cboConvertCat.Items.IndexOf(sConvertCatHistory)
                Else : Me.cboConvertCat.SelectedIndex = 0
                End If
                Me.bUnitNumber1GotFocus = False
                Me.bUnitNumber2GotFocus = False
                ' Carries the calculator display value into the converter input so a result can be
                ' converted straight away.
                Me.txtFromNumber.Text = Me.sCalcDisplay
                Me.ValidateFromNumberOnStartup()
                Me.txtFromNumber.Focus()

        End Select
    End Sub

    ''' <summary>
    ''' sCategory still holds the old mode when this runs, so it is saved to sFromCategory before
    ''' being overwritten; bCalculate is kept False while SetCategory changes controls and only set
    ''' True afterwards.
    ''' </summary>
    Private Sub cboCategory_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCategory.SelectedIndexChanged
        Me.sFromCategory = Me.sCategory
        Me.sCategory = Me.cboCategory.Text
        Me.bCalculate = False
        Me.SetCategory()
        Me.bCalculate = True
    End Sub
#End Region

#Region "Calculator Form Settings"

    ''' <summary>
    ''' Hides every mode panel so that SetModeViewState can show just the set for one mode without
    ''' leftovers from the other.
    ''' </summary>
    Private Sub ClearModeViewAll()
        Me.pnlCalcDisplay.Visible = False
        Me.pnlBGroundCalcLeft.Visible = False
        Me.pnlBGroundCalcRight.Visible = False
        Me.pnlBGroundCalcBottom.Visible = False
        Me.pnlBGroundSplitter1.Visible = False
        Me.pnlBGroundSplitter2.Visible = False
        Me.pnlCalcVersion.Visible = False
        Me.pnlConvertCat.Visible = False
        Me.pnlAC.Visible = False
        Me.pnlSqrt.Visible = False
        Me.pnlPlusTax.Visible = False
        Me.pnlSetTax.Visible = False
        Me.pnlTrig.Visible = False
        Me.pnlConvertUnits.Visible = False
    End Sub

    ''' <summary>
    ''' Panels are moved as well as shown, because both modes share the area under the top bar;
    ''' calculator panels start at top 26 and the converter panel takes that same spot.
    ''' </summary>
    Private Sub SetModeViewState()

        Select Case sCategory
            Case "Calculator"
                ClearModeViewAll()

                Me.pnlCalcDisplay.Left = 4
                Me.pnlCalcDisplay.Top = 26
                Me.pnlCalcDisplay.Visible = True

                Me.pnlSqrt.Left = 76
                Me.pnlSqrt.Top = 72
                Me.pnlSqrt.Visible = True

                Me.pnlAC.Left = 76
                Me.pnlAC.Top = 104
                Me.pnlAC.Visible = True

                Me.pnlPlusTax.Left = 0
                Me.pnlPlusTax.Top = 72
                Me.pnlPlusTax.Visible = True

                Me.pnlSetTax.Left = 0
                Me.pnlSetTax.Top = 104
                Me.pnlSetTax.Visible = True

                Me.pnlBGroundCalcLeft.Left = 0
                Me.pnlBGroundCalcLeft.Top = 26
                Me.pnlBGroundCalcLeft.Visible = True

                Me.pnlBGroundCalcRight.Left = 236
                Me.pnlBGroundCalcRight.Top = 26
                Me.pnlBGroundCalcRight.Visible = True

                Me.pnlBGroundCalcBottom.Left = 0
                Me.pnlBGroundCalcBottom.Top = 68
                Me.pnlBGroundCalcBottom.Visible = True

                Me.pnlBGroundSplitter1.Left = 68
                Me.pnlBGroundSplitter1.Top = 72
                Me.pnlBGroundSplitter1.Visible = True

                Me.pnlBGroundSplitter2.Left = 68
                Me.pnlBGroundSplitter2.Top = 104
                Me.pnlBGroundSplitter2.Visible = True

                Me.pnlCalcVersion.Left = 84
                Me.pnlCalcVersion.Top = 0
                Me.pnlCalcVersion.Visible = True
            Case "Units"
                ClearModeViewAll()

                Me.pnlConvertUnits.Left = 0
                Me.pnlConvertUnits.Top = 26
                Me.pnlConvertUnits.Visible = True

                Me.pnlConvertCat.Left = 84
                Me.pnlConvertCat.Top = 0
                Me.pnlConvertCat.Visible = True
        End Select
    End Sub

    ''' <summary>
    ''' The list pad and decimal places panels are exclusive views in the same spot at top 138; when
    ''' neither menu item is checked the memory panel is shown there instead.
    ''' </summary>
    Private Sub SetMenuViewState()

        If Me.mnuViewListPad.Checked = True Then
            Me.pnlM1M2.Visible = False
            Me.pnlDecimalPlaces.Visible = False
            Me.pnlListPad.Left = 0
            Me.pnlListPad.Top = 138
            Me.pnlListPad.Visible = True
        End If

        If Me.mnuViewDecimalPlaces.Checked = True Then
            Me.pnlM1M2.Visible = False
            Me.pnlListPad.Visible = False
            Me.pnlDecimalPlaces.Left = 0
            Me.pnlDecimalPlaces.Top = 138
            Me.pnlDecimalPlaces.Visible = True
        End If

        If Me.mnuViewListPad.Checked = False AndAlso Me.mnuViewDecimalPlaces.Checked = False Then
            Me.pnlListPad.Visible = False
            Me.pnlDecimalPlaces.Visible = False
            Me.pnlM1M2.Visible = True
        End If

        ' The right and left display settings mirror the status labels across the display, with
        ' text alignment of the display and both unit boxes following the chosen side.
        If Me.mnuCalcRightDisplay.Checked = True Then
            Me.lblM1.Left = 4
            Me.lblM1.Top = 2
            Me.lblM2.Left = 22
            Me.lblM2.Top = 2
            Me.lblTaxRate.Left = 40
            Me.lblTaxRate.Top = 2
            Me.lblDRG.Left = 120
            Me.lblDRG.Top = 2
            Me.lblCalcMessage.Left = 148
            Me.lblCalcMessage.Top = 2
            Me.lblCalcMessage.TextAlign = ContentAlignment.TopRight
            Me.lblTaxRate.TextAlign = ContentAlignment.TopLeft
            Me.txtCalcDisplay.TextAlign = HorizontalAlignment.Right
            Me.txtUnitNumber1.TextAlign = HorizontalAlignment.Right
            Me.txtUnitNumber2.TextAlign = HorizontalAlignment.Right
        End If

        If Me.mnuCalcLeftDisplay.Checked = True Then
            Me.lblM1.Left = 196
            Me.lblM1.Top = 2
            Me.lblM2.Left = 214
            Me.lblM2.Top = 2
            Me.lblTaxRate.Left = 114
            Me.lblTaxRate.Top = 2
            Me.lblDRG.Left = 84
            Me.lblDRG.Top = 2
            Me.lblCalcMessage.Left = 4
            Me.lblCalcMessage.Top = 2
            Me.lblCalcMessage.TextAlign = ContentAlignment.TopLeft
            Me.lblTaxRate.TextAlign = ContentAlignment.TopRight
            Me.txtCalcDisplay.TextAlign = HorizontalAlignment.Left
            Me.txtUnitNumber1.TextAlign = HorizontalAlignment.Left
            Me.txtUnitNumber2.TextAlign = HorizontalAlignment.Left
        End If

    End Sub

    ''' <summary>
    ''' Applies the calculator state read from the init file; any exception while doing so shows a
    ''' reset message and falls back to DefaultInitializeCalculator.
    ''' </summary>
    Private Sub InitializeCalculator()

        Try
            ' Saved values are reused only when they were stored under the current culture's
            ' native name; otherwise the defaults are loaded instead.
            If sRegion <> CultureInfo.CurrentCulture.NativeName Then
                DefaultInitializeCalculator()
                Exit Sub
            End If

            Me.sNumberPad3 = ""
            Me.sCalcOperator1 = ""
            Me.sCalcOperator2 = ""
            Me.bCalcStackClear = True
            Me.bCalcClearDisplay = True
            Me.bPreviousCalc = True

            ' Tax rate and memory labels are shown only for values other than "0", the string the
            ' defaults use for unset.
            If Me.sTaxRate <> "0" Then
                lblTaxRate.Text = "Tax=" + Me.sTaxRate + "%"
                lblTaxRate.Visible = True
            Else
                lblTaxRate.Visible = False
            End If

            If Me.sM1 <> "0" Then
                Me.lblM1.Visible = True
            Else
                Me.lblM1.Visible = False
            End If

            If Me.sM2 <> "0" Then
                lblM2.Visible = True
            Else
                lblM2.Visible = False
            End If

            If Me.mnuCalcLeftDisplay.Checked = True Then
                Me.mnuCalcLeftDisplay.Checked = True
                Me.mnuCalcRightDisplay.Checked = False
            Else
                Me.mnuCalcLeftDisplay.Checked = False
                Me.mnuCalcRightDisplay.Checked = True
            End If

            Me.dblCalcStack(0) = 0
            Me.dblCalcStack(1) = 0
            Me.dblCalcStack(2) = 0
            Me.dblCalcStack(3) = 0
            Me.dblCalcStack(4) = 0

            Dim sInputSeparator As String

            ' Derives the decimal separator from the culture: zero formatted with "#.0" gives ".0"
            ' or ",0", and trimming the zeros leaves "." or ",".
            sInputSeparator = Format(0D, "#.0")
            sInputSeparator = sInputSeparator.Trim("0")

            ' Both handlers are removed before one is added, since initialization can run more
            ' than once and a second AddHandler would make each key format twice; if the separator
            ' is neither character, no handler is attached and raising the event does nothing.
            RemoveHandler FormatInputNumber, AddressOf FormatInputNumberDecimalPeriod
            RemoveHandler FormatInputNumber, AddressOf FormatInputNumberDecimalComma

            If sInputSeparator = "." Then
                AddHandler FormatInputNumber, AddressOf FormatInputNumberDecimalPeriod
                btnPeriod.Visible = True
                btnComma.Visible = False
            ElseIf sInputSeparator = "," Then
                AddHandler FormatInputNumber, AddressOf FormatInputNumberDecimalComma
                btnPeriod.Visible = False
                btnComma.Visible = True
            End If

            Me.DefaultDisplayInputNumber()
            lblCalcVersion1.Text = "Number format:"
            lblCalcVersion2.Text = CultureInfo.CurrentCulture.NativeName

        Catch ex As Exception

            MessageBox.Show("SolteVia memory reset because initialize file is unavailable or altered.", _
                "Memory Reset", MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)

            Call DefaultInitializeCalculator()

        End Try

        ' Runs on both the success and fallback paths, since the catch block does not exit.
        SetMenuViewState()

    End Sub

    ''' <summary>
    ''' Resets all calculator state to zero, degrees and a right-aligned display, then feeds an
    ''' empty key through AppendNumberPad so the display is drawn as "0" by the normal input path.
    ''' </summary>
    Private Sub DefaultInitializeCalculator()

        Me.sNumberPad1 = ""
        Me.sNumberPad2 = ""
        Me.sNumberPad3 = ""
        Me.txtCalcDisplay.Text = "0"
        Me.sNoFormatCalcDisplay = "0"
        Me.sCalcOperator1 = ""
        Me.sCalcOperator2 = ""
        Me.bCalcStackClear = True
        Me.bCalcClearDisplay = True
        Me.bPreviousCalc = True
        Me.lblDRG.Visible = False
        Me.lblTaxRate.Visible = False
        Me.sDRG = "DEG"
        Me.sM1 = "0"
        Me.sM2 = "0"
        Me.sTaxRate = "0"
        Me.lblM1.Visible = False
        Me.lblM2.Visible = False
        Me.mnuCalcLeftDisplay.Checked = False
        Me.mnuCalcRightDisplay.Checked = True

        Me.dblCalcStack(0) = 0
        Me.dblCalcStack(1) = 0
        Me.dblCalcStack(2) = 0
        Me.dblCalcStack(3) = 0
        Me.dblCalcStack(4) = 0

        ' Pocket PC with localized 'Decimal' symbol will still use programmed decimal. 

        Dim sInputSeparator As String
        sInputSeparator = Format(0D, "#.0")
        sInputSeparator = sInputSeparator.Trim("0")

        RemoveHandler FormatInputNumber, AddressOf FormatInputNumberDecimalPeriod
        RemoveHandler FormatInputNumber, AddressOf FormatInputNumberDecimalComma

        If sInputSeparator = "." Then
            AddHandler FormatInputNumber, AddressOf FormatInputNumberDecimalPeriod
            btnPeriod.Visible = True
            btnComma.Visible = False
        ElseIf sInputSeparator = "," Then
            AddHandler FormatInputNumber, AddressOf FormatInputNumberDecimalComma
            btnPeriod.Visible = False
            btnComma.Visible = True
        End If

        Me.AppendNumberPad()
        ' Set again after AppendNumberPad cleared it, so the first real key replaces the "0"
        ' instead of appending to it.
        Me.bCalcClearDisplay = True
        Me.FormatDecimal()
        Me.Display()
        lblCalcVersion1.Text = "Number format:"
        lblCalcVersion2.Text = CultureInfo.CurrentCulture.NativeName
        SetMenuViewState()

    End Sub

    ''' <summary>
    ''' Points the from and to references at the first and second unit boxes and combos, then
    ''' restores the saved number display mode; if no mode flag is set the option buttons keep their
    ''' current state.
    ''' </summary>
    Private Sub SetInitParameters()

        Me.bCalculate = False
        Me.txtFromNumber = txtUnitNumber1
        Me.txtToNumber = txtUnitNumber2
        Me.cboFromUnit = cboUnit1
        Me.cboToUnit = cboUnit2

        Try
            If Me.bAuto = True Then
                Me.optAuto.Checked = True
                Me.optFixAuto.Checked = False
                Me.optSci.Checked = False
            ElseIf Me.bFixAuto = True Then
                Me.optAuto.Checked = False
                Me.optFixAuto.Checked = True
                Me.optSci.Checked = False
            ElseIf Me.bSci = True Then
                Me.optAuto.Checked = False
                Me.optFixAuto.Checked = False
                Me.optSci.Checked = True
            End If

            sFromNumber = "0"
            Me.txtFromNumber.Text = sFromNumber
            Me.PopulatelstListPad()

        Catch ex As Exception

            MessageBox.Show("SolteVia reset to default because initialize file is unavailable or altered.", _
            "Memory Reset", MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)

            Call SetDefaultInitParameters()

        End Try

    End Sub

    ''' <summary>
    ''' Fallback for the converter: Auto display mode, four decimals, the first conversion category
    ''' name, and unit history zeroed for each category index; it also resets the calculator.
    ''' </summary>
    Private Sub SetDefaultInitParameters()

        Me.bCalculate = False
        Me.txtFromNumber = txtUnitNumber1
        Me.txtToNumber = txtUnitNumber2
        Me.cboFromUnit = cboUnit1
        Me.cboToUnit = cboUnit2

        Me.bAuto = True
        Me.optAuto.Checked = True
        Me.optFixAuto.Checked = False
        Me.optSci.Checked = False
        Me.sConvertCatHistory = "Acceleration"
        sFromNumber = "0"
        Me.txtFromNumber.Text = sFromNumber

        Me.iDecimal = 4
        Dim iRowCount As Integer
        For iRowCount = 0 To Me.cboConvertCat.Items.Count
            iFromUnitHistory(iRowCount) = 0
            iToUnitHistory(iRowCount) = 0
        Next
        Call DefaultInitializeCalculator()
    End Sub

    ''' <summary>
    ''' Handles one key from sNumberPad1: sign change, or appending a digit or separator to the
    ''' entry in sNumberPad2 and reformatting it through the FormatInputNumber event.
    ''' </summary>
    Private Sub AppendNumberPad()
        lblCalcVersion1.Text = "Standard Calculator"
        lblCalcVersion2.Text = "(Range -1E-28 to 1E+28)"

        Try
            Me.bPreviousCalc = True

            ' A key pressed after Equals starts a new calculation, so the first stack slot and
            ' both pending operators are cleared.
            If Me.sCalcOperator1 = "Equals" Then
                Me.dblCalcStack(0) = 0.0
                Me.bCalcStackClear = True
                Me.sCalcOperator1 = ""
                Me.sCalcOperator2 = ""
            End If

            ' CHS toggles a leading minus on the current display value and returns without
            ' appending anything.
            If Me.sNumberPad1 = "CHS" Then
                ' While the user is still typing, the sign is toggled on the raw text and redrawn
                ' through the backspace path, so a partly typed entry such as "12.5" becomes
                ' "-12.5" without normal reformatting.
                If Me.bBackSpace = True Then
                    sNumberPad2 = Me.sNoFormatCalcDisplay
                    If Me.sNumberPad2.IndexOf("-"c) = 0 Then
                        Me.sNumberPad2 = sNumberPad2.Trim("-"c)
                    Else : Me.sNumberPad2 = "-" + Me.sNumberPad2
                    End If
                    If Me.sNumberPad2.EndsWith(".") Then
                        Me.sNumberPad2 = Me.sNumberPad2.TrimEnd("."c)
                    ElseIf Me.sNumberPad2.EndsWith(",") Then
                        Me.sNumberPad2 = Me.sNumberPad2.TrimEnd(","c)
                    End If
                    If InStr(1, Me.lblCalcMessage.Text, "Equals", CompareMethod.Text) >= 1 Then
                        Me.lblCalcMessage.Text = ""
                    End If
                    Call BackSpaceDisplay()
                ElseIf Me.bBackSpace = False Then
                    sNumberPad2 = sNoFormatCalcDisplay
                    If Me.sNumberPad2.IndexOf("-"c) = 0 Then
                        Me.sNumberPad2 = sNumberPad2.Trim("-"c)
                    Else : Me.sNumberPad2 = "-" + Me.sNumberPad2
                    End If
                    ' After a result, the value is formatted with 18 decimals and the zeros and
                    ' any lone separator trimmed; "7" becomes "-7.000000000000000000", then "-7.",
                    ' then "-7".
                    Me.sNumberPad2 = Format(CDec(sNumberPad2), "#,0.000000000000000000")
                    Me.sNumberPad2 = sNumberPad2.TrimEnd("0"c)

                    If Me.sNumberPad2.EndsWith(".") Then
                        Me.sNumberPad2 = Me.sNumberPad2.TrimEnd("."c)
                    ElseIf Me.sNumberPad2.EndsWith(",") Then
                        Me.sNumberPad2 = Me.sNumberPad2.TrimEnd(","c)
                    End If
                    If InStr(1, Me.lblCalcMessage.Text, "Equals", CompareMethod.Text) >= 1 Then
                        Me.lblCalcMessage.Text = ""
                    End If
                    Call DefaultDisplayInputNumber()
                End If
                Exit Sub
            Else
                ' Any key other than CHS marks the entry as being typed, which selects the raw
                ' sign-toggle path on a later CHS.
                Me.bBackSpace = True
            End If

            ' The message line is cleared unless Group4Operator accepts its current text.
            If Group4Operator(Me.lblCalcMessage.Text) = False Then
                Me.lblCalcMessage.Text = ""
            End If

            ' The first key after a clear or a result starts a fresh entry at "0" with no
            ' separator and no held trailing zeros.
            If Me.bCalcClearDisplay = True Then
                Me.bCalcClearDisplay = False
                Me.sNumberPad2 = "0"
                Me.bNumberPadDecimal = False
                Me.bNumberPad2HasDecimal = False
                Me.sZeroString = ""
            End If

            ' Entries longer than 18 characters take no more keys; the display is blanked and
            ' redrawn through the backspace path instead.
            If Me.sNumberPad2.Length > 18 Then
                Me.txtCalcDisplay.Text = ""
                Me.txtCalcDisplay.Refresh()
                Call BackSpaceDisplay()
                Exit Sub
            End If

            ' Only a combined string that ValidateInput accepts is kept; otherwise the previous
            ' entry is redrawn unchanged.
            If Me.ValidateInput(Me.sNumberPad2 + Me.sNumberPad1) Then
                Me.sNumberPad2 = Me.sNumberPad2 + Me.sNumberPad1
                If Me.sNumberPad1 = "." OrElse Me.sNumberPad1 = "," Then
                    Me.bNumberPadDecimal = True
                    Me.bNumberPad2HasDecimal = True
                End If
                RaiseEvent FormatInputNumber()
            Else : Call DefaultDisplayInputNumber()
            End If


            ' A "CE" message, matched case-insensitively, is replaced by the pending operator text
            ' after the next key.
            If InStr(1, Me.lblCalcMessage.Text, "CE", CompareMethod.Text) >= 1 Then
                Me.lblCalcMessage.Text = Me.sCalcOperator2
            End If

        Catch ex As Exception

            MessageBox.Show("Number format error.  Press OK to Clear.", "Number Format Error", _
            MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)

            Call ClearCalc()

        End Try

    End Sub

    ''' <summary>
    ''' Formats the entry for cultures using a period separator; trailing zeros after the separator
    ''' are kept in sZeroString, because the numeric format below drops them.
    ''' </summary>
    Private Sub FormatInputNumberDecimalPeriod()

        Try
            ' If number pad contains 3.0000 then number pad retains zeroes when decimal added. 

            Dim bAddZeroes As Boolean = False

            ' A zero typed last after the separator adds one zero to sZeroString: for "3.0", the
            ' last zero is at index 2 of length 3, giving sZeroString "0"; a zero at index 0 is
            ' ignored.
            If bNumberPad2HasDecimal = True AndAlso Me.sNumberPad2.LastIndexOf("0"c) > 0 Then
                If sNumberPad2.Length - sNumberPad2.LastIndexOf("0"c) = 1 Then
                    Me.sZeroString += "0"
                    bAddZeroes = True
                End If
            End If

            ' Once the entry no longer ends in zero, as with "3.05", the saved zeros are discarded
            ' since the number format shows them itself.
            If bNumberPad2HasDecimal = True AndAlso Me.sNumberPad2.LastIndexOf("0"c) > 0 Then
                If sNumberPad2.Length - sNumberPad2.LastIndexOf("0"c) <> 1 Then
                    Me.sZeroString = ""
                    bAddZeroes = False
                End If
            End If

            If Me.sNumberPad2 = "" Then
                Me.sNumberPad2 = "0"
            End If

            ' Adds group separators and drops trailing zeros, so "1234" becomes "1,234" and "3.0"
            ' becomes "3"; zero formats as an empty string, which is caught below.
            Me.sNumberPad2 = Format(CDec(Me.sNumberPad2), "#,#.##################")

            If Me.sNumberPad1 = "." OrElse bAddZeroes Then
                ' If number pad already contains a decimal do not add another period. 
                ' Can happen from paste to display from memory

                If InStr(1, Me.sNumberPad2, ".", CompareMethod.Text) >= 1 Then
                    Me.sNumberPad2 = Me.sNumberPad2
                Else
                    Me.sNumberPad2 = Me.sNumberPad2 + "."
                End If
                Me.bNumberPadDecimal = False
            End If

            ' Restores the held zeros after the separator, rebuilding "3" into "3." and then
            ' "3.0", and "3.5" into "3.50".
            If bAddZeroes = True Then
                Me.sNumberPad2 = Me.sNumberPad2 + sZeroString
            End If

            ' Left side of decimal zero as integer instead of period.  Mac .1 displays as 0.1.  Right side period.
            If Me.sNumberPad2 = "" Then
                Me.sNumberPad2 = "0"
            End If
            ' A value such as .5 is shown as 0.5, and -.5 as -0.5.
            If sNumberPad2.StartsWith(".") Then
                Me.sNumberPad2 = "0" & Me.sNumberPad2
            End If
            If sNumberPad2.StartsWith("-.") Then
                Me.sNumberPad2 = "-0" & Mid(Me.sNumberPad2, 2)
            End If

            ' The formatted text becomes both stored display values before Display draws it, and
            ' the key is consumed so it is not applied twice.
            Me.bNumberPadDecimal = False
            Me.sNumberPad1 = ""
            Me.sNoFormatCalcDisplay = Me.sNumberPad2
            Me.sCalcDisplay = Me.sNumberPad2
            Call Me.Display()

        Catch ex As Exception

            ' Any parse or format failure clears the calculator rather than leaving a
            ' half-formatted entry.
            MessageBox.Show("Number format error.  Press OK to Clear.", "Number Format Error", _
                MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)

            Call ClearCalc()

        End Try

    End Sub

#End Region

End Class

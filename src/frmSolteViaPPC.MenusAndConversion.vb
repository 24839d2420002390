' Drives the calculator form's menus, List Pad history, number-format options and unit conversion.
' Menu and button handlers flip check marks and flags, then hand off to SetMenuViewState,
' FormatDecimal and Display to redraw. The List Pad keeps sNumberRecord and lstListPad in
' parallel, with the newest value at index 0. Unit conversion runs in order: AddUnitsConvertCat
' fills the category list, SetUnits loads the unit names and factor table for the chosen category,
' and edits to the input call ConvertCalculate. ConvertCalculate divides the two unit factors,
' rounds the ratio by magnitude in CalculatewRoundConvFact and formats the result for
' DisplayConvert.
Option Explicit On 

Imports System.Convert
Imports System.Math
Imports OpenNETCF.Win32
Imports System.Security.Cryptography

Partial Public Class frmSolteViaPPC
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Swaps between the square-root and trig function panels, placing whichever becomes visible at
    ''' the same spot (76, 72); the angle-mode label is shown only with the trig panel. If neither
    ''' panel is visible, no panel changes.
    ''' </summary>
    Private Sub btnFnct_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFnct.Click

        If pnlSqrt.Visible = True Then
            pnlSqrt.Visible = False
            pnlTrig.Left = 76
            pnlTrig.Top = 72
            pnlTrig.Visible = True
            lblDRG.Visible = True

        ElseIf pnlTrig.Visible = True Then
            pnlTrig.Visible = False
            pnlSqrt.Left = 76
            pnlSqrt.Top = 72
            pnlSqrt.Visible = True
            lblDRG.Visible = False
        End If

        ' The angle-mode label is refreshed from sDRG on every click, falling back to DEG when
        ' sDRG holds nothing.
        lblDRG.Text = sDRG
        If lblDRG.Text = "" Then lblDRG.Text = "DEG"
    End Sub

    ''' <summary>
    ''' Replaces the form's menu with a new MainMenu that has no items.
    ''' </summary>
    Public Sub AddMenu()
        Dim mnuApp As New System.Windows.Forms.MainMenu
        Me.Menu = mnuApp
    End Sub

    ''' <summary>
    ''' List Pad and Decimal Places views exclude each other: this clears Decimal Places, flips List
    ''' Pad, and lets SetMenuViewState apply the resulting pair of check marks.
    ''' </summary>
    Private Sub mnuViewListPad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuViewListPad.Click

        mnuViewDecimalPlaces.Checked = False
        If mnuViewListPad.Checked = True Then
            mnuViewListPad.Checked = False
        ElseIf mnuViewListPad.Checked = False Then
            mnuViewListPad.Checked = True
        End If
        SetMenuViewState()

    End Sub

    ''' <summary>
    ''' Mirror of the List Pad handler: List Pad is unchecked first, so at most one of the two views
    ''' is checked when SetMenuViewState runs.
    ''' </summary>
    Private Sub mnuViewDecimalPlaces_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuViewDecimalPlaces.Click

        mnuViewListPad.Checked = False

        If mnuViewDecimalPlaces.Checked = True Then
            mnuViewDecimalPlaces.Checked = False
        ElseIf mnuViewDecimalPlaces.Checked = False Then
            mnuViewDecimalPlaces.Checked = True
        End If
        SetMenuViewState()

    End Sub

    ''' <summary>
    ''' Left and right display choices exclude each other the same way; clicking an already checked
    ''' item unchecks it, leaving neither selected.
    ''' </summary>
    Private Sub mnuCalcLeftDisplay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCalcLeftDisplay.Click

        mnuCalcRightDisplay.Checked = False

        If mnuCalcLeftDisplay.Checked = True Then
            mnuCalcLeftDisplay.Checked = False
        ElseIf mnuCalcLeftDisplay.Checked = False Then
            mnuCalcLeftDisplay.Checked = True
        End If
        SetMenuViewState()

    End Sub

    Private Sub mnuCalcRightDisplay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCalcRightDisplay.Click

        mnuCalcLeftDisplay.Checked = False

        If mnuCalcRightDisplay.Checked = True Then
            mnuCalcRightDisplay.Checked = False
        ElseIf mnuCalcRightDisplay.Checked = False Then
            mnuCalcRightDisplay.Checked = True
        End If
        SetMenuViewState()

    End Sub

    Private Sub mnuRegister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRegister.Click
        ShowAuthorize()
    End Sub

    Private Sub mnuAccuracy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAccuracy.Click
        ShowAccuracy()
    End Sub

    ''' <summary>
    ''' gbMnuLicenseRegistered is True only while ShowLicense runs; since that form is shown
    ''' modelessly, the flag is cleared as soon as Show returns, so it can be read only while the
    ''' form is created and first shown.
    ''' </summary>
    Private Sub mnuLicenseRegistered_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLicenseRegistered.Click

        gbMnuLicenseRegistered = True
        ShowLicense()
        gbMnuLicenseRegistered = False
    End Sub

    ''' <summary>
    ''' Same pattern as the registered item, using the unregistered flag.
    ''' </summary>
    Private Sub mnuLicenseUnregistered_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLicenseUnregistered.Click

        gbMnuLicenseUnregistered = True
        ShowLicense()
        gbMnuLicenseUnregistered = False
    End Sub

    ''' <summary>
    ''' Slots 0 through 20 are cleared, one more than the list can hold, because IncrementListPad
    ''' can shift a value into index 20.
    ''' </summary>
    Private Sub mnuClearListPad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuClearListPad.Click

        Dim iCount As Integer
        For iCount = 0 To 20
            sNumberRecord(iCount) = Nothing
        Next
        lstListPad.Items.Clear()
    End Sub

    Private Sub mnuAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAbout.Click
        ShowShareware()
    End Sub

    Private Sub mnuResetAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuResetAll.Click
        SetDefaultInitParameters()
    End Sub

    ''' <summary>
    ''' Loads the selected List Pad value back as input, relying on list row k matching
    ''' sNumberRecord(k). With no selection SelectedIndex is -1 and nothing happens.
    ''' </summary>
    Private Sub btnListPadReplace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnListPadReplace.Click

        Dim iIndex As Integer = lstListPad.SelectedIndex
        If iIndex >= 0 Then
            sNumberPad2 = sNumberRecord(lstListPad.SelectedIndex)
            DefaultDisplayInputNumber()
            bCalcClearDisplay = True
        End If

    End Sub

    ''' <summary>
    ''' Rebuilds the list from slots 0 to 19, skipping empty ones; in VB a Nothing string also
    ''' compares equal to "", so cleared slots are skipped as well.
    ''' </summary>
    Private Sub PopulatelstListPad()

        Try
            Dim iIndex As Integer
            For iIndex = 0 To 19

                If sNumberRecord(iIndex) <> "" Then

                    lstListPad.Items.Add(sNumberRecord(iIndex))

                End If
            Next
        Catch ex As Exception
            ' Any failure while reading the records wipes both the records and the list so the two
            ' stay in step.
            MessageBox.Show("SolteVia could not initialize List Pad and will clear it.", "Memory Reset", MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)

            Dim iCount As Integer
            For iCount = 0 To 20
                sNumberRecord(iCount) = Nothing
            Next
            lstListPad.Items.Clear()

        End Try

    End Sub

    ''' <summary>
    ''' Pushes a value onto the top of the List Pad. The list is first trimmed to 19 rows, then
    ''' sNumberRecord is shifted up one slot from index Count down to 0, highest first so no slot is
    ''' overwritten before it is copied. Example: with 3 rows, slots 3→4, 2→3, 1→2, 0→1 move, then
    ''' the new value goes to slot 0 and becomes row 0, selected. With 20 rows, row 19 is dropped
    ''' and slots 19→20 down to 0→1 shift.
    ''' </summary>
    Private Function IncrementListPad(ByVal sX As String) As String

        While lstListPad.Items.Count >= 20
            lstListPad.Items.RemoveAt(19)
        End While

        ' With an empty list the shift is skipped and only slot 0 is written.
        If lstListPad.Items.Count > 0 Then
            For i As Integer = lstListPad.Items.Count To 0 Step -1
                sNumberRecord(i + 1) = sNumberRecord(i)
            Next
        End If

        sNumberRecord(0) = sX

        lstListPad.Items.Insert(0, sNumberRecord(0))
        lstListPad.SelectedIndex = 0

    End Function

    ''' <summary>
    ''' The three record buttons push, respectively, the first unit field, the second unit field or
    ''' the calculator display onto the List Pad.
    ''' </summary>
    Private Sub btnRecordUnit1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRecordUnit1.Click
        IncrementListPad(txtUnitNumber1.Text)
    End Sub

    Private Sub btnRecordUnit2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRecordUnit2.Click
        IncrementListPad(txtUnitNumber2.Text)
    End Sub

    Private Sub btnListPadRecord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnListPadRecord.Click
        IncrementListPad(txtCalcDisplay.Text)
    End Sub

    ''' <summary>
    ''' CheckedChanged also fires when a radio button is unchecked, so this runs both when Auto is
    ''' chosen and when another option replaces it; the flags end up as the last handler to run
    ''' leaves them.
    ''' </summary>
    Private Sub optAuto_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optAuto.CheckedChanged
        bAuto = True
        bFixAuto = False
        FormatDecimal()
        Display()

    End Sub

    Private Sub optFixAuto_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optFixAuto.CheckedChanged
        bAuto = False
        bFixAuto = True
        FormatDecimal()
        Display()
    End Sub

    ''' <summary>
    ''' Sci clears bAuto but leaves bFixAuto at whatever value it already had.
    ''' </summary>
    Private Sub optSci_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optSci.CheckedChanged

        bAuto = False
        FormatDecimal()
        Display()
    End Sub

    ''' <summary>
    ''' Does nothing in Auto mode, not even a redraw. Otherwise iDecimal drops by one only from
    ''' 1..14, so it never goes below 0; at 0 a click still reformats.
    ''' </summary>
    Private Sub btnDownDecimal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDownDecimal.Click

        If optAuto.Checked = True Then
            Exit Sub
        ElseIf iDecimal > 0 And iDecimal <= 14 Then
            iDecimal = iDecimal - 1
        End If
        FormatDecimal()
        Display()
    End Sub

    ''' <summary>
    ''' Counterpart of the down button: iDecimal rises only from 0..13, capping at 14; at 14 a click
    ''' just reformats with 14 places.
    ''' </summary>
    Private Sub btnUpDecimal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpDecimal.Click

        If optAuto.Checked = True Then
            Exit Sub
        ElseIf iDecimal >= 0 And iDecimal < 14 Then
            iDecimal = iDecimal + 1
        End If
        FormatDecimal()
        Display()

    End Sub

    ''' <summary>
    ''' Closes the decimal panel by clearing its menu check and reapplying the view state, the same
    ''' path as unchecking the menu item.
    ''' </summary>
    Private Sub btnDecimalClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDecimalClose.Click
        mnuViewDecimalPlaces.Checked = False
        SetMenuViewState()
    End Sub

    ''' <summary>
    ''' Shows registration modally; forms shown with ShowDialog are not disposed on close, hence the
    ''' explicit Dispose. Once gbAuthorized is set, the Register item is disabled.
    ''' </summary>
    Public Sub ShowAuthorize()

        Dim Form As New frmAuthorize
        Form.ShowDialog()
        Form.Dispose()

        If gbAuthorized = True Then
            mnuRegister.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Modal shareware dialog, disposed explicitly after it closes.
    ''' </summary>
    Public Sub ShowShareware()

        Dim Form As New frmShareware
        Form.ShowDialog()
        Form.Dispose()

    End Sub

    ''' <summary>
    ''' License, accuracy and trial-delay forms are shown modelessly, so these calls return at once
    ''' and the forms stay open beside the main form.
    ''' </summary>
    Private Sub ShowLicense()

        Dim Form As New frmLicense
        Form.Show()

    End Sub

    Private Sub ShowAccuracy()

        Dim Form As New frmAccuracy
        Form.Show()

    End Sub

    Private Sub ShowTrialDelay()

        Dim Form As New frmTrialDelay
        Form.Show()

    End Sub

    ''' <summary>
    ''' Category names here are matched exactly, as strings, by SetUnits and ConvertCalculate; a
    ''' name changed here but not there leaves that category with no units.
    ''' </summary>
    Private Sub AddUnitsConvertCat()

        'Convert Category Combo
        cboConvertCat.Items.Add("Acceleration")
        cboConvertCat.Items.Add("Angle")
        cboConvertCat.Items.Add("Angular Acceleration")
        cboConvertCat.Items.Add("Angular Velocity")
        cboConvertCat.Items.Add("Area")
        cboConvertCat.Items.Add("Capacitance")
        cboConvertCat.Items.Add("Charge")
        cboConvertCat.Items.Add("Current")
        cboConvertCat.Items.Add("Density (Linear)")
        cboConvertCat.Items.Add("Density (Area)")
        cboConvertCat.Items.Add("Density (Volume)")
        cboConvertCat.Items.Add("Dynamic Viscosity")
        cboConvertCat.Items.Add("Energy - Work")
        cboConvertCat.Items.Add("Flow (Mass)")
        cboConvertCat.Items.Add("Flow (Volume)")
        cboConvertCat.Items.Add("Force")
        cboConvertCat.Items.Add("Frequency")
        cboConvertCat.Items.Add("Fuel Economy")
        cboConvertCat.Items.Add("Heat Density")
        cboConvertCat.Items.Add("Heat Flux Density")
        cboConvertCat.Items.Add("Heat Transfer Coef.")
        cboConvertCat.Items.Add("Illuminance")
        cboConvertCat.Items.Add("Inductance")
        cboConvertCat.Items.Add("Kinematic Viscosity")
        cboConvertCat.Items.Add("Length - Distance")
        cboConvertCat.Items.Add("Luminance")
        cboConvertCat.Items.Add("Magnetic Flux")
        cboConvertCat.Items.Add("Magnetic Flux Density")
        cboConvertCat.Items.Add("Mass - Weight (earth)")
        cboConvertCat.Items.Add("Paper Density")
        cboConvertCat.Items.Add("Power")
        cboConvertCat.Items.Add("Pressure")
        cboConvertCat.Items.Add("SI Prefixes")
        cboConvertCat.Items.Add("Solid Angle")
        cboConvertCat.Items.Add("Specific Heat")
        cboConvertCat.Items.Add("Temperature")
        cboConvertCat.Items.Add("Thermal Conductivity")
        cboConvertCat.Items.Add("Thermal Expansion Coef.")
        cboConvertCat.Items.Add("Time")
        cboConvertCat.Items.Add("Torque - Moment")
        cboConvertCat.Items.Add("Velocity - Speed")
        cboConvertCat.Items.Add("Voltage")
        cboConvertCat.Items.Add("Volume")
        cboConvertCat.Items.Add("Weight (earth gravity)")
    End Sub

    ''' <summary>
    ''' Clears both unit lists and reallocates the factor and unit-name arrays with 51 empty slots
    ''' (0 to 50) before the category routine fills them, so nothing from the previous category
    ''' survives. A category name with no branch leaves both lists empty.
    ''' </summary>
    Private Sub SetUnits()

        cboFromUnit.Items.Clear()
        cboToUnit.Items.Clear()
        ReDim dblConvFact(50)
        ReDim sFromUnitText(50)
        ReDim sToUnitText(50)

        If sConvertCat = "Acceleration" Then
            Acceleration()
        ElseIf sConvertCat = "Angle" Then
            Angle()
        ElseIf sConvertCat = "Angular Acceleration" Then
            Angular_Acceleration()
        ElseIf sConvertCat = "Angular Velocity" Then
            Angular_Velocity()
        ElseIf sConvertCat = "Area" Then
            Area()
        ElseIf sConvertCat = "Capacitance" Then
            Capacitance()
        ElseIf sConvertCat = "Charge" Then
            Charge()
        ElseIf sConvertCat = "Current" Then
            Current()
        ElseIf sConvertCat = "Density (Linear)" Then
            Density_Linear()
        ElseIf sConvertCat = "Density (Area)" Then
            Density_Area()
        ElseIf sConvertCat = "Density (Volume)" Then
            Density_Volume()
        ElseIf sConvertCat = "Dynamic Viscosity" Then
            Dynamic_Viscosity()
        ElseIf sConvertCat = "Energy - Work" Then
            Energy_Work()
        ElseIf sConvertCat = "Flow (Mass)" Then
            Flow_Mass()
        ElseIf sConvertCat = "Flow (Volume)" Then
            Flow_Volume()
        ElseIf sConvertCat = "Force" Then
            Force()
        ElseIf sConvertCat = "Frequency" Then
            Frequency()
        ElseIf sConvertCat = "Fuel Economy" Then
            Fuel_Economy()
        ElseIf sConvertCat = "Heat Density" Then
            Heat_Density()
        ElseIf sConvertCat = "Heat Flux Density" Then
            Heat_Flux_Density()
        ElseIf sConvertCat = "Heat Transfer Coef." Then
            Heat_Transfer_Coefficient()
        ElseIf sConvertCat = "Illuminance" Then
            Illuminance()
        ElseIf sConvertCat = "Inductance" Then
            Inductance()
        ElseIf sConvertCat = "Kinematic Viscosity" Then
            Kinematic_Viscosity()
        ElseIf sConvertCat = "Length - Distance" Then
            Length()
        ElseIf sConvertCat = "Luminance" Then
            Luminance()
        ElseIf sConvertCat = "Magnetic Flux" Then
            Magnetic_Flux()
        ElseIf sConvertCat = "Magnetic Flux Density" Then
            Magnetic_Flux_Density()
        ElseIf sConvertCat = "Mass - Weight (earth)" Then
            Mass()
        ElseIf sConvertCat = "Paper Density" Then
            Paper_Density()
        ElseIf sConvertCat = "Power" Then
            Power()
        ElseIf sConvertCat = "Pressure" Then
            Pressure()
        ElseIf sConvertCat = "SI Prefixes" Then
            SI_Prefixes()
        ElseIf sConvertCat = "Solid Angle" Then
            Solid_Angle()
        ElseIf sConvertCat = "Specific Heat" Then
            Specific_Heat()
        ElseIf sConvertCat = "Temperature" Then
            Temperature()
        ElseIf sConvertCat = "Thermal Conductivity" Then
            Thermal_Conductivity()
        ElseIf sConvertCat = "Thermal Expansion Coef." Then
            Thermal_Expansion_Coef()
        ElseIf sConvertCat = "Time" Then
            Time()
        ElseIf sConvertCat = "Torque - Moment" Then
            Torque()
        ElseIf sConvertCat = "Velocity - Speed" Then
            Velocity_Speed()
        ElseIf sConvertCat = "Voltage" Then
            Voltage()
        ElseIf sConvertCat = "Volume" Then
            Volume()
        ElseIf sConvertCat = "Weight (earth gravity)" Then
            ' Weight shares the Mass table.
            Mass()
        End If

    End Sub

    ''' <summary>
    ''' Converts txtFromNumber using the current category and unit selections and writes the
    ''' formatted result to sToNumber. It returns without doing anything unless bCalculate is True,
    ''' which txtUnitNumber1_TextChanged sets just before calling.
    ''' </summary>
    Private Sub ConvertCalculate()

        Try
            If ValidateInput(txtFromNumber.Text) = True Then
                If bCalculate = False Then Exit Sub

                Dim iSelFromUnit, iSelToUnit As Integer

                'Get Index of From Unit & To Unit
                iSelFromUnit = cboFromUnit.SelectedIndex + 1 'Array[0] = blank
                iSelToUnit = cboToUnit.SelectedIndex + 1 'Array[0] = blank
                ' Text that does not convert to Decimal throws and ends in the Catch below, which
                ' blanks the result.
                dblFromNumber = CType(txtFromNumber.Text, Decimal)

                Select Case sConvertCat

                    ' Temperature and Fuel Economy skip the plain factor ratio and use their own
                    ' routines.
                    Case "Temperature"
                        dblToNumber = Temperature_calc(dblFromNumber)

                    Case "Fuel Economy"
                        'Fuel Economy
                        CalculateFuelEconomy()

                    Case Else

                        'Get Conversion Numerator & Denominator  
                        dblConvNumerator = dblConvFact(cboToUnit.SelectedIndex + 1) 'conversion index to unit array
                        dblConvDenominator = dblConvFact(cboFromUnit.SelectedIndex + 1) 'conversion index from unit array

                        'Get Calculated Conversion Factor                   
                        dblConvFactCalc = dblConvNumerator / dblConvDenominator

                        ' The ratio is to-unit factor over from-unit factor. Example: factors 1
                        ' (to) and 0.3048 (from) give 3.2808398950131…, which lies in (1, 10] and
                        ' is rounded to 12 decimals, 3.280839895013, before multiplying by the
                        ' input.
                        dblToNumber = CalculatewRoundConvFact(dblConvFactCalc)

                End Select
                ' FixSciFormat runs on the result before the format branches; which branch runs
                ' depends on the option buttons together with the bFix and bSci flags, and if none
                ' matches sToNumber keeps its previous value.
                FixSciFormat(dblToNumber)

                ' Auto format prints ten decimals, then strips trailing zeros and a dangling
                ' separator. Example: 1200 becomes "1,200.0000000000", then "1,200.", then
                ' "1,200"; the decimal point stops the trim from reaching the integer zeros. The
                ' comma branch covers cultures where the comma is the decimal separator.
                If optAuto.Checked = True And bFix = True Then

                    'Automatic Sci if input number is greater than 13 digits
                    sToNumber = Format(dblToNumber, "#,0.0000000000")

                    'Trim Trailing 0
                    sToNumber = sToNumber.TrimEnd("0")

                    'Trim Trailing . or ,
                    If sToNumber.EndsWith(".") = True Then
                        sToNumber = sToNumber.TrimEnd(".")
                    ElseIf sToNumber.EndsWith(",") = True Then
                        sToNumber = sToNumber.TrimEnd(",")
                    End If

                ElseIf optFixAuto.Checked = True And bFix = True Then

                    'Fix
                    sToNumber = FormatNumFixParse(dblToNumber)

                ElseIf optSci.Checked = True Or bSci = True Then

                    'Sci
                    sToNumber = FormatNumSci(dblToNumber)

                End If

                DisplayConvert()

            End If

        Catch ex As Exception

            ' Any exception, whether from parsing, overflow or division, blanks the result and
            ' still calls DisplayConvert.
            sToNumber = ""
            DisplayConvert()
            Exit Sub

        End Try

    End Sub

    ''' <summary>
    ''' Rounds the conversion factor to a precision tied to its magnitude, then applies it to
    ''' dblFromNumber. For factors above 1 in magnitude it rounds the factor itself to 12 − i
    ''' decimals, where the factor lies between 10^i and 10^(i+1); below 1 it rounds the reciprocal
    ''' instead and divides, so small factors keep their significant digits. Factors beyond ±10^12
    ''' are used unrounded.
    ''' </summary>
    Public Function CalculatewRoundConvFact(ByVal dblConvFactCalc As Decimal) As Decimal
        Dim i As Integer

        If dblConvFactCalc <= -1000000000000.0 Then

            Return dblFromNumber * dblConvFactCalc

        ElseIf dblConvFactCalc > -1000000000000.0 And dblConvFactCalc <= -1.0 Then

            ' Example: −250 lies in (−1000, −100], so i = 3 and the factor is rounded to 9
            ' decimals.
            For i = 12 To 1 Step -1
                If dblConvFactCalc > -(10 ^ i) And dblConvFactCalc <= -(10 ^ (i - 1)) Then
                    Return dblFromNumber * Round(dblConvFactCalc, 12 - i)
                End If
            Next

        ElseIf dblConvFactCalc > -1.0 And dblConvFactCalc <= -0.000000000001 Then

            ' Example: −0.05 lies in (−0.1, −0.01], so i = −1 and 1/−0.05 = −20 is rounded to 11
            ' decimals before dividing.
            For i = 0 To -11 Step -1 'Round values between -1 and -0.000000000001
                If dblConvFactCalc > -(10 ^ i) And dblConvFactCalc <= -(10 ^ (i - 1)) Then
                    Return dblFromNumber / Round(1 / dblConvFactCalc, 12 + i)
                End If
            Next

        ElseIf dblConvFactCalc > -0.000000000001 And dblConvFactCalc <= 0.000000000001 Then

            ' Factors within ±10^-12 have their reciprocal rounded to a whole number; a factor of
            ' exactly 0 makes the Decimal 1/0 throw, which the Catch in ConvertCalculate turns
            ' into a blank result.
            Return dblFromNumber / Round(1 / dblConvFactCalc, 0)

        ElseIf dblConvFactCalc > 0.000000000001 And dblConvFactCalc <= 1.0 Then

            ' Example: 0.3048 lies in (0.1, 1], so i = −1 and 1/0.3048 is rounded to 11 decimals,
            ' 3.28083989501, before dblFromNumber is divided by it.
            For i = -12 To -1
                If dblConvFactCalc > (10 ^ i) And dblConvFactCalc <= (10 ^ (i + 1)) Then
                    Return dblFromNumber / Round(1 / dblConvFactCalc, 12 + i)
                End If
            Next

        ElseIf dblConvFactCalc > 1.0 And dblConvFactCalc <= 1000000000000.0 Then

            ' Example: 250 lies in (100, 1000], so i = 2 and the factor keeps 10 decimals.
            For i = 0 To 11
                If dblConvFactCalc > (10 ^ i) And dblConvFactCalc <= (10 ^ (i + 1)) Then
                    Return dblFromNumber * Round(dblConvFactCalc, 12 - i)
                End If
            Next

        ElseIf dblConvFactCalc > 1000000000000.0 Then

            Return dblFromNumber * dblConvFactCalc

        End If

    End Function


    ''' <summary>
    ''' Converts fuel economy, where l/100km varies inversely with the other units. When exactly one
    ''' side is l/100km, the result is input × rounded factor × 10000 ÷ input², that is 10000 ×
    ''' factor ÷ input; with a factor of 1 and input 5 that gives 2000, and doubling the input
    ''' halves the output. The factor is to/from when converting from l/100km and from/to when
    ''' converting into it.
    ''' </summary>
    Private Sub CalculateFuelEconomy()

        'Invert For 100km/liters 
        If CStr(cboFromUnit.SelectedItem) = "liter per 100 kilometer, l/100km" And CStr(cboToUnit.SelectedItem) <> "liter per 100 kilometer, l/100km" Then
            '.001 to 4000 l/100 km
            dblConvNumerator = dblConvFact(cboToUnit.SelectedIndex + 1) 'conversion index to unit array
            dblConvDenominator = dblConvFact(cboFromUnit.SelectedIndex + 1) 'conversion index from unit array
            dblConvFactCalc = dblConvNumerator / dblConvDenominator

            dblToNumber = CalculatewRoundConvFact(dblConvFactCalc)
            dblToNumber = dblToNumber * 10000
            dblToNumber = dblToNumber / (dblFromNumber ^ 2)

        End If

        If CStr(cboFromUnit.SelectedItem) <> "liter per 100 kilometer, l/100km" And CStr(cboToUnit.SelectedItem) = "liter per 100 kilometer, l/100km" Then
            '.001 to 4000 l/100 km
            dblConvNumerator = dblConvFact(cboToUnit.SelectedIndex + 1) 'conversion index to unit array
            dblConvDenominator = dblConvFact(cboFromUnit.SelectedIndex + 1) 'conversion index from unit array
            dblConvFactCalc = dblConvDenominator / dblConvNumerator

            dblToNumber = CalculatewRoundConvFact(dblConvFactCalc)
            dblToNumber = dblToNumber * 10000
            dblToNumber = dblToNumber / (dblFromNumber ^ 2)

        End If

        ' Neither side is l/100km, so the plain factor ratio applies as in other categories.
        If CStr(cboFromUnit.SelectedItem) <> "liter per 100 kilometer, l/100km" And CStr(cboToUnit.SelectedItem) <> "liter per 100 kilometer, l/100km" Then

            dblConvNumerator = dblConvFact(cboToUnit.SelectedIndex + 1) 'conversion index to unit array
            dblConvDenominator = dblConvFact(cboFromUnit.SelectedIndex + 1) 'conversion index from unit array
            dblConvFactCalc = dblConvNumerator / dblConvDenominator

            dblToNumber = CalculatewRoundConvFact(dblConvFactCalc)

        End If

        ' Both sides l/100km also use the plain ratio; together the four blocks cover each pairing
        ' of from/to being l/100km exactly once.
        If CStr(cboFromUnit.SelectedItem) = "liter per 100 kilometer, l/100km" And CStr(cboToUnit.SelectedItem) = "liter per 100 kilometer, l/100km" Then
            dblConvNumerator = dblConvFact(cboToUnit.SelectedIndex + 1) 'conversion index to unit array
            dblConvDenominator = dblConvFact(cboFromUnit.SelectedIndex + 1) 'conversion index from unit array
            dblConvFactCalc = dblConvNumerator / dblConvDenominator

            dblToNumber = CalculatewRoundConvFact(dblConvFactCalc)

        End If

    End Sub

    ''' <summary>
    ''' Recalculates the conversion when the first unit field changes, working from txtFromNumber's
    ''' text. Nothing happens while bUnitNumber2GotFocus is True.
    ''' </summary>
    Private Sub txtUnitNumber1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtUnitNumber1.TextChanged

        If bUnitNumber2GotFocus = True Then
            Exit Sub

        Else
            ' bCalculate is held False until ValidateInput succeeds below, which is what lets
            ' ConvertCalculate proceed past its guard.
            bCalculate = False
            'Validate Input
            sFromNumber = Trim(txtFromNumber.Text)
            ' Blank input clears the result; a lone separator, a lone minus sign, or a minus
            ' followed by a separator is echoed as-is to the result box and no conversion is
            ' tried.
            If sFromNumber = "" Or sFromNumber = vbNullString Then
                txtToNumber.Text = ""
                Exit Sub
            ElseIf sFromNumber = "." Then
                txtToNumber.Text = "."
                Exit Sub
            ElseIf sFromNumber = "," Then
                txtToNumber.Text = ","
                Exit Sub
            ElseIf sFromNumber = "-" Then
                txtToNumber.Text = "-"
                Exit Sub
            ElseIf sFromNumber = "-." Then
                txtToNumber.Text = "-."
                Exit Sub
            ElseIf sFromNumber = "-," Then
                txtToNumber.Text = "-,"
                Exit Sub
            End If

            ' Only input that passes validation is converted; anything else blanks the result box.
            If ValidateInput(txtFromNumber.Text) = True Then
                bCalculate = True
                ConvertCalculate()

                bPreviousCalc = True
                txtCalcDisplay.Text = txtUnitNumber1.Text

            Else

                txtToNumber.Text = ""
                Exit Sub
            End If
        End If
    End Sub
End Class

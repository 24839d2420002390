' Drives the unit-conversion part of the form: the category combo, the two unit combos with their
' quick buttons, the two number boxes, and builder routines that fill the unit lists and
' conversion factors for each category. Picking a category runs SetUnits, restores that category's
' remembered unit pair through GetToFromHistory, and then recalculates once. Focusing either
' number box makes it the source, through txtFromNumber and cboFromUnit, and makes the other box
' the read-only target, through txtToNumber and cboToUnit. The shared flags bCalculate,
' bcboUnitUpdate, bUnitNumber1GotFocus and bUnitNumber2GotFocus gate the handlers, so indices and
' text set from code do not start extra conversions or overwrite history. In each builder, combo
' item i, sFromUnitText(i), sToUnitText(i) and dblConvFact(i + 1) all describe the same unit.
Partial Public Class frmSolteViaPPC
    Inherits System.Windows.Forms.Form

'From Catgory ComboBox ====================================================================================================

    Private Sub cboConvertCat_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboConvertCat.SelectedIndexChanged
        ' The new category name goes into the shared field before anything else runs, so the calls
        ' below see the current choice rather than the previous one.
        sConvertCat = cboConvertCat.Text
        ' bCalculate stays False while the lists are rebuilt and the remembered indices are
        ' restored, and it is set True only just before the single ConvertCalculate, so the
        ' in-between states are not converted.
        bCalculate = False
        SetUnits()
        ' Must come after SetUnits, because it selects stored indices in the freshly built lists;
        ' an index too large for the new list falls back to 0 inside GetToFromHistory.
        GetToFromHistory()
        RecordConvertCatHistory()
        bCalculate = True
        ConvertCalculate()
    End Sub

'Unit 1 and Unit 2 ComboBox  ==============================================================================================

    Private Sub cboUnit1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboUnit1.SelectedIndexChanged
        ' bcboUnitUpdate is False while GetToFromHistory sets indices from code, so those changes
        ' neither overwrite the history being restored nor start a conversion.
        If bcboUnitUpdate = False Then Exit Sub
        btnRecordUnit1.Text = ""
        ' The quick button takes the short label at the same index as the selected item; this
        ' works only because each builder adds items and labels in the same order.
        btnRecordUnit1.Text = sFromUnitText(cboUnit1.SelectedIndex)
        ' RecordHistory reads cboFromUnit and cboToUnit, which point at either combo depending on
        ' which number box last took focus. The builders fill both lists identically, so the
        ' stored indices still match.
        RecordHistory()
        ConvertCalculate()
    End Sub

    Private Sub cboUnit2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboUnit2.SelectedIndexChanged
        ' Same guard as unit 1: index changes made from code during a category switch are ignored
        ' here.
        If bcboUnitUpdate = False Then Exit Sub
        btnRecordUnit2.Text = ""
        btnRecordUnit2.Text = sToUnitText(cboUnit2.SelectedIndex)
        RecordHistory()
        ConvertCalculate()
    End Sub

'Unit 1 and Unit 2 Units TextBox ==========================================================================================

    Private Sub txtUnitNumber1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUnitNumber1.GotFocus
        ' A repeat GotFocus while box 1 is already the source only returns focus to the number
        ' pad. Without this check, the operators and the stack would be reset again.
        If bUnitNumber1GotFocus = True Then
            pnlNumberPad.Focus()
            Exit Sub
        End If
        ' Calculation and validation are switched off while the source and target roles are
        ' rewired.
        bCalculate = False
        bValidateInput = False
        bUnitNumber1GotFocus = True
        bUnitNumber2GotFocus = False
        ' Input now goes to box 1 and its combo, and results go to box 2. The box 2 GotFocus
        ' handler sets these four references the other way round.
        txtFromNumber = txtUnitNumber1
        txtToNumber = txtUnitNumber2
        cboFromUnit = cboUnit1
        cboToUnit = cboUnit2
        bBackSpace = False
        ' Pending calculator operators are cleared and the display and stack are flagged for
        ' clearing, so number pad entry starts fresh from the value already in the box.
        sCalcOperator1 = ""
        sCalcOperator2 = ""
        bCalcClearDisplay = True
        bCalcStackClear = True                                                                                      'Clear the stack
        bPreviousCalc = True
        ' The box's current text seeds sNumberPad2 before DefaultDisplayInputNumber runs, so the
        ' existing value carries into the pad.
        sNumberPad2 = txtUnitNumber1.Text
        DefaultDisplayInputNumber()
        ' Only the source box is editable; the target is read-only because its text is computed
        ' output.
        txtFromNumber.ReadOnly = False
        txtToNumber.ReadOnly = True
        txtFromNumber.Text = LTrim(txtFromNumber.Text)
        ' Leading spaces were stripped on the line above; bValidateInput records whether the
        ' remaining text already parses as a valid number.
        If ValidateInput(txtFromNumber.Text) Then bValidateInput = True
        bCalculate = True
        ' Focus ends on the number pad panel, not on the text box.
        pnlNumberPad.Focus()
    End Sub

    Private Sub txtUnitNumber2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUnitNumber2.GotFocus
        ' Mirrors the box 1 handler with the roles reversed: box 2 becomes the source and box 1
        ' the read-only target.
        If bUnitNumber2GotFocus = True Then
            pnlNumberPad.Focus()
            Exit Sub
        End If
        bCalculate = False
        bValidateInput = False
        bUnitNumber1GotFocus = False
        bUnitNumber2GotFocus = True
        ' Swapping all four references here decides which combo RecordHistory reads as From and
        ' which box ConvertCalculate-driven output lands in.
        txtFromNumber = txtUnitNumber2
        txtToNumber = txtUnitNumber1
        cboFromUnit = cboUnit2
        cboToUnit = cboUnit1
        bBackSpace = False
        sCalcOperator1 = ""
        sCalcOperator2 = ""
        bCalcClearDisplay = True
        bCalcStackClear = True                                                                                      'Clear the stack
        bPreviousCalc = True
        sNumberPad2 = txtUnitNumber2.Text
        DefaultDisplayInputNumber()
        txtFromNumber.ReadOnly = False
        txtToNumber.ReadOnly = True
        txtFromNumber.Text = LTrim(txtFromNumber.Text)
        If ValidateInput(txtFromNumber.Text) Then bValidateInput = True
        bCalculate = True
        pnlNumberPad.Focus()
    End Sub

    Private Sub txtUnitNumber2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUnitNumber2.TextChanged
        ' Reacts only when box 1 is not the source. When box 1 has focus, box 2 receives converted
        ' output, and reacting to that would start another conversion.
        If bUnitNumber1GotFocus = True Then Exit Sub
        bCalculate = False
        ' The text is read through txtFromNumber rather than directly from box 2, so it follows
        ' whichever box the focus handlers made the source.
        sFromNumber = Trim(txtFromNumber.Text)
        If sFromNumber = "" Or sFromNumber = Nothing Then
            txtToNumber.Text = ""
        ElseIf sFromNumber = "." Then
            txtToNumber.Text = "."
        ElseIf sFromNumber = "," Then
            txtToNumber.Text = ","
        ElseIf sFromNumber = "-" Then
            txtToNumber.Text = "-"
        ElseIf sFromNumber = "-." Then
            txtToNumber.Text = "-."
        ElseIf sFromNumber = "-," Then
            txtToNumber.Text = "-,"
        ElseIf ValidateInput(txtFromNumber.Text) Then
            bCalculate = True
            ConvertCalculate()
            bPreviousCalc = True
            txtCalcDisplay.Text = txtUnitNumber2.Text
        Else
            ' Text that fails validation empties the target, so no stale result is left showing.
            txtToNumber.Text = ""
        End If
    End Sub

'Unit record and update quick buttons  ====================================================================================

    Private Sub RecordConvertCatHistory()
        ' Only the category's text is kept, not its index.
        sConvertCatHistory = Me.cboConvertCat.Text
    End Sub

    Private Sub RecordHistory()
        ' Indices are stored per category, keyed by the category combo's index, so returning to a
        ' category brings back its last From and To units.
        iFromUnitHistory(Me.cboConvertCat.SelectedIndex) = cboFromUnit.SelectedIndex
        iToUnitHistory(Me.cboConvertCat.SelectedIndex) = cboToUnit.SelectedIndex
    End Sub

'Update selected indeices after changing convert category =================================================================

    Private Sub GetToFromHistory()
        Try
            Try
                ' Suppresses the unit combo handlers while indices are assigned from code; the
                ' flag is set True again at the end.
                bcboUnitUpdate = False
                cboFromUnit.SelectedIndex = iFromUnitHistory(Me.cboConvertCat.SelectedIndex)
                cboToUnit.SelectedIndex = iToUnitHistory(Me.cboConvertCat.SelectedIndex)
            Catch ex As ArgumentOutOfRangeException
                cboFromUnit.SelectedIndex = 0
                cboToUnit.SelectedIndex = 0
            End Try
            ' Captions are refreshed here because the combo handlers that normally set them were
            ' suppressed during the index changes above.
            btnRecordUnit1.Text = sFromUnitText(cboUnit1.SelectedIndex)
            btnRecordUnit2.Text = sToUnitText(cboUnit2.SelectedIndex)
            bcboUnitUpdate = True
        Catch ex As Exception
            SetDefaultInitParameters()
        End Try
    End Sub

'Build combo lists ========================================================================================================

    Private Sub Acceleration()
        'Create Unit1       
        cboFromUnit.Items.Add("centimeter per second squared,  cm/s" & ChrW(178)) : sFromUnitText(0) = "cm/s" & ChrW(178)
        ' Every Add is paired with the short label at the same index; the To list below repeats
        ' the same eight units in the same order, and the quick buttons depend on that.
        cboFromUnit.Items.Add("foot per second squared,  ft/s" & ChrW(178)) : sFromUnitText(1) = "ft/s" & ChrW(178)
        cboFromUnit.Items.Add("gravity (Earth)") : sFromUnitText(2) = "g (Earth)"
        cboFromUnit.Items.Add("inch per second squared,  in/s" & ChrW(178)) : sFromUnitText(3) = "in/s" & ChrW(178)
        cboFromUnit.Items.Add("kilometer per hour second,  km/(hr-s)") : sFromUnitText(4) = "km/(hr-s)"
        cboFromUnit.Items.Add("knot per second,  kt/s") : sFromUnitText(5) = "kt/s"
        cboFromUnit.Items.Add("meter per second squared,  m/s" & ChrW(178)) : sFromUnitText(6) = "m/s" & ChrW(178)
        cboFromUnit.Items.Add("mile per hour second,  mi/(hr-s)") : sFromUnitText(7) = "mi/(hr-s)"
        'Create Unit2
        cboToUnit.Items.Add("centimeter per second squared,  cm/s" & ChrW(178)) : sToUnitText(0) = "cm/s" & ChrW(178)
        cboToUnit.Items.Add("foot per second squared,  ft/s" & ChrW(178)) : sToUnitText(1) = "ft/s" & ChrW(178)
        cboToUnit.Items.Add("gravity (Earth)") : sToUnitText(2) = "g (Earth)"
        cboToUnit.Items.Add("inch per second squared,  in/s" & ChrW(178)) : sToUnitText(3) = "in/s" & ChrW(178)
        cboToUnit.Items.Add("kilometer per hour second,  km/(hr-s)") : sToUnitText(4) = "km/(hr-s)"
        cboToUnit.Items.Add("knot per second,  kt/s") : sToUnitText(5) = "kt/s"
        cboToUnit.Items.Add("meter per second squared,  m/s" & ChrW(178)) : sToUnitText(6) = "m/s" & ChrW(178)
        cboToUnit.Items.Add("mile per hour second,  mi/(hr-s)") : sToUnitText(7) = "mi/(hr-s)"
        'Create Conversion Factors
        dblConvFact(1) = 100
        ' Factors are 1-based: combo index i uses dblConvFact(i + 1). m/s² at index 6 takes
        ' dblConvFact(7) = 1 as the reference, and cm/s² gets 100. The ratio of two factors
        ' relates any pair, e.g. 100 / 3.28083989501312 ≈ 30.48 cm/s² per ft/s².
        dblConvFact(2) = 3.28083989501312D
        dblConvFact(3) = 0.101971621297793D
        dblConvFact(4) = 39.3700787401575D
        dblConvFact(5) = 3.6D
        dblConvFact(6) = 1.9438444924406D
        dblConvFact(7) = 1
        dblConvFact(8) = 2.2369362920544D
    End Sub

    Private Sub Angle()
        'Create Unit1       
        cboFromUnit.Items.Add("angular mil") : sFromUnitText(0) = "angular mil"
        ' Same layout as the other builders. The degree entry's short label is only the degree
        ' sign, ChrW(176), with no letters.
        cboFromUnit.Items.Add("centrad") : sFromUnitText(1) = "centrad"
        cboFromUnit.Items.Add("circle") : sFromUnitText(2) = "circle"
        cboFromUnit.Items.Add("degree,  " & ChrW(176)) : sFromUnitText(3) = ChrW(176)
        cboFromUnit.Items.Add("grad") : sFromUnitText(4) = "grad"
        cboFromUnit.Items.Add("mil (NATO)") : sFromUnitText(5) = "mil (NATO)"
        cboFromUnit.Items.Add("mil (WW2)") : sFromUnitText(6) = "mil (WW2)"
        cboFromUnit.Items.Add("minute,  min") : sFromUnitText(7) = "min"
        cboFromUnit.Items.Add("octant") : sFromUnitText(8) = "octant"
        cboFromUnit.Items.Add("point") : sFromUnitText(9) = "point"
        cboFromUnit.Items.Add("quadrant") : sFromUnitText(10) = "quadrant"
        cboFromUnit.Items.Add("quarter") : sFromUnitText(11) = "quarter"
        cboFromUnit.Items.Add("radian,  rad") : sFromUnitText(12) = "rad"
        cboFromUnit.Items.Add("revolution,  rev") : sFromUnitText(13) = "rev"
        cboFromUnit.Items.Add("semicircle") : sFromUnitText(14) = "semicircle"
        cboFromUnit.Items.Add("second,  s") : sFromUnitText(15) = "s"
        'Create Unit2
        cboToUnit.Items.Add("angular mil") : sToUnitText(0) = "angular mil"
        cboToUnit.Items.Add("centrad") : sToUnitText(1) = "centrad"
        cboToUnit.Items.Add("circle") : sToUnitText(2) = "circle"
        cboToUnit.Items.Add("degree,  " & ChrW(176)) : sToUnitText(3) = ChrW(176)
        cboToUnit.Items.Add("grad") : sToUnitText(4) = "grad"
        cboToUnit.Items.Add("mil (NATO)") : sToUnitText(5) = "mil (NATO)"
        cboToUnit.Items.Add("mil (WW2)") : sToUnitText(6) = "mil (WW2)"
        cboToUnit.Items.Add("minute,  min") : sToUnitText(7) = "min"
        cboToUnit.Items.Add("octant") : sToUnitText(8) = "octant"
        cboToUnit.Items.Add("point") : sToUnitText(9) = "point"
        cboToUnit.Items.Add("quadrant") : sToUnitText(10) = "quadrant"
        cboToUnit.Items.Add("quarter") : sToUnitText(11) = "quarter"
        cboToUnit.Items.Add("radian,  rad") : sToUnitText(12) = "rad"
        cboToUnit.Items.Add("revolution,  rev") : sToUnitText(13) = "rev"
        cboToUnit.Items.Add("semicircle") : sToUnitText(14) = "semicircle"
        cboToUnit.Items.Add("second,  s") : sToUnitText(15) = "s"
        'Create Conversion Factors
        dblConvFact(1) = 1000
        ' Radian, at combo index 12, takes dblConvFact(13) = 1. Degree at index 3 uses
        ' dblConvFact(4) = 57.2957795130823, so by these factors 90° corresponds to 90 /
        ' 57.2957795130823 ≈ 1.5708 rad.
        dblConvFact(2) = 100
        dblConvFact(3) = 0.159154943091895D
        dblConvFact(4) = 57.2957795130823D
        dblConvFact(5) = 63.6619772367581D
        dblConvFact(6) = 1018.59163578813D
        dblConvFact(7) = 636.61977236758D
        dblConvFact(8) = 3437.74677078494D
        dblConvFact(9) = 1.27323954473516D
        dblConvFact(10) = 5.09295817894065D
        dblConvFact(11) = 0.636619772367581D
        dblConvFact(12) = 20.3718327157626D
        dblConvFact(13) = 1
        ' Circle (index 2) and revolution (index 13) carry the same factor, 0.159154943091895, so
        ' converting between them leaves the number unchanged.
        dblConvFact(14) = 0.159154943091895D
        dblConvFact(15) = 0.318309886183791D
        dblConvFact(16) = 206264.806247096D
    End Sub

    Private Sub Angular_Acceleration()
        'Create Unit1       
        cboFromUnit.Items.Add("radian per second squared,  rad/s" & ChrW(178)) : sFromUnitText(0) = "rad/s" & ChrW(178)
        ' Only four units, indices 0 to 3, so only dblConvFact(1) to (4) are written. rad/s² at
        ' index 0 is the factor-1 reference.
        cboFromUnit.Items.Add("revolution per minute second,  rev/(min-s)") : sFromUnitText(1) = "rev/(min-s)"
        cboFromUnit.Items.Add("revolution per minute squared,  rev/min" & ChrW(178)) : sFromUnitText(2) = "rev/min" & ChrW(178)
        cboFromUnit.Items.Add("revolution per second squared,  rev/s" & ChrW(178)) : sFromUnitText(3) = "rev/s" & ChrW(178)
        'Create Unit2
        cboToUnit.Items.Add("radian per second squared,  rad/s" & ChrW(178)) : sToUnitText(0) = "rad/s" & ChrW(178)
        cboToUnit.Items.Add("revolution per minute second,  rev/(min-s)") : sToUnitText(1) = "rev/(min-s)"
        cboToUnit.Items.Add("revolution per minute squared,  rev/min" & ChrW(178)) : sToUnitText(2) = "rev/min" & ChrW(178)
        cboToUnit.Items.Add("revolution per second squared,  rev/s" & ChrW(178)) : sToUnitText(3) = "rev/s" & ChrW(178)
        'Create Conversion Factors
        dblConvFact(1) = 1
        ' rev/(min-s) and rev/min² differ by exactly 60 in these factors: 572.957795130823 /
        ' 9.54929658551372 = 60.
        dblConvFact(2) = 9.54929658551372D
        dblConvFact(3) = 572.957795130823D
        dblConvFact(4) = 0.159154943091895D

    End Sub

    Private Sub Angular_Velocity()
        'Create Unit1       
        cboFromUnit.Items.Add("degree per hour,  deg/hr") : sFromUnitText(0) = "deg/hr"
        cboFromUnit.Items.Add("degree per minute,  deg/min") : sFromUnitText(1) = "deg/min"
        cboFromUnit.Items.Add("degree per second,  deg/s") : sFromUnitText(2) = "deg/s"
        cboFromUnit.Items.Add("radian per second,  rad/s") : sFromUnitText(3) = "rad/s"
        cboFromUnit.Items.Add("revolution per hour,  rph") : sFromUnitText(4) = "rph"
        cboFromUnit.Items.Add("revolution per minute,  rpm") : sFromUnitText(5) = "rpm"
        cboFromUnit.Items.Add("revolution per second,  rps (Hertz)") : sFromUnitText(6) = "rps"
        'Create Unit2
        cboToUnit.Items.Add("degree per hour,  deg/hr") : sToUnitText(0) = "deg/hr"
        cboToUnit.Items.Add("degree per minute,  deg/min") : sToUnitText(1) = "deg/min"
        cboToUnit.Items.Add("degree per second,  deg/s") : sToUnitText(2) = "deg/s"
        cboToUnit.Items.Add("radian per second,  rad/s") : sToUnitText(3) = "rad/s"
        cboToUnit.Items.Add("revolution per hour,  rph") : sToUnitText(4) = "rph"
        cboToUnit.Items.Add("revolution per minute,  rpm") : sToUnitText(5) = "rpm"
        cboToUnit.Items.Add("revolution per second,  rps (Hertz)") : sToUnitText(6) = "rps"
        'Create Conversion Factors
        dblConvFact(1) = 206264.806247096D
        ' rad/s at index 3 takes dblConvFact(4) = 1. The degree units step by 60, e.g.
        ' 206264.806247096 / 3437.74677078494 = 60 for deg/hr against deg/min.
        dblConvFact(2) = 3437.74677078494D
        dblConvFact(3) = 57.2957795130823D
        dblConvFact(4) = 1
        dblConvFact(5) = 572.957795130823D
        dblConvFact(6) = 9.54929658551372D
        dblConvFact(7) = 0.159154943091895D
    End Sub

    Private Sub Area()
        'Create Unit1       
        cboFromUnit.Items.Add("acre") : sFromUnitText(0) = "acre"
        ' The short labels for the two square-foot and two square-mile entries add " (survey)", "
        ' (intl)" or " (statute)", so the quick buttons can tell apart units whose symbols would
        ' otherwise match.
        cboFromUnit.Items.Add("are") : sFromUnitText(1) = "are"
        cboFromUnit.Items.Add("barn") : sFromUnitText(2) = "barn"
        cboFromUnit.Items.Add("circular inch (dia.),  c in") : sFromUnitText(3) = "c in (dia.)"
        cboFromUnit.Items.Add("circular micron (dia.),  c " & ChrW(181) & "m") : sFromUnitText(4) = "c " & ChrW(181) & "m (dia.)"
        cboFromUnit.Items.Add("circular mil (dia.),  c mil") : sFromUnitText(5) = "c mil (dia.)"
        cboFromUnit.Items.Add("circular millimeter (dia.),  c mm") : sFromUnitText(6) = "c mm (dia.)"
        cboFromUnit.Items.Add("darcy (permeability),  d") : sFromUnitText(7) = "d"
        cboFromUnit.Items.Add("hectare, ha") : sFromUnitText(8) = "ha"
        cboFromUnit.Items.Add("jo") : sFromUnitText(9) = "jo"
        cboFromUnit.Items.Add("MSF") : sFromUnitText(10) = "MSF"
        cboFromUnit.Items.Add("rood") : sFromUnitText(11) = "rood"
        cboFromUnit.Items.Add("square centimeter,  cm" & ChrW(178)) : sFromUnitText(12) = "cm" & ChrW(178)
        cboFromUnit.Items.Add("square foot (intl, common),  ft" & ChrW(178)) : sFromUnitText(13) = "ft" & ChrW(178)
        cboFromUnit.Items.Add("square foot (survey),  ft" & ChrW(178)) : sFromUnitText(14) = "ft" & ChrW(178) & " (survey)"
        cboFromUnit.Items.Add("square inch,  in" & ChrW(178)) : sFromUnitText(15) = "in" & ChrW(178)
        cboFromUnit.Items.Add("square kilometer,  km" & ChrW(178)) : sFromUnitText(16) = "km" & ChrW(178)
        cboFromUnit.Items.Add("square meter,  m" & ChrW(178)) : sFromUnitText(17) = "m" & ChrW(178)
        cboFromUnit.Items.Add("square micron,  " & ChrW(181) & "m" & ChrW(178)) : sFromUnitText(18) = ChrW(181) & "m" & ChrW(178)
        cboFromUnit.Items.Add("square mil,  mil" & ChrW(178)) : sFromUnitText(19) = "mil" & ChrW(178)
        cboFromUnit.Items.Add("square mile (intl),  mi" & ChrW(178)) : sFromUnitText(20) = "mi" & ChrW(178) & " (intl)"
        cboFromUnit.Items.Add("square mile (statute or survey),  mi" & ChrW(178)) : sFromUnitText(21) = "mi" & ChrW(178) & " (statute)"
        cboFromUnit.Items.Add("square millimeter,  mm" & ChrW(178)) : sFromUnitText(22) = "mm" & ChrW(178)
        cboFromUnit.Items.Add("square yard,  yd" & ChrW(178)) : sFromUnitText(23) = "yd" & ChrW(178)
        cboFromUnit.Items.Add("township") : sFromUnitText(24) = "township"
        cboFromUnit.Items.Add("tsubo") : sFromUnitText(25) = "tsubo"
        'Create Unit2
        cboToUnit.Items.Add("acre") : sToUnitText(0) = "acre"
        cboToUnit.Items.Add("are") : sToUnitText(1) = "are"
        cboToUnit.Items.Add("barn") : sToUnitText(2) = "barn"
        cboToUnit.Items.Add("circular inch (dia.),  c in") : sToUnitText(3) = "c in (dia.)"
        cboToUnit.Items.Add("circular micron (dia.),  c " & ChrW(181) & "m") : sToUnitText(4) = "c " & ChrW(181) & "m (dia.)"
        cboToUnit.Items.Add("circular mil (dia.),  c mil") : sToUnitText(5) = "c mil (dia.)"
        cboToUnit.Items.Add("circular millimeter (dia.),  c mm") : sToUnitText(6) = "c mm (dia.)"
        cboToUnit.Items.Add("darcy (permeability),  d") : sToUnitText(7) = "d"
        cboToUnit.Items.Add("hectare, ha") : sToUnitText(8) = "ha"
        cboToUnit.Items.Add("jo") : sToUnitText(9) = "jo"
        cboToUnit.Items.Add("MSF") : sToUnitText(10) = "MSF"
        cboToUnit.Items.Add("rood") : sToUnitText(11) = "rood"
        cboToUnit.Items.Add("square centimeter,  cm" & ChrW(178)) : sToUnitText(12) = "cm" & ChrW(178)
        cboToUnit.Items.Add("square foot (intl, common),  ft" & ChrW(178)) : sToUnitText(13) = "ft" & ChrW(178)
        cboToUnit.Items.Add("square foot (survey),  ft" & ChrW(178)) : sToUnitText(14) = "ft" & ChrW(178) & " (survey)"
        cboToUnit.Items.Add("square inch,  in" & ChrW(178)) : sToUnitText(15) = "in" & ChrW(178)
        cboToUnit.Items.Add("square kilometer,  km" & ChrW(178)) : sToUnitText(16) = "km" & ChrW(178)
        cboToUnit.Items.Add("square meter,  m" & ChrW(178)) : sToUnitText(17) = "m" & ChrW(178)
        cboToUnit.Items.Add("square micron,  " & ChrW(181) & "m" & ChrW(178)) : sToUnitText(18) = ChrW(181) & "m" & ChrW(178)
        cboToUnit.Items.Add("square mil,  mil" & ChrW(178)) : sToUnitText(19) = "mil" & ChrW(178)
        cboToUnit.Items.Add("square mile (intl),  mi" & ChrW(178)) : sToUnitText(20) = "mi" & ChrW(178) & " (intl)"
        cboToUnit.Items.Add("square mile (statute or survey),  mi" & ChrW(178)) : sToUnitText(21) = "mi" & ChrW(178) & " (statute)"
        cboToUnit.Items.Add("square millimeter,  mm" & ChrW(178)) : sToUnitText(22) = "mm" & ChrW(178)
        cboToUnit.Items.Add("square yard,  yd" & ChrW(178)) : sToUnitText(23) = "yd" & ChrW(178)
        cboToUnit.Items.Add("township") : sToUnitText(24) = "township"
        cboToUnit.Items.Add("tsubo") : sToUnitText(25) = "tsubo"
        'Create Conversion Factors
        dblConvFact(1) = 0.000247104393046628D
        dblConvFact(2) = 0.01D
        ' Area writes factors up to index 26 for its 26 units. m² at combo index 17 uses
        ' dblConvFact(18) = 1. The barn factor of 1E28 is written in full as a Decimal literal (D
        ' suffix).
        dblConvFact(3) = 10000000000000000000000000000D
        dblConvFact(4) = 1973.52524138999D
        dblConvFact(5) = 1273239544735.16D
        dblConvFact(6) = 1973525241.3899D
        dblConvFact(7) = 1273239.5447352D
        dblConvFact(8) = 1013250000000D
        dblConvFact(9) = 0.0001D
        dblConvFact(10) = 0.617283950617284D
        dblConvFact(11) = 0.01076391041671D
        dblConvFact(12) = 0.000988417572186512D
        dblConvFact(13) = 10000
        dblConvFact(14) = 10.7639104167097D
        ' The international and survey square-foot factors first differ at the sixth significant
        ' digit, 10.7639104167097 against 10.7638673611111, so choosing the wrong entry gives a
        ' small but real difference.
        dblConvFact(15) = 10.7638673611111D
        dblConvFact(16) = 1550.0031000062D
        dblConvFact(17) = 0.000001D
        dblConvFact(18) = 1
        dblConvFact(19) = 1000000000000D
        dblConvFact(20) = 1550003100.0062D
        dblConvFact(21) = 0.000000386102158542446D
        dblConvFact(22) = 0.000000386100614135356D
        dblConvFact(23) = 1000000
        dblConvFact(24) = 1.19599004630108D
        dblConvFact(25) = 0.0000000107250170593154D
        dblConvFact(26) = 0.302498653396995D
    End Sub

    Private Sub Capacitance()
        'Create Unit1       
        cboFromUnit.Items.Add("abafarad") : sFromUnitText(0) = "abafarad"
        cboFromUnit.Items.Add("electromagnetic unit of capacitance,  EMU") : sFromUnitText(1) = "EMU"
        cboFromUnit.Items.Add("electrostatic unit of capacitance,  ESU") : sFromUnitText(2) = "ESU"
        cboFromUnit.Items.Add("farad,  F") : sFromUnitText(3) = "F"
        cboFromUnit.Items.Add("microfarad,  " & ChrW(181) & "F") : sFromUnitText(4) = ChrW(181) & "F"
        cboFromUnit.Items.Add("nanofarad,  nF") : sFromUnitText(5) = "nF"
        cboFromUnit.Items.Add("picofarad,  pF") : sFromUnitText(6) = "pF"
        cboFromUnit.Items.Add("statfarad") : sFromUnitText(7) = "statfarad"
        'Create Unit2
        cboToUnit.Items.Add("abafarad") : sToUnitText(0) = "abafarad"
        cboToUnit.Items.Add("electromagnetic unit of capacitance,  EMU") : sToUnitText(1) = "EMU"
        cboToUnit.Items.Add("electrostatic unit of capacitance,  ESU") : sToUnitText(2) = "ESU"
        cboToUnit.Items.Add("farad,  F") : sToUnitText(3) = "F"
        cboToUnit.Items.Add("microfarad,  " & ChrW(181) & "F") : sToUnitText(4) = ChrW(181) & "F"
        cboToUnit.Items.Add("nanofarad,  nF") : sToUnitText(5) = "nF"
        cboToUnit.Items.Add("picofarad,  pF") : sToUnitText(6) = "pF"
        cboToUnit.Items.Add("statfarad") : sToUnitText(7) = "statfarad"
        'Create Conversion Factors
        dblConvFact(1) = 0.000000001D
        ' Abafarad and EMU share 1E-9, and ESU and statfarad share 898755178736.818, so each of
        ' those pairs converts one-to-one. Farad at index 3 takes dblConvFact(4) = 1.
        dblConvFact(2) = 0.000000001D
        dblConvFact(3) = 898755178736.818D
        dblConvFact(4) = 1
        ' The metric submultiples step by 1000: µF 1E6, nF 1E9, pF 1E12. By these factors, 2 µF
        ' corresponds to 2 × 1E9 / 1E6 = 2000 nF.
        dblConvFact(5) = 1000000
        dblConvFact(6) = 1000000000
        dblConvFact(7) = 1000000000000D
        dblConvFact(8) = 898755178736.818D
    End Sub
End Class

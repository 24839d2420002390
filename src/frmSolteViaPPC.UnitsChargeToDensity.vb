' Fills the "from" and "to" unit combo boxes for one physical quantity (charge, current, linear,
' area or volume density) and loads the matching short labels and conversion factors into arrays
' shared across the form. Each routine appends the same unit list in the same order to both combo
' boxes. It writes each unit's short label at the same zero-based slot as its combo position and
' its factor one slot higher. Factors are given relative to a single base unit per quantity, whose
' factor is 1. Items.Add appends, so both lists must be emptied before a routine runs, or combo
' positions stop matching array slots.
Partial Public Class frmSolteViaPPC
    Inherits System.Windows.Forms.Form

#Region " Windows-Formulardesigner-generierter Code "

#End Region

    '***
    '*** LADUNG, STROMSTAERKE, DICHTE
    '***

    Private Sub Charge()
        '***
        '*** Ladung
        '***

        'Ladung: Einheit hinzufügen
        cboFromUnit.Items.Add("abacoulomb")
        ' Combo position 0 pairs with sFromUnitText(0), and every later Add is followed by the
        ' label for the next slot, so the combo's SelectedIndex can look up the short label
        ' directly.
        sFromUnitText(0) = "abacoulomb"
        cboFromUnit.Items.Add("ampere hour,  A-h")
        ' The short label is not always the full combo text; only the part after the comma is kept
        ' here, and units without an abbreviation reuse their whole name.
        sFromUnitText(1) = "A-h"
        cboFromUnit.Items.Add("coulomb,  C")
        sFromUnitText(2) = "C"
        cboFromUnit.Items.Add("elementary charge,  e")
        sFromUnitText(3) = "e"
        cboFromUnit.Items.Add("faraday")
        sFromUnitText(4) = "faraday"
        cboFromUnit.Items.Add("statcoulomb")
        sFromUnitText(5) = "statcoulomb"

        'Ladung: Einheit hinzufügen
        cboToUnit.Items.Add("abacoulomb")
        ' The "to" list repeats the "from" list in identical order, so one index means the same
        ' unit in both boxes and in both label arrays.
        sToUnitText(0) = "abacoulomb"
        cboToUnit.Items.Add("ampere hour,  A-h")
        sToUnitText(1) = "A-h"
        cboToUnit.Items.Add("coulomb,  C")
        sToUnitText(2) = "C"
        cboToUnit.Items.Add("elementary charge,  e")
        sToUnitText(3) = "e"
        cboToUnit.Items.Add("faraday")
        sToUnitText(4) = "faraday"
        cboToUnit.Items.Add("statcoulomb")
        sToUnitText(5) = "statcoulomb"

        'Ladung: Umrechnungskoeffizienten bestimmen
        'Aber nur einen Wert: es wird in C umgerechnet. Von C oder nach C
        dblConvFact(1) = 0.1D
        ' Factor slots are one-based: the unit at combo position i uses dblConvFact(i + 1). Each
        ' factor is how many of that unit equal one coulomb; one ampere hour is 3600 C, so one
        ' coulomb is 1/3600 ≈ 0.000277778 A-h.
        dblConvFact(2) = 0.00027777777777778D
        ' Slot 3 belongs to coulomb at combo position 2, and its factor of 1 marks it as the base
        ' unit that every other charge factor is measured against.
        dblConvFact(3) = 1D
        ' The D suffix makes each literal a Decimal; this value is far larger than the others, so
        ' mixing it with small factors in one calculation can lose relative precision in the
        ' result.
        dblConvFact(4) = 6241509744511530000D
        dblConvFact(5) = 0.00001036426865204D
        ' Only six factor slots are written here, so any slots above 6 keep whatever an earlier,
        ' larger category stored in them.
        dblConvFact(6) = 2997924580D
    End Sub

    ''' <summary>
    ''' Loads eight current units with the ampere as base; its structure matches the charge routine,
    ''' with the same label-slot and factor-slot offset.
    ''' </summary>
    Private Sub Current()
        '***
        '*** Stromstärke
        '***

        'Stromstärke: Einheit hinzufügen
        cboFromUnit.Items.Add("abampere")
        sFromUnitText(0) = "abampere"
        cboFromUnit.Items.Add("ampere,  A")
        sFromUnitText(1) = "A"
        cboFromUnit.Items.Add("electromagnetic unit of current,  EMU")
        sFromUnitText(2) = "EMU"
        cboFromUnit.Items.Add("electrostatic unit of current,  ESU")
        sFromUnitText(3) = "ESU"
        cboFromUnit.Items.Add("gilbert")
        sFromUnitText(4) = "gilbert"
        cboFromUnit.Items.Add("microampere,  µA")
        sFromUnitText(5) = "µA"
        cboFromUnit.Items.Add("milliampere,  mA")
        sFromUnitText(6) = "mA"
        cboFromUnit.Items.Add("statampere")
        sFromUnitText(7) = "statampere"

        'Stromstärke: Einheit hinzufügen
        cboToUnit.Items.Add("abampere")
        sToUnitText(0) = "abampere"
        cboToUnit.Items.Add("ampere,  A")
        sToUnitText(1) = "A"
        cboToUnit.Items.Add("electromagnetic unit of current,  EMU")
        sToUnitText(2) = "EMU"
        cboToUnit.Items.Add("electrostatic unit of current,  ESU")
        sToUnitText(3) = "ESU"
        cboToUnit.Items.Add("gilbert")
        sToUnitText(4) = "gilbert"
        cboToUnit.Items.Add("microampere,  µA")
        sToUnitText(5) = "µA"
        cboToUnit.Items.Add("milliampere,  mA")
        sToUnitText(6) = "mA"
        cboToUnit.Items.Add("statampere")
        sToUnitText(7) = "statampere"

        'Stromstärke: Umrechnungskoeffizienten bestimmen
        'Aber nur einen Wert: es wird in A umgerechnet. Von A oder nach A
        dblConvFact(1) = 0.1D
        ' Slot 2 belongs to ampere at combo position 1, so its factor is 1 and all other current
        ' factors are relative to one ampere.
        dblConvFact(2) = 1D
        ' EMU (slot 3) carries the same factor as abampere (slot 1), so converting between those
        ' two units leaves the number unchanged.
        dblConvFact(3) = 0.1D
        dblConvFact(4) = 2997924580D
        dblConvFact(5) = 1.25663706143592D
        dblConvFact(6) = 1000000D
        ' Milliampere sits at combo position 6 and uses slot 7; one ampere is 1000 mA, which gives
        ' the factor 1000, and in the same way the factor 1000000 in slot 6 gives microamperes.
        dblConvFact(7) = 1000D
        ' Statampere (slot 8) repeats the ESU factor in slot 4, so those two entries also convert
        ' to each other one-to-one.
        dblConvFact(8) = 2997924580D
    End Sub

    ''' <summary>
    ''' Loads eighteen linear-density units with kilogram per meter as base, filling label slots 0
    ''' to 17 and factor slots 1 to 18.
    ''' </summary>
    Private Sub Density_Linear()
        '***
        '*** Dichte (lineare Dichte)
        '***

        'Dichte: Einheit hinzufügen
        cboFromUnit.Items.Add("gram per centimeter,  g/cm")
        sFromUnitText(0) = "g/cm"
        cboFromUnit.Items.Add("gram per meter,  g/m")
        sFromUnitText(1) = "g/m"
        cboFromUnit.Items.Add("gram per millimeter,  g/mm")
        sFromUnitText(2) = "g/mm"
        cboFromUnit.Items.Add("kilogram per centimeter,  kg/cm")
        sFromUnitText(3) = "kg/cm"
        cboFromUnit.Items.Add("kilogram per meter,  kg/m")
        sFromUnitText(4) = "kg/m"
        cboFromUnit.Items.Add("ounce per foot,  oz/ft")
        sFromUnitText(5) = "oz/ft"
        cboFromUnit.Items.Add("ounce per inch,  oz/in")
        sFromUnitText(6) = "oz/in"
        cboFromUnit.Items.Add("pound per foot,  lb/ft")
        sFromUnitText(7) = "lb/ft"
        cboFromUnit.Items.Add("pound per inch,  lb/in")
        sFromUnitText(8) = "lb/in"
        cboFromUnit.Items.Add("slug per foot,  slug/ft")
        sFromUnitText(9) = "slug/ft"
        cboFromUnit.Items.Add("slug per inch,  slug/in")
        sFromUnitText(10) = "slug/in"
        cboFromUnit.Items.Add("ton (long/UK: 2240 lb) per meter,  t/m")
        ' "t/m" is used as the short label for four different tons (positions 11, 13, 15 and 17),
        ' and "t/yd" for three; the label alone cannot tell these units apart, so code must
        ' identify the unit by its index.
        sFromUnitText(11) = "t/m"
        cboFromUnit.Items.Add("ton (long/UK: 2240 lb) per yard,  t/yd")
        sFromUnitText(12) = "t/yd"
        cboFromUnit.Items.Add("ton (metric) per meter,  t/m")
        sFromUnitText(13) = "t/m"
        cboFromUnit.Items.Add("ton (metric) per yard,  t/yd")
        sFromUnitText(14) = "t/yd"
        cboFromUnit.Items.Add("ton (short/US: 2000 lb) per meter,  t/m")
        sFromUnitText(15) = "t/m"
        cboFromUnit.Items.Add("ton (short/US: 2000 lb) per yard,  t/yd")
        sFromUnitText(16) = "t/yd"
        cboFromUnit.Items.Add("tonne (SI: 1000 kg) per meter, t/m")
        sFromUnitText(17) = "t/m"

        'Dichte: Einheit hinzufügen
        cboToUnit.Items.Add("gram per centimeter,  g/cm")
        sToUnitText(0) = "g/cm"
        cboToUnit.Items.Add("gram per meter,  g/m")
        sToUnitText(1) = "g/m"
        cboToUnit.Items.Add("gram per millimeter,  g/mm")
        sToUnitText(2) = "g/mm"
        cboToUnit.Items.Add("kilogram per centimeter,  kg/cm")
        sToUnitText(3) = "kg/cm"
        cboToUnit.Items.Add("kilogram per meter,  kg/m")
        sToUnitText(4) = "kg/m"
        cboToUnit.Items.Add("ounce per foot,  oz/ft")
        sToUnitText(5) = "oz/ft"
        cboToUnit.Items.Add("ounce per inch,  oz/in")
        sToUnitText(6) = "oz/in"
        cboToUnit.Items.Add("pound per foot,  lb/ft")
        sToUnitText(7) = "lb/ft"
        cboToUnit.Items.Add("pound per inch,  lb/in")
        sToUnitText(8) = "lb/in"
        cboToUnit.Items.Add("slug per foot,  slug/ft")
        sToUnitText(9) = "slug/ft"
        cboToUnit.Items.Add("slug per inch,  slug/in")
        sToUnitText(10) = "slug/in"
        cboToUnit.Items.Add("ton (long/UK: 2240 lb) per meter,  t/m")
        sToUnitText(11) = "t/m"
        cboToUnit.Items.Add("ton (long/UK: 2240 lb) per yard,  t/yd")
        sToUnitText(12) = "t/yd"
        cboToUnit.Items.Add("ton (metric) per meter,  t/m")
        sToUnitText(13) = "t/m"
        cboToUnit.Items.Add("ton (metric) per yard,  t/yd")
        sToUnitText(14) = "t/yd"
        cboToUnit.Items.Add("ton (short/US: 2000 lb) per meter,  t/m")
        sToUnitText(15) = "t/m"
        cboToUnit.Items.Add("ton (short/US: 2000 lb) per yard,  t/yd")
        sToUnitText(16) = "t/yd"
        cboToUnit.Items.Add("tonne (SI: 1000 kg) per meter, t/m")
        sToUnitText(17) = "t/m"

        'Dichte: Umrechnungskoeffizienten bestimmen
        'Aber nur einen Wert: es wird in kg/m umrechnet. Von kg/m oder nach kg/m
        dblConvFact(1) = 10D
        ' Worked values: 1 kg/m is 1000 g over 100 cm, giving 10 g/cm in slot 1, and 1000 g over 1
        ' m, giving 1000 g/m here in slot 2.
        dblConvFact(2) = 1000D
        ' Gram per millimeter (slot 3) is 1000 g over 1000 mm, so its factor of 1 equals the base
        ' even though it is a different unit.
        dblConvFact(3) = 1D
        dblConvFact(4) = 0.01D
        ' Slot 5 is kilogram per meter at combo position 4, the base of this category.
        dblConvFact(5) = 1D
        dblConvFact(6) = 10.7515036022321D
        ' Pound-based factors are derived from the imperial lengths and masses and are kept to
        ' many decimals, so they are not round numbers like the metric ones.
        dblConvFact(7) = 0.895958633519342D
        dblConvFact(8) = 0.671968975139509D
        dblConvFact(9) = 0.055997414594959D
        dblConvFact(10) = 0.0208854342331502D
        dblConvFact(11) = 0.00174045285276251D
        dblConvFact(12) = 0.000984206527611061D
        dblConvFact(13) = 0.000899958448847552D
        ' Metric ton per meter (slot 14) and tonne per meter (slot 18) both use 0.001, since 1
        ' kg/m is a thousandth of 1000 kg/m.
        dblConvFact(14) = 0.001D
        dblConvFact(15) = 0.000914399999999998D
        dblConvFact(16) = 0.00110231131092439D
        dblConvFact(17) = 0.00100795346270926D
        dblConvFact(18) = 0.001D
    End Sub

    ''' <summary>
    ''' Loads eighteen area-density units with kilogram per square meter as base; it keeps the same
    ''' order as the linear routine, so each index refers to the matching mass unit per squared
    ''' length.
    ''' </summary>
    Private Sub Density_Area()
        '***
        '*** Dichte (Flächendichte)
        '***

        'Dichte: Einheit hinzufügen
        cboFromUnit.Items.Add("gram per square centimeter,  g/cm²")
        sFromUnitText(0) = "g/cm²"
        cboFromUnit.Items.Add("gram per square meter,  g/m²")
        sFromUnitText(1) = "g/m²"
        cboFromUnit.Items.Add("gram per square millimeter,  g/mm²")
        sFromUnitText(2) = "g/mm²"
        cboFromUnit.Items.Add("kilogram per square centimeter,  kg/cm²")
        sFromUnitText(3) = "kg/cm²"
        cboFromUnit.Items.Add("kilogram per square meter,  kg/m²")
        sFromUnitText(4) = "kg/m²"
        cboFromUnit.Items.Add("ounce per square foot,  oz/ft²")
        sFromUnitText(5) = "oz/ft²"
        cboFromUnit.Items.Add("ounce per square inch,  oz/in²")
        sFromUnitText(6) = "oz/in²"
        cboFromUnit.Items.Add("pound per square foot,  lb/ft²")
        sFromUnitText(7) = "lb/ft²"
        cboFromUnit.Items.Add("pound per square inch,  lb/in²")
        sFromUnitText(8) = "lb/in²"
        cboFromUnit.Items.Add("slug per square foot,  slug/ft²")
        sFromUnitText(9) = "slug/ft²"
        cboFromUnit.Items.Add("slug per square inch,  slug/in²")
        sFromUnitText(10) = "slug/in²"
        cboFromUnit.Items.Add("ton (long/UK: 2240 lb) per square meter,  t/m²")
        sFromUnitText(11) = "t/m²"
        cboFromUnit.Items.Add("ton (long/UK: 2240 lb) per square yard,  t/yd²")
        sFromUnitText(12) = "t/yd²"
        cboFromUnit.Items.Add("ton (metric) per square meter,  t/m²")
        sFromUnitText(13) = "t/m²"
        cboFromUnit.Items.Add("ton (metric) per square yard,  t/yd²")
        sFromUnitText(14) = "t/yd²"
        cboFromUnit.Items.Add("ton (short/US: 2000 lb) per square meter,  t/m²")
        sFromUnitText(15) = "t/m²"
        cboFromUnit.Items.Add("ton (short/US: 2000 lb) per square yard,  t/yd²")
        sFromUnitText(16) = "t/yd²"
        cboFromUnit.Items.Add("tonne (SI: 1000 kg) per square meter, t/m²")
        sFromUnitText(17) = "t/m²"

        'Dichte: Einheit hinzufügen
        cboToUnit.Items.Add("gram per square centimeter,  g/cm²")
        sToUnitText(0) = "g/cm²"
        cboToUnit.Items.Add("gram per square meter,  g/m²")
        sToUnitText(1) = "g/m²"
        cboToUnit.Items.Add("gram per square millimeter,  g/mm²")
        sToUnitText(2) = "g/mm²"
        cboToUnit.Items.Add("kilogram per square centimeter,  kg/cm²")
        sToUnitText(3) = "kg/cm²"
        cboToUnit.Items.Add("kilogram per square meter,  kg/m²")
        sToUnitText(4) = "kg/m²"
        cboToUnit.Items.Add("ounce per square foot,  oz/ft²")
        sToUnitText(5) = "oz/ft²"
        cboToUnit.Items.Add("ounce per square inch,  oz/in²")
        sToUnitText(6) = "oz/in²"
        cboToUnit.Items.Add("pound per square foot,  lb/ft²")
        sToUnitText(7) = "lb/ft²"
        cboToUnit.Items.Add("pound per square inch,  lb/in²")
        sToUnitText(8) = "lb/in²"
        cboToUnit.Items.Add("slug per square foot,  slug/ft²")
        sToUnitText(9) = "slug/ft²"
        cboToUnit.Items.Add("slug per square inch,  slug/in²")
        sToUnitText(10) = "slug/in²"
        cboToUnit.Items.Add("ton (long/UK: 2240 lb) per square meter,  t/m²")
        sToUnitText(11) = "t/m²"
        cboToUnit.Items.Add("ton (long/UK: 2240 lb) per square yard,  t/yd²")
        sToUnitText(12) = "t/yd²"
        cboToUnit.Items.Add("ton (metric) per square meter,  t/m²")
        sToUnitText(13) = "t/m²"
        cboToUnit.Items.Add("ton (metric) per square yard,  t/yd²")
        sToUnitText(14) = "t/yd²"
        cboToUnit.Items.Add("ton (short/US: 2000 lb) per square meter,  t/m²")
        sToUnitText(15) = "t/m²"
        cboToUnit.Items.Add("ton (short/US: 2000 lb) per square yard,  t/yd²")
        sToUnitText(16) = "t/yd²"
        cboToUnit.Items.Add("tonne (SI: 1000 kg) per square meter, t/m²")
        sToUnitText(17) = "t/m²"

        'Dichte: Umrechnungskoeffizienten bestimmen
        'Aber nur einen Wert: es wird in kg/m² umrechnet. Von kg/m² oder nach kg/m²
        dblConvFact(1) = 0.1D
        ' Worked values: 1 kg/m² is 1000 g over 10000 cm², giving 0.1 g/cm² in slot 1, and 1000 g
        ' per m², giving 1000 here in slot 2.
        dblConvFact(2) = 1000D
        ' Gram per square millimeter: 1000 g over 1000000 mm² gives 0.001; kilogram per square
        ' centimeter in slot 4 gives 1 kg over 10000 cm², which is 0.0001.
        dblConvFact(3) = 0.001D
        dblConvFact(4) = 0.0001D
        ' Slot 5, kilogram per square meter at combo position 4, is the base with factor 1.
        dblConvFact(5) = 1D
        dblConvFact(6) = 3.27705829796035D
        dblConvFact(7) = 0.0227573492913913D
        dblConvFact(8) = 0.204816143622523D
        dblConvFact(9) = 0.00142233433071196D
        dblConvFact(10) = 0.00636588035426418D
        dblConvFact(11) = 0.0000442075024601678D
        ' The long-ton and short-ton per-square-yard factors in slots 12 and 16 have the same
        ' values as the per-yard factors in the linear routine.
        dblConvFact(12) = 0.000984206527611061D
        dblConvFact(13) = 0.0008229220056262D
        ' Metric ton and tonne per square meter (slots 14 and 18) both use 0.001, the same as in
        ' the linear routine.
        dblConvFact(14) = 0.001D
        dblConvFact(15) = 0.000836127359999997D
        dblConvFact(16) = 0.00110231131092439D
        dblConvFact(17) = 0.000921672646301346D
        dblConvFact(18) = 0.001D
    End Sub

    ''' <summary>
    ''' Loads twenty-four volume-density units with kilogram per cubic meter as base. This is the
    ''' largest list here, so the label arrays need at least 24 slots and the factor array at least
    ''' 25.
    ''' </summary>
    Private Sub Density_Volume()
        '***
        '*** Dichte (Volumendichte)
        '***

        'Dichte: Einheit hinzufügen
        cboFromUnit.Items.Add("gram per cubic centimeter,  g/cm³")
        sFromUnitText(0) = "g/cm³"
        cboFromUnit.Items.Add("gram per cubic meter,  g/m³")
        sFromUnitText(1) = "g/m³"
        cboFromUnit.Items.Add("gram per cubic millimeter,  g/mm³")
        sFromUnitText(2) = "g/mm³"
        cboFromUnit.Items.Add("kilogram per cubic meter,  kg/m³")
        sFromUnitText(3) = "kg/m³"
        cboFromUnit.Items.Add("kilogram per liter,  kg/l")
        sFromUnitText(4) = "kg/l"
        cboFromUnit.Items.Add("ounce per cubic foot,  oz/ft³")
        sFromUnitText(5) = "oz/ft³"
        cboFromUnit.Items.Add("ounce per cubic inch,  oz/in³")
        sFromUnitText(6) = "oz/in³"
        cboFromUnit.Items.Add("pound per cubic foot,  lb/ft³")
        sFromUnitText(7) = "lb/ft³"
        cboFromUnit.Items.Add("pound per cubic inch,  lb/in³")
        sFromUnitText(8) = "lb/in³"
        cboFromUnit.Items.Add("pound per gallon (UK),  lb/gal")
        ' Unlike the duplicated ton labels, the two gallon entries get distinct short labels
        ' ("(UK)" and "(US)"), although their combo text ends in the same "lb/gal".
        sFromUnitText(9) = "lb/gal (UK)"
        cboFromUnit.Items.Add("pound per gallon (US),  lb/gal")
        sFromUnitText(10) = "lb/gal (US)"
        cboFromUnit.Items.Add("slug per cubic foot,  slug/ft³")
        sFromUnitText(11) = "slug/ft³"
        cboFromUnit.Items.Add("slug per cubic inch,  slug/in³")
        sFromUnitText(12) = "slug/in³"
        cboFromUnit.Items.Add("specific gravity (air, 0°C)")
        ' The specific-gravity entries have no abbreviation in their combo text, so their short
        ' labels are written out with the reference medium and temperature.
        sFromUnitText(13) = "sp gr air 0°C"
        cboFromUnit.Items.Add("specific gravity (air, 15°C)")
        sFromUnitText(14) = "sp gr air 15°C"
        cboFromUnit.Items.Add("specific gravity (water, 4°C)")
        sFromUnitText(15) = "sp gr 4°C"
        cboFromUnit.Items.Add("specific gravity (water, 60°F)")
        sFromUnitText(16) = "sp gr 60°F"
        cboFromUnit.Items.Add("ton (long/UK: 2240 lb) per cubic meter,  t/m³")
        sFromUnitText(17) = "t/m³"
        cboFromUnit.Items.Add("ton (long/UK: 2240 lb) per cubic yard,  t/yd³")
        sFromUnitText(18) = "t/yd³"
        cboFromUnit.Items.Add("ton (metric) per cubic meter,  t/m³")
        sFromUnitText(19) = "t/m³"
        cboFromUnit.Items.Add("ton (metric) per cubic yard,  t/yd³")
        sFromUnitText(20) = "t/yd³"
        cboFromUnit.Items.Add("ton (short/US: 2000 lb) per cubic meter,  t/m³")
        sFromUnitText(21) = "t/m³"
        cboFromUnit.Items.Add("ton (short/US: 2000 lb) per cubic yard,  t/yd³")
        sFromUnitText(22) = "t/yd³"
        cboFromUnit.Items.Add("tonne (SI: 1000 kg) per cubic meter, t/m³")
        sFromUnitText(23) = "t/m³"

        'Dichte: Einheit hinzufügen
        cboToUnit.Items.Add("gram per cubic centimeter,  g/cm³")
        sToUnitText(0) = "g/cm³"
        cboToUnit.Items.Add("gram per cubic meter,  g/m³")
        sToUnitText(1) = "g/m³"
        cboToUnit.Items.Add("gram per cubic millimeter,  g/mm³")
        sToUnitText(2) = "g/mm³"
        cboToUnit.Items.Add("kilogram per cubic meter,  kg/m³")
        sToUnitText(3) = "kg/m³"
        cboToUnit.Items.Add("kilogram per liter,  kg/l")
        sToUnitText(4) = "kg/l"
        cboToUnit.Items.Add("ounce per cubic foot,  oz/ft³")
        sToUnitText(5) = "oz/ft³"
        cboToUnit.Items.Add("ounce per cubic inch,  oz/in³")
        sToUnitText(6) = "oz/in³"
        cboToUnit.Items.Add("pound per cubic foot,  lb/ft³")
        sToUnitText(7) = "lb/ft³"
        cboToUnit.Items.Add("pound per cubic inch,  lb/in³")
        sToUnitText(8) = "lb/in³"
        cboToUnit.Items.Add("pound per gallon (UK),  lb/gal")
        sToUnitText(9) = "lb/gal (UK)"
        cboToUnit.Items.Add("pound per gallon (US),  lb/gal")
        sToUnitText(10) = "lb/gal (US)"
        cboToUnit.Items.Add("slug per cubic foot,  slug/ft³")
        sToUnitText(11) = "slug/ft³"
        cboToUnit.Items.Add("slug per cubic inch,  slug/in³")
        sToUnitText(12) = "slug/in³"
        cboToUnit.Items.Add("specific gravity (air, 0°C)")
        sToUnitText(13) = "sp gr air 0°C"
        cboToUnit.Items.Add("specific gravity (air, 15°C)")
        sToUnitText(14) = "sp gr air 15°C"
        cboToUnit.Items.Add("specific gravity (water, 4°C)")
        sToUnitText(15) = "sp gr 4°C"
        cboToUnit.Items.Add("specific gravity (water, 60°F)")
        sToUnitText(16) = "sp gr 60°F"
        cboToUnit.Items.Add("ton (long/UK: 2240 lb) per cubic meter,  t/m³")
        sToUnitText(17) = "t/m³"
        cboToUnit.Items.Add("ton (long/UK: 2240 lb) per cubic yard,  t/yd³")
        sToUnitText(18) = "t/yd³"
        cboToUnit.Items.Add("ton (metric) per cubic meter,  t/m³")
        sToUnitText(19) = "t/m³"
        cboToUnit.Items.Add("ton (metric) per cubic yard,  t/yd³")
        sToUnitText(20) = "t/yd³"
        cboToUnit.Items.Add("ton (short/US: 2000 lb) per cubic meter,  t/m³")
        sToUnitText(21) = "t/m³"
        cboToUnit.Items.Add("ton (short/US: 2000 lb) per cubic yard,  t/yd³")
        sToUnitText(22) = "t/yd³"
        cboToUnit.Items.Add("tonne (SI: 1000 kg) per cubic meter, t/m³")
        sToUnitText(23) = "t/m³"

        'Dichte: Umrechnungskoeffizienten bestimmen
        'Aber nur einen Wert: es wird in kg/m³ umrechnet. Von kg/m³ oder nach kg/m³
        dblConvFact(1) = 0.001D
        ' Worked values: 1 kg/m³ is 1000 g over 1000000 cm³, giving 0.001 g/cm³ in slot 1, and
        ' 1000 g per m³, giving 1000 here in slot 2.
        dblConvFact(2) = 1000D
        ' Gram per cubic millimeter: 1000 g over 10⁹ mm³ gives 0.000001.
        dblConvFact(3) = 0.000001D
        ' Slot 4 belongs to kilogram per cubic meter at combo position 3, the base. This differs
        ' from the linear and area routines, where the base is at position 4.
        dblConvFact(4) = 1D
        ' One cubic meter is 1000 liters, so 1 kg/m³ is 0.001 kg/l.
        dblConvFact(5) = 0.001D
        dblConvFact(6) = 0.998847369218317D
        dblConvFact(7) = 0.000578036672001339D
        dblConvFact(8) = 0.0624279605761446D
        dblConvFact(9) = 0.0000361272920000837D
        dblConvFact(10) = 0.0100224128549605D
        dblConvFact(11) = 0.00834540445201933D
        dblConvFact(12) = 0.00194032033197972D
        dblConvFact(13) = 0.00000112287056248826D
        dblConvFact(14) = 0.773993808049536D
        dblConvFact(15) = 0.81366965D
        ' Specific gravity relative to water at 4°C (slot 16) has the same factor as g/cm³ in slot
        ' 1, so those two entries convert one-to-one.
        dblConvFact(16) = 0.001D
        dblConvFact(17) = 0.001001D
        dblConvFact(18) = 0.000984206527611061D
        dblConvFact(19) = 0.0007524798819446D
        ' Metric ton per cubic meter (slot 20) and tonne per cubic meter (slot 24) both use 0.001.
        dblConvFact(20) = 0.001D
        dblConvFact(21) = 0.000764554857983995D
        dblConvFact(22) = 0.00110231131092439D
        dblConvFact(23) = 0.000842777467777952D
        ' Slot 24 is the highest factor slot any routine here writes.
        dblConvFact(24) = 0.001D
    End Sub

End Class

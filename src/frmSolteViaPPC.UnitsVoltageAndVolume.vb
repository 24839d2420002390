Partial Public Class frmSolteViaPPC
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

#Region " Conversion Code "

#Region "Units"

#Region "Voltage"

    ''' <summary>
    ''' Fills both unit lists and the factor table for voltage. Items.Add appends to the list, so
    ''' both combo boxes must be cleared first. Otherwise list positions stop matching the array
    ''' indexes.
    ''' </summary>
    Private Sub Voltage()

        ' List position n pairs with text slot n but with factor slot n + 1, because the factor
        ' table is filled from slot 1 and slot 0 is not set here. Millivolt, for instance, is list
        ' item 4, text slot 4 and factor slot 5, which holds 1000.
        cboFromUnit.Items.Add("abvolt")
        sFromUnitText(0) = "abvolt"

        cboFromUnit.Items.Add("electromagnetic unit of electric potential,  EMU")
        sFromUnitText(1) = "EMU"

        cboFromUnit.Items.Add("electrostatic unit of electric potential,  ESU")
        sFromUnitText(2) = "ESU"

        cboFromUnit.Items.Add("microvolt,  µV")
        sFromUnitText(3) = "µV"

        cboFromUnit.Items.Add("millivolt,  mV")
        sFromUnitText(4) = "mV"

        cboFromUnit.Items.Add("nanovolt,  nV")
        sFromUnitText(5) = "nV"

        cboFromUnit.Items.Add("picovolt,  pV")
        sFromUnitText(6) = "pV"

        cboFromUnit.Items.Add("statvolt")
        sFromUnitText(7) = "statvolt"

        cboFromUnit.Items.Add("volt,  V")
        sFromUnitText(8) = "V"


        ' The To list repeats the From list item for item, so one position names the same unit in
        ' both lists and maps to the same factor slot. An entry added to one list must be added to
        ' the other at the same place.
        cboToUnit.Items.Add("abvolt")
        sToUnitText(0) = "abvolt"

        cboToUnit.Items.Add("electromagnetic unit of electric potential,  EMU")
        sToUnitText(1) = "EMU"

        cboToUnit.Items.Add("electrostatic unit of electric potential,  ESU")
        sToUnitText(2) = "ESU"

        cboToUnit.Items.Add("microvolt,  µV")
        sToUnitText(3) = "µV"

        cboToUnit.Items.Add("millivolt,  mV")
        sToUnitText(4) = "mV"

        cboToUnit.Items.Add("nanovolt,  nV")
        sToUnitText(5) = "nV"

        cboToUnit.Items.Add("picovolt,  pV")
        sToUnitText(6) = "pV"

        cboToUnit.Items.Add("statvolt")
        sToUnitText(7) = "statvolt"

        cboToUnit.Items.Add("volt,  V")
        sToUnitText(8) = "V"

        ' Each factor is how many of that unit make one volt, which is why volt at slot 9 is 1. A
        ' conversion is then the ratio of two factors. For example, 5 mV to µV is 5 × 1000000 /
        ' 1000 = 5000.
        dblConvFact(1) = 100000000
        ' The EMU of potential is the abvolt, so it shares the abvolt factor.
        dblConvFact(2) = 100000000
        ' The ESU of potential is the statvolt, so this value must stay equal to slot 8.
        dblConvFact(3) = 0.00333564095198152D
        ' The SI submultiples are plain powers of ten per volt: µV 10^6, mV 10^3, nV 10^9 and pV
        ' 10^12. Under the ratio rule, 2 µV in nV is 2 × 1000000000 / 1000000 = 2000.
        dblConvFact(4) = 1000000
        dblConvFact(5) = 1000
        dblConvFact(6) = 1000000000
        dblConvFact(7) = 1000000000000
        ' The inverse of this factor is 299.792458, the volts in one statvolt, so 1 statvolt gives
        ' 1 × 1 / 0.00333564095198152 ≈ 299.79 V.
        dblConvFact(8) = 0.00333564095198152D
        dblConvFact(9) = 1

    End Sub

#End Region

#Region "Volume"

    ''' <summary>
    ''' Fills both lists and the factor table for volume under the same rules as Voltage. Clear the
    ''' lists first, set 42 texts at 0 to 41, and put the factors in slots 1 to 42.
    ''' </summary>
    Private Sub Volume()
        ' Unlike the spoon entries, variants that share a symbol here get a qualifier in their
        ' short text, such as bbl (oil), bbl (US) and bbl (UK), so the shown text still tells them
        ' apart.
        cboFromUnit.Items.Add("acre foot,  a-ft")
        sFromUnitText(0) = "a-ft"

        cboFromUnit.Items.Add("barrel (oil),  bbl")
        sFromUnitText(1) = "bbl (oil)"

        cboFromUnit.Items.Add("barrel (US),  bbl")
        sFromUnitText(2) = "bbl (US)"

        cboFromUnit.Items.Add("barrel (UK),  bbl")
        sFromUnitText(3) = "bbl (UK)"

        cboFromUnit.Items.Add("board foot,  bd-ft")
        sFromUnitText(4) = "bd-ft"

        cboFromUnit.Items.Add("bushel (UK),  bsh")
        sFromUnitText(5) = "bsh (UK)"

        cboFromUnit.Items.Add("bushel (US),  bsh")
        sFromUnitText(6) = "bsh (US)"

        cboFromUnit.Items.Add("ceniliter,  cl")
        sFromUnitText(7) = "cl"

        cboFromUnit.Items.Add("cubic centimeter,  cm³")
        sFromUnitText(8) = "cm³"

        cboFromUnit.Items.Add("cubic foot,  ft³")
        sFromUnitText(9) = "ft³"

        cboFromUnit.Items.Add("cubic inch,  in³")
        sFromUnitText(10) = "in³"

        cboFromUnit.Items.Add("cubic meter,  m³")
        sFromUnitText(11) = "m³"

        cboFromUnit.Items.Add("cubic millimeter,  mm³")
        sFromUnitText(12) = "mm³"

        cboFromUnit.Items.Add("cubic yard,  yd³")
        sFromUnitText(13) = "yd³"

        cboFromUnit.Items.Add("cup,  c")
        sFromUnitText(14) = "c"

        cboFromUnit.Items.Add("fluid dram (UK),  fl dr")
        sFromUnitText(15) = "fl dr (UK)"

        cboFromUnit.Items.Add("fluid dram (US),  fl dr")
        sFromUnitText(16) = "fl dr (US)"

        cboFromUnit.Items.Add("fluid ounce (UK),  fl oz")
        sFromUnitText(17) = "fl oz (UK)"

        cboFromUnit.Items.Add("fluid ounce (US),  fl oz")
        sFromUnitText(18) = "fl oz (US)"

        cboFromUnit.Items.Add("gallon (UK),  gal")
        sFromUnitText(19) = "gal (UK)"

        cboFromUnit.Items.Add("gallon, dry (US),  gal dry")
        sFromUnitText(20) = "gal dry (US)"

        cboFromUnit.Items.Add("gallon, liquid (US),  gal")
        sFromUnitText(21) = "gal (US)"

        cboFromUnit.Items.Add("gill (UK),  gi")
        sFromUnitText(22) = "gi (UK)"

        cboFromUnit.Items.Add("gill (US),  gi")
        sFromUnitText(23) = "gi (US)"

        cboFromUnit.Items.Add("liter,  l")
        sFromUnitText(24) = "l"

        cboFromUnit.Items.Add("microliter,  µl")
        sFromUnitText(25) = "µl"

        cboFromUnit.Items.Add("milliliter,  ml")
        sFromUnitText(26) = "ml"

        cboFromUnit.Items.Add("peck (UK),  pk")
        sFromUnitText(27) = "pk (UK)"

        cboFromUnit.Items.Add("peck (US),  pk")
        sFromUnitText(28) = "pk (US)"

        cboFromUnit.Items.Add("pint (UK),  pt")
        sFromUnitText(29) = "pt (UK)"

        cboFromUnit.Items.Add("pint dry (US),  pt")
        sFromUnitText(30) = "pt dry (US)"

        cboFromUnit.Items.Add("pint liquid (US),  pt")
        sFromUnitText(31) = "pt (US)"

        cboFromUnit.Items.Add("quart (UK),  qt")
        sFromUnitText(32) = "qt (UK)"

        cboFromUnit.Items.Add("quart dry (US),  qt")
        sFromUnitText(33) = "qt dry (US)"

        cboFromUnit.Items.Add("quart liquid (US),  qt")
        sFromUnitText(34) = "qt (US)"

        cboFromUnit.Items.Add("stere")
        sFromUnitText(35) = "stere"

        ' The three tablespoons share the short text tbsp, and likewise the three teaspoons share
        ' tsp. Only the list position and the factor tell them apart.
        cboFromUnit.Items.Add("tablespoon (intl),  tbsp")
        sFromUnitText(36) = "tbsp"

        cboFromUnit.Items.Add("tablespoon (UK),  tbsp")
        sFromUnitText(37) = "tbsp"

        cboFromUnit.Items.Add("tablespoon (US),  tbsp")
        sFromUnitText(38) = "tbsp"

        cboFromUnit.Items.Add("teaspoon (intl),  tsp")
        sFromUnitText(39) = "tsp"

        cboFromUnit.Items.Add("teaspoon (UK),  tsp")
        sFromUnitText(40) = "tsp"

        cboFromUnit.Items.Add("teaspoon (US),  tsp")
        sFromUnitText(41) = "tsp"


        ' This follows the same order as the From list above, since both index the one dblConvFact
        ' table with the same one-slot offset.
        cboToUnit.Items.Add("acre foot,  a-ft")
        sToUnitText(0) = "a-ft"

        cboToUnit.Items.Add("barrel (oil),  bbl")
        sToUnitText(1) = "bbl (oil)"

        cboToUnit.Items.Add("barrel (US),  bbl")
        sToUnitText(2) = "bbl (US)"

        cboToUnit.Items.Add("barrel (UK),  bbl")
        sToUnitText(3) = "bbl (UK)"

        cboToUnit.Items.Add("board foot,  bd-ft")
        sToUnitText(4) = "bd-ft"

        cboToUnit.Items.Add("bushel (UK),  bsh")
        sToUnitText(5) = "bsh (UK)"

        cboToUnit.Items.Add("bushel (US),  bsh")
        sToUnitText(6) = "bsh (US)"

        cboToUnit.Items.Add("ceniliter,  cl")
        sToUnitText(7) = "cl"

        cboToUnit.Items.Add("cubic centimeter,  cm³")
        sToUnitText(8) = "cm³"

        cboToUnit.Items.Add("cubic foot,  ft³")
        sToUnitText(9) = "ft³"

        cboToUnit.Items.Add("cubic inch,  in³")
        sToUnitText(10) = "in³"

        cboToUnit.Items.Add("cubic meter,  m³")
        sToUnitText(11) = "m³"

        cboToUnit.Items.Add("cubic millimeter,  mm³")
        sToUnitText(12) = "mm³"

        cboToUnit.Items.Add("cubic yard,  yd³")
        sToUnitText(13) = "yd³"

        cboToUnit.Items.Add("cup,  c")
        sToUnitText(14) = "c"

        cboToUnit.Items.Add("fluid dram (UK),  fl dr")
        sToUnitText(15) = "fl dr (UK)"

        cboToUnit.Items.Add("fluid dram (US),  fl dr")
        sToUnitText(16) = "fl dr (US)"

        cboToUnit.Items.Add("fluid ounce (UK),  fl oz")
        sToUnitText(17) = "fl oz (UK)"

        cboToUnit.Items.Add("fluid ounce (US),  fl oz")
        sToUnitText(18) = "fl oz (US)"

        cboToUnit.Items.Add("gallon (UK),  gal")
        sToUnitText(19) = "gal (UK)"

        cboToUnit.Items.Add("gallon, dry (US),  gal dry")
        sToUnitText(20) = "gal dry (US)"

        cboToUnit.Items.Add("gallon, liquid (US),  gal")
        sToUnitText(21) = "gal (US)"

        cboToUnit.Items.Add("gill (UK),  gi")
        sToUnitText(22) = "gi (UK)"

        cboToUnit.Items.Add("gill (US),  gi")
        sToUnitText(23) = "gi (US)"

        cboToUnit.Items.Add("liter,  l")
        sToUnitText(24) = "l"

        cboToUnit.Items.Add("microliter,  µl")
        sToUnitText(25) = "µl"

        cboToUnit.Items.Add("milliliter,  ml")
        sToUnitText(26) = "ml"

        cboToUnit.Items.Add("peck (UK),  pk")
        sToUnitText(27) = "pk (UK)"

        cboToUnit.Items.Add("peck (US),  pk")
        sToUnitText(28) = "pk (US)"

        cboToUnit.Items.Add("pint (UK),  pt")
        sToUnitText(29) = "pt (UK)"

        cboToUnit.Items.Add("pint dry (US),  pt")
        sToUnitText(30) = "pt dry (US)"

        cboToUnit.Items.Add("pint liquid (US),  pt")
        sToUnitText(31) = "pt (US)"

        cboToUnit.Items.Add("quart (UK),  qt")
        sToUnitText(32) = "qt (UK)"

        cboToUnit.Items.Add("quart dry (US),  qt")
        sToUnitText(33) = "qt dry (US)"

        cboToUnit.Items.Add("quart liquid (US),  qt")
        sToUnitText(34) = "qt (US)"

        cboToUnit.Items.Add("stere")
        sToUnitText(35) = "stere"

        cboToUnit.Items.Add("tablespoon (intl),  tbsp")
        sToUnitText(36) = "tbsp"

        cboToUnit.Items.Add("tablespoon (UK),  tbsp")
        sToUnitText(37) = "tbsp"

        cboToUnit.Items.Add("tablespoon (US),  tbsp")
        sToUnitText(38) = "tbsp"

        cboToUnit.Items.Add("teaspoon (intl),  tsp")
        sToUnitText(39) = "tsp"

        cboToUnit.Items.Add("teaspoon (UK),  tsp")
        sToUnitText(40) = "tsp"

        cboToUnit.Items.Add("teaspoon (US),  tsp")
        sToUnitText(41) = "tsp"

        'add teaspoons (fixed) 20070307

        dblConvFact(1) = 0.00081070995094038D
        ' The barrels derive from gallons: 264.172052358148 US gallons / 42 = 6.2898 for oil and /
        ' 31.5 = 8.3864 for US, while 219.969248299088 UK gallons / 36 = 6.1103 for UK.
        dblConvFact(2) = 6.2898107704321D
        dblConvFact(3) = 8.38641436057614D
        dblConvFact(4) = 6.11025689719688D
        dblConvFact(5) = 423.776000657863D
        ' A bushel is four pecks of its own system: 109.984399276787 / 4 = 27.496 for UK and
        ' 113.510373033607 / 4 = 28.378 for US.
        dblConvFact(6) = 27.496156037386D
        dblConvFact(7) = 28.3775932584017D
        ' A centiliter is 10 ml, so its factor is a tenth of the milliliter's. The cm³ factor
        ' equals the milliliter's in slot 27, so 1 cm³ converts to exactly 1 ml.
        dblConvFact(8) = 100000
        dblConvFact(9) = 1000000
        ' Several factors follow from the cubic foot: in³ is 35.3146667214886 × 1728 = 61023.744,
        ' yd³ is 35.3146667214886 / 27 = 1.30795, board foot is × 12 = 423.776 and acre-foot is /
        ' 43560 = 0.00081071.
        dblConvFact(10) = 35.3146667214886D
        dblConvFact(11) = 61023.7440947323D
        ' Cubic meter is the base, and each factor counts units per cubic meter. Liter at slot 25
        ' is 1000 and milliliter at slot 27 is 1000000, so 2 l is 2 × 1000000 / 1000 = 2000 ml.
        dblConvFact(12) = 1
        ' Cubic millimeter and microliter (slot 26) share 1000000000, so the two convert one to
        ' one.
        dblConvFact(13) = 1000000000
        ' The cup factor is twice the US liquid pint in slot 32: 2 × 2113.37641886519 = 4226.7528.
        dblConvFact(14) = 1.30795061931439D
        ' Fluid drams are eight to the fluid ounce of the same system: 35195.079727854 × 8 =
        ' 281560.64 for UK and 33814.022701843 × 8 = 270512.18 for US.
        dblConvFact(15) = 4226.75283773037D
        dblConvFact(16) = 281560.637822832D
        ' Fluid ounces follow the gallons: 160 per UK gallon (219.969248299088 × 160 = 35195.08)
        ' and 128 per US liquid gallon (264.172052358148 × 128 = 33814.02).
        dblConvFact(17) = 270512.181614744D
        dblConvFact(18) = 35195.079727854D
        dblConvFact(19) = 33814.022701843D
        ' The three gallons are distinct sizes at 219.97 UK, 227.02 dry US and 264.17 liquid US
        ' per cubic meter, so 1 UK gallon is about 264.17 / 219.97 ≈ 1.201 US liquid gallons.
        dblConvFact(20) = 219.969248299088D
        dblConvFact(21) = 227.020746067214D
        dblConvFact(22) = 264.172052358148D
        ' Gills are four to the pint: 1759.7539863927 × 4 = 7039.016 for UK and 2113.37641886519 ×
        ' 4 = 8453.506 for US.
        dblConvFact(23) = 7039.01594557081D
        dblConvFact(24) = 8453.50567546075D
        dblConvFact(25) = 1000
        dblConvFact(26) = 1000000000
        dblConvFact(27) = 1000000
        ' Pecks are half a gallon: 219.969248299088 / 2 = 109.98 for UK, and the dry US gallon
        ' gives 227.020746067214 / 2 = 113.51 for US.
        dblConvFact(28) = 109.984399276787D
        dblConvFact(29) = 113.510373033607D
        ' Pints are eight per gallon of the same system: UK 219.969248299088 × 8 = 1759.75, dry US
        ' 227.020746067214 × 8 = 1816.17 and liquid US 264.172052358148 × 8 = 2113.38. Each quart
        ' factor is half its pint.
        dblConvFact(30) = 1759.7539863927D
        dblConvFact(31) = 1816.16596853771D
        dblConvFact(32) = 2113.37641886519D
        dblConvFact(33) = 879.87699319635D
        dblConvFact(34) = 908.08298426886D
        dblConvFact(35) = 1056.68820943259D
        ' A stere is one cubic meter, so it shares the base factor of 1.
        dblConvFact(36) = 1
        ' One million over this factor gives 15, the milliliters in the international tablespoon.
        ' The international teaspoon in slot 40 is a third of it, since 66666.6666666666 × 3 =
        ' 200000.
        dblConvFact(37) = 66666.6666666666D
        dblConvFact(38) = 70390.1594557081D
        ' The US teaspoon factor in slot 42 is three times this one: 67628.045403686 × 3 =
        ' 202884.136.
        dblConvFact(39) = 67628.045403686D
        dblConvFact(40) = 200000
        ' The UK teaspoon factor equals the UK fluid dram in slot 16, so the two convert one to
        ' one.
        dblConvFact(41) = 281560.637822832D
        dblConvFact(42) = 202884.136211058D

    End Sub


#End Region


#End Region

#End Region

End Class

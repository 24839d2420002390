Option Strict Off
Option Explicit On 

Imports System
Imports OpenNETCF.Win32

Partial Public Class frmSolteViaPPC
    Inherits System.Windows.Forms.Form

#Region "Unit Conversions"
    ''' <summary>
    ''' Fills both lists with the same 19 units in the same order, with W/m² as the reference unit.
    ''' Items are appended, so combo indices line up with the arrays only if both combos were empty
    ''' before the call. sFromUnitText and sToUnitText need at least 19 slots and dblConvFact at
    ''' least 20, or the writes throw IndexOutOfRangeException.
    ''' </summary>
    Private Sub Heat_Flux_Density()
        ' Each Add is paired with a symbol write at the same index, so sFromUnitText(i) is the
        ' short symbol for combo entry i. Some neighbouring rows share a symbol: indices 0 and 1
        ' both store Btu/h-ft², and 4 to 6 all store cal/s-cm². Only the index, not the symbol
        ' text, tells the intl, 15°C and therm variants apart.
        cboFromUnit.Items.Add("Btu (intl) per hour sq foot,  Btu/h-ft²")
        sFromUnitText(0) = "Btu/h-ft²"
        cboFromUnit.Items.Add("Btu (therm) per hour sq foot,  Btu/h-ft²")
        sFromUnitText(1) = "Btu/h-ft²"
        cboFromUnit.Items.Add("Btu (intl) per hour sq inch,  Btu/h-in²")
        sFromUnitText(2) = "Btu/h-in²"
        cboFromUnit.Items.Add("Btu (therm) per hour sq inch,  Btu/h-in²")
        sFromUnitText(3) = "Btu/h-in²"
        cboFromUnit.Items.Add("calorie (intl) per second sq centimeter,  cal/s-cm²")
        sFromUnitText(4) = "cal/s-cm²"
        cboFromUnit.Items.Add("calorie (15°C) per second sq centimeter,  cal/s-cm²")
        sFromUnitText(5) = "cal/s-cm²"
        cboFromUnit.Items.Add("calorie (therm) per second sq centimeter,  cal/s-cm²")
        sFromUnitText(6) = "cal/s-cm²"
        cboFromUnit.Items.Add("joule per hour sq meter,  J/h-m²")
        sFromUnitText(7) = "J/h-m²"
        cboFromUnit.Items.Add("joule per hour sq centimeter, J/h-cm²")
        sFromUnitText(8) = "J/h-cm²"
        cboFromUnit.Items.Add("joule per hour sq millimeter, J/h-mm²")
        sFromUnitText(9) = "J/h-mm²"
        cboFromUnit.Items.Add("kilocalorie (intl) per hour sq centimeter,  kcal/h-cm²")
        sFromUnitText(10) = "kcal/h-cm²"
        cboFromUnit.Items.Add("kilocalorie (15°C) per hour sq centimeter,  kcal/h-cm²")
        sFromUnitText(11) = "kcal/h-cm²"
        cboFromUnit.Items.Add("kilocalorie (therm) per hour sq centimeter,  kcal/h-cm²")
        sFromUnitText(12) = "kcal/h-cm²"
        cboFromUnit.Items.Add("kilocalorie (intl) per hour sq meter,  kcal/h-m²")
        sFromUnitText(13) = "kcal/h-m²"
        cboFromUnit.Items.Add("kilocalorie (15°C) per hour sq meter,  kcal/h-m²")
        sFromUnitText(14) = "kcal/h-m²"
        cboFromUnit.Items.Add("kilocalorie (therm) per hour sq meter,  kcal/h-m²")
        sFromUnitText(15) = "kcal/h-m²"
        cboFromUnit.Items.Add("watt per square meter,  W/m²")
        sFromUnitText(16) = "W/m²"
        cboFromUnit.Items.Add("watt per square centimeter,  W/cm²")
        sFromUnitText(17) = "W/cm²"
        cboFromUnit.Items.Add("watt per square millimeter,  W/mm²")
        sFromUnitText(18) = "W/mm²"
        ' The To list repeats the From list entry for entry, so one index names the same unit in
        ' both combos and both symbol arrays. Adding, removing or reordering a unit means changing
        ' both blocks and the factor block below at the same position, or conversions will pair
        ' the wrong units.
        cboToUnit.Items.Add("Btu (intl) per hour sq foot,  Btu/h-ft²")
        sToUnitText(0) = "Btu/h-ft²"
        cboToUnit.Items.Add("Btu (therm) per hour sq foot,  Btu/h-ft²")
        sToUnitText(1) = "Btu/h-ft²"
        cboToUnit.Items.Add("Btu (intl) per hour sq inch,  Btu/h-in²")
        sToUnitText(2) = "Btu/h-in²"
        cboToUnit.Items.Add("Btu (therm) per hour sq inch,  Btu/h-in²")
        sToUnitText(3) = "Btu/h-in²"
        cboToUnit.Items.Add("calorie (intl) per second sq centimeter,  cal/s-cm²")
        sToUnitText(4) = "cal/s-cm²"
        cboToUnit.Items.Add("calorie (15°C) per second sq centimeter,  cal/s-cm²")
        sToUnitText(5) = "cal/s-cm²"
        cboToUnit.Items.Add("calorie (therm) per second sq centimeter,  cal/s-cm²")
        sToUnitText(6) = "cal/s-cm²"
        cboToUnit.Items.Add("joule per hour sq meter,  J/h-m²")
        sToUnitText(7) = "J/h-m²"
        cboToUnit.Items.Add("joule per hour sq centimeter, J/h-cm²")
        sToUnitText(8) = "J/h-cm²"
        cboToUnit.Items.Add("joule per hour sq millimeter, J/h-mm²")
        sToUnitText(9) = "J/h-mm²"
        cboToUnit.Items.Add("kilocalorie (intl) per hour sq centimeter,  kcal/h-cm²")
        sToUnitText(10) = "kcal/h-cm²"
        cboToUnit.Items.Add("kilocalorie (15°C) per hour sq centimeter,  kcal/h-cm²")
        sToUnitText(11) = "kcal/h-cm²"
        cboToUnit.Items.Add("kilocalorie (therm) per hour sq centimeter,  kcal/h-cm²")
        sToUnitText(12) = "kcal/h-cm²"
        cboToUnit.Items.Add("kilocalorie (intl) per hour sq meter,  kcal/h-m²")
        sToUnitText(13) = "kcal/h-m²"
        cboToUnit.Items.Add("kilocalorie (15°C) per hour sq meter,  kcal/h-m²")
        sToUnitText(14) = "kcal/h-m²"
        cboToUnit.Items.Add("kilocalorie (therm) per hour sq meter,  kcal/h-m²")
        sToUnitText(15) = "kcal/h-m²"
        cboToUnit.Items.Add("watt per square meter,  W/m²")
        sToUnitText(16) = "W/m²"
        cboToUnit.Items.Add("watt per square centimeter,  W/cm²")
        sToUnitText(17) = "W/cm²"
        cboToUnit.Items.Add("watt per square millimeter,  W/mm²")
        sToUnitText(18) = "W/mm²"
        ' The factor index is one above the list index, so Btu (intl)/h-ft² at list index 0 is
        ' dblConvFact(1). The D suffix keeps every literal Decimal, so short values like 0.0001
        ' are stored exactly.
        dblConvFact(1) = 0.316998330628151D
        ' Each factor is the number of that unit in one W/m². For example, W/cm² holds 0.0001
        ' because a square metre has 10⁴ square centimetres, so 1 W/m² is 0.0001 W/cm². The intl
        ' and therm Btu rows differ only in the size of Btu they use.
        dblConvFact(2) = 0.317210471002376D
        ' The per-square-inch rows are the per-square-foot rows divided by 144, the square inches
        ' in a square foot: 0.316998330628151 / 144 = 0.00220137729602883.
        dblConvFact(3) = 0.00220137729602883D
        dblConvFact(4) = 0.00220285049307206D
        ' The calorie rows start from 10⁻⁴ W/cm² per W/m² and divide by the joules in that
        ' calorie. With the international calorie of 4.1868 J, 0.0001 / 4.1868 =
        ' 0.0000238845896627496. The 15°C and therm rows use a smaller calorie, so their factors
        ' come out slightly larger.
        dblConvFact(5) = 0.0000238845896627496D
        dblConvFact(6) = 0.0000238902957618615D
        dblConvFact(7) = 0.0000239005736137667D
        ' 1 W/m² is 3600 J/h-m² because an hour has 3600 seconds. The cm² and mm² rows divide that
        ' by 10⁴ and 10⁶, giving 0.36 and 0.0036.
        dblConvFact(8) = 3600D
        dblConvFact(9) = 0.36D
        dblConvFact(10) = 0.0036D
        ' Each kcal/h-cm² row is its cal/s-cm² row times 3.6, from 3600 seconds per hour over 1000
        ' calories per kilocalorie: 0.0000238845896627496 × 3.6 = 0.0000859845227858987.
        dblConvFact(11) = 0.0000859845227858987D
        dblConvFact(12) = 0.0000860050647427014D
        dblConvFact(13) = 0.0000860420650095602D
        ' The kcal/h-m² rows are the kcal/h-cm² rows times 10⁴, the square centimetres in a square
        ' metre, which turns 0.0000859845... into 0.859845....
        dblConvFact(14) = 0.859845227858987D
        dblConvFact(15) = 0.860050647427015D
        dblConvFact(16) = 0.860420650095602D
        ' W/m² carries factor 1 as the reference for this group. The cm² and mm² rows are 10⁻⁴ and
        ' 10⁻⁶ of it.
        dblConvFact(17) = 1D
        dblConvFact(18) = 0.0001D
        dblConvFact(19) = 0.000001D
    End Sub

    ''' <summary>
    ''' Uses the same 19-unit layout and array-size needs as Heat_Flux_Density, with W/m²-C° as the
    ''' reference unit.
    ''' </summary>
    Private Sub Heat_Transfer_Coefficient()
        ' The list text and symbols follow the heat-flux layout row for row, with a temperature
        ' degree added to each, so matching units sit at the same index in both groups.
        cboFromUnit.Items.Add("Btu (intl) per hr sq foot deg F,  Btu/h-ft²-F°")
        sFromUnitText(0) = "Btu/h-ft²-F°"
        cboFromUnit.Items.Add("Btu (therm) per hr sq foot deg F,  Btu/h-ft²-F°")
        sFromUnitText(1) = "Btu/h-ft²-F°"
        cboFromUnit.Items.Add("Btu (intl) per hr sq inch deg F,  Btu/h-in²-F°")
        sFromUnitText(2) = "Btu/h-in²-F°"
        cboFromUnit.Items.Add("Btu (therm) per hr sq inch deg F,  Btu/h-in²-F°")
        sFromUnitText(3) = "Btu/h-in²-F°"
        cboFromUnit.Items.Add("calorie (intl) per sec sq centimeter deg C,  cal/s-cm²-C°")
        sFromUnitText(4) = "cal/s-cm²-C°"
        cboFromUnit.Items.Add("calorie (15°C) per sec sq centimeter deg C,  cal/s-cm²-C°")
        sFromUnitText(5) = "cal/s-cm²-C°"
        cboFromUnit.Items.Add("calorie (therm) per sec sq centimeter deg C,  cal/s-cm²-C°")
        sFromUnitText(6) = "cal/s-cm²-C°"
        cboFromUnit.Items.Add("joule per hr sq meter deg C,  J/h-m²-C°")
        sFromUnitText(7) = "J/h-m²-C°"
        cboFromUnit.Items.Add("joule per hr sq centimeter deg C,  J/h-cm²-C°")
        sFromUnitText(8) = "J/h-cm²-C°"
        cboFromUnit.Items.Add("joule per hr sq millimeter deg C,  J/h-mm²-C°")
        sFromUnitText(9) = "J/h-mm²-C°"
        cboFromUnit.Items.Add("kilocal (intl) per hr sq centimeter deg C, kcal/h-cm²-C°")
        sFromUnitText(10) = "kcal/h-cm²-C°"
        cboFromUnit.Items.Add("kilocal (15°C) per hr sq centimeter deg C,  kcal/h-cm²-C°")
        sFromUnitText(11) = "kcal/h-cm²-C°"
        cboFromUnit.Items.Add("kilocal (therm) per hr sq centimeter deg C,  kcal/h-cm²-C°")
        sFromUnitText(12) = "kcal/h-cm²-C°"
        cboFromUnit.Items.Add("kilocal (intl) per hr sq meter deg C,  kcal/h-m²-C°")
        sFromUnitText(13) = "kcal/h-m²-C°"
        cboFromUnit.Items.Add("kilocal (15°C) per hr sq meter deg C,  kcal/h-m²-C°")
        sFromUnitText(14) = "kcal/h-m²-C°"
        cboFromUnit.Items.Add("kilocal (therm) per hr sq meter deg C,  kcal/h-m²-C°")
        sFromUnitText(15) = "kcal/h-m²-C°"
        cboFromUnit.Items.Add("watt per sq meter deg C,  W/m²-C°")
        sFromUnitText(16) = "W/m²-C°"
        cboFromUnit.Items.Add("watt per sq centimeter deg C,  W/cm²-C°")
        sFromUnitText(17) = "W/cm²-C°"
        cboFromUnit.Items.Add("watt per sq millimeter deg C,  W/mm²-C°")
        sFromUnitText(18) = "W/mm²-C°"
        ' As in the From block, the To entries must stay in this order, since one index selects
        ' the unit in both combos, both symbol arrays and, shifted by one, dblConvFact.
        cboToUnit.Items.Add("Btu (intl) per hr sq foot deg F,  Btu/h-ft²-F°")
        sToUnitText(0) = "Btu/h-ft²-F°"
        cboToUnit.Items.Add("Btu (therm) per hr sq foot deg F,  Btu/h-ft²-F°")
        sToUnitText(1) = "Btu/h-ft²-F°"
        cboToUnit.Items.Add("Btu (intl) per hr sq inch deg F,  Btu/h-in²-F°")
        sToUnitText(2) = "Btu/h-in²-F°"
        cboToUnit.Items.Add("Btu (therm) per hr sq inch deg F,  Btu/h-in²-F°")
        sToUnitText(3) = "Btu/h-in²-F°"
        cboToUnit.Items.Add("calorie (intl) per sec sq centimeter deg C,  cal/s-cm²-C°")
        sToUnitText(4) = "cal/s-cm²-C°"
        cboToUnit.Items.Add("calorie (15°C) per sec sq centimeter deg C,  cal/s-cm²-C°")
        sToUnitText(5) = "cal/s-cm²-C°"
        cboToUnit.Items.Add("calorie (therm) per sec sq centimeter deg C,  cal/s-cm²-C°")
        sToUnitText(6) = "cal/s-cm²-C°"
        cboToUnit.Items.Add("joule per hr sq meter deg C,  J/h-m²-C°")
        sToUnitText(7) = "J/h-m²-C°"
        cboToUnit.Items.Add("joule per hr sq centimeter deg C,  J/h-cm²-C°")
        sToUnitText(8) = "J/h-cm²-C°"
        cboToUnit.Items.Add("joule per hr sq millimeter deg C,  J/h-mm²-C°")
        sToUnitText(9) = "J/h-mm²-C°"
        cboToUnit.Items.Add("kilocal (intl) per hr sq centimeter deg C, kcal/h-cm²-C°")
        sToUnitText(10) = "kcal/h-cm²-C°"
        cboToUnit.Items.Add("kilocal (15°C) per hr sq centimeter deg C,  kcal/h-cm²-C°")
        sToUnitText(11) = "kcal/h-cm²-C°"
        cboToUnit.Items.Add("kilocal (therm) per hr sq centimeter deg C,  kcal/h-cm²-C°")
        sToUnitText(12) = "kcal/h-cm²-C°"
        cboToUnit.Items.Add("kilocal (intl) per hr sq meter deg C,  kcal/h-m²-C°")
        sToUnitText(13) = "kcal/h-m²-C°"
        cboToUnit.Items.Add("kilocal (15°C) per hr sq meter deg C,  kcal/h-m²-C°")
        sToUnitText(14) = "kcal/h-m²-C°"
        cboToUnit.Items.Add("kilocal (therm) per hr sq meter deg C,  kcal/h-m²-C°")
        sToUnitText(15) = "kcal/h-m²-C°"
        cboToUnit.Items.Add("watt per sq meter deg C,  W/m²-C°")
        sToUnitText(16) = "W/m²-C°"
        cboToUnit.Items.Add("watt per sq centimeter deg C,  W/cm²-C°")
        sToUnitText(17) = "W/cm²-C°"
        cboToUnit.Items.Add("watt per sq millimeter deg C,  W/mm²-C°")
        sToUnitText(18) = "W/mm²-C°"
        ' The Btu rows are the heat-flux factors divided by 1.8 because they are per Fahrenheit degree:
        ' 0.316998330628151 / 1.8 = 0.1761101836.... The rows per Celsius degree reuse the
        ' heat-flux factors unchanged.
        dblConvFact(1) = 0.176110183682306D
        dblConvFact(2) = 0.176228039445764D
        ' The per-square-inch Btu rows are again the per-square-foot rows divided by 144:
        ' 0.176110183682306 / 144 = 0.00122298738668268.
        dblConvFact(3) = 0.00122298738668268D
        dblConvFact(4) = 0.00122380582948448D
        ' From here to the end, the factors copy the matching lines of Heat_Flux_Density digit for
        ' digit. A change to any of these values has to be made in both subs to keep the two
        ' groups consistent.
        dblConvFact(5) = 0.0000238845896627496D
        dblConvFact(6) = 0.0000238902957618615D
        dblConvFact(7) = 0.0000239005736137667D
        dblConvFact(8) = 3600D
        dblConvFact(9) = 0.36D
        dblConvFact(10) = 0.0036D
        dblConvFact(11) = 0.0000859845227858987D
        dblConvFact(12) = 0.0000860050647427014D
        dblConvFact(13) = 0.0000860420650095602D
        dblConvFact(14) = 0.859845227858987D
        dblConvFact(15) = 0.860050647427015D
        dblConvFact(16) = 0.860420650095602D
        dblConvFact(17) = 1D
        dblConvFact(18) = 0.0001D
        dblConvFact(19) = 0.000001D
    End Sub

    ''' <summary>
    ''' Seven units with lux as the reference. lm/m² also has factor 1 because a lux is one lumen
    ''' per square metre. Lists need 7 symbol slots and dblConvFact at least 8.
    ''' </summary>
    Private Sub Illuminance()
        ' Each Add is followed by the symbol for the same index. The lumen rows store an
        ' area-based symbol, while fc, Lb, lux and phot store a short name.
        cboFromUnit.Items.Add("foot candle, fc")
        sFromUnitText(0) = "fc"
        cboFromUnit.Items.Add("lambert, Lb")
        sFromUnitText(1) = "Lb"
        cboFromUnit.Items.Add("lumen per square inch, lm/in²")
        sFromUnitText(2) = "lm/in²"
        cboFromUnit.Items.Add("lumen per square foot, lm/ft²")
        sFromUnitText(3) = "lm/ft²"
        cboFromUnit.Items.Add("lumen per square meter, lm/m²")
        sFromUnitText(4) = "lm/m²"
        cboFromUnit.Items.Add("lux")
        sFromUnitText(5) = "lux"
        cboFromUnit.Items.Add("phot")
        sFromUnitText(6) = "phot"
        ' The To block mirrors the From block in the same order, so both combos share index
        ' meanings, with dblConvFact shifted by one.
        cboToUnit.Items.Add("foot candle, fc")
        sToUnitText(0) = "fc"
        cboToUnit.Items.Add("lambert, Lb")
        sToUnitText(1) = "Lb"
        cboToUnit.Items.Add("lumen per square inch, lm/in²")
        sToUnitText(2) = "lm/in²"
        cboToUnit.Items.Add("lumen per square foot, lm/ft²")
        sToUnitText(3) = "lm/ft²"
        cboToUnit.Items.Add("lumen per square meter, lm/m²")
        sToUnitText(4) = "lm/m²"
        cboToUnit.Items.Add("lux")
        sToUnitText(5) = "lux"
        cboToUnit.Items.Add("phot")
        sToUnitText(6) = "phot"
        ' A foot candle is one lumen per square foot, so fc and lm/ft² both use the square foot in
        ' m², 0.09290304. lm/in² uses the square inch in m², 0.00064516.
        dblConvFact(1) = 0.09290304D
        ' Lambert at list index 1 carries 0.0001, the same factor as phot at list index 6, so the
        ' code converts between those two 1:1.
        dblConvFact(2) = 0.0001D
        dblConvFact(3) = 0.00064516D
        dblConvFact(4) = 0.09290304D
        dblConvFact(5) = 1D
        dblConvFact(6) = 1D
        ' A phot is one lumen per square centimetre, and a lux is one lumen per square metre, so 1
        ' lux is 10⁻⁴ phot.
        dblConvFact(7) = 0.0001D
    End Sub

    ''' <summary>
    ''' Seven units with henry as the reference, factor 1 at dblConvFact(4). abhenry and EMU share
    ''' 1e9, and ESU and stathenry share one factor, so each pair converts 1:1.
    ''' </summary>
    Private Sub Inductance()
        ' The symbol text is the full name for abhenry, millihenry and stathenry and an
        ' abbreviation for the other rows, so symbol width differs between rows.
        cboFromUnit.Items.Add("abhenry")
        sFromUnitText(0) = "abhenry"
        cboFromUnit.Items.Add("electromagnetic unit of inductance,  EMU")
        sFromUnitText(1) = "EMU"
        cboFromUnit.Items.Add("electrostatic unit of inductance,  ESU")
        sFromUnitText(2) = "ESU"
        cboFromUnit.Items.Add("henry,  H")
        sFromUnitText(3) = "H"
        cboFromUnit.Items.Add("microhenry,  µH")
        sFromUnitText(4) = "µH"
        cboFromUnit.Items.Add("millihenry")
        sFromUnitText(5) = "millihenry"
        cboFromUnit.Items.Add("stathenry")
        sFromUnitText(6) = "stathenry"
        ' The To block repeats the seven From entries in the same order, so one index means the
        ' same unit in both lists.
        cboToUnit.Items.Add("abhenry")
        sToUnitText(0) = "abhenry"
        cboToUnit.Items.Add("electromagnetic unit of inductance,  EMU")
        sToUnitText(1) = "EMU"
        cboToUnit.Items.Add("electrostatic unit of inductance,  ESU")
        sToUnitText(2) = "ESU"
        cboToUnit.Items.Add("henry,  H")
        sToUnitText(3) = "H"
        cboToUnit.Items.Add("microhenry,  µH")
        sToUnitText(4) = "µH"
        cboToUnit.Items.Add("millihenry")
        sToUnitText(5) = "millihenry"
        cboToUnit.Items.Add("stathenry")
        sToUnitText(6) = "stathenry"
        ' The factor index is the list index plus one here too, so abhenry at list index 0 is
        ' dblConvFact(1). One henry equals 10⁹ abhenry.
        dblConvFact(1) = 1000000000D
        dblConvFact(2) = 1000000000D
        dblConvFact(3) = 0.00000000000111265005605362D
        dblConvFact(4) = 1D
        ' The sub-unit rows hold the count of that unit in one henry, 10⁶ µH and 10³ millihenry,
        ' so 2 H is 2,000,000 µH or 2000 millihenry.
        dblConvFact(5) = 1000000D
        dblConvFact(6) = 1000D
        dblConvFact(7) = 0.00000000000111265005605362D
    End Sub

    ''' <summary>
    ''' Eight units with cm²/s as the reference. A stoke is one cm²/s, so both carry factor 1 and
    ''' centistoke carries 100. Lists need 8 symbol slots and dblConvFact at least 9.
    ''' </summary>
    Private Sub Kinematic_Viscosity()
        cboFromUnit.Items.Add("centimeter squared per second, cm²/s")
        sFromUnitText(0) = "cm²/s"
        cboFromUnit.Items.Add("centistoke")
        sFromUnitText(1) = "centistoke"
        cboFromUnit.Items.Add("foot squared per hour, ft²/hr")
        sFromUnitText(2) = "ft²/hr"
        cboFromUnit.Items.Add("foot squared per second, ft²/s")
        sFromUnitText(3) = "ft²/s"
        cboFromUnit.Items.Add("inch squared per second, in²/s")
        sFromUnitText(4) = "in²/s"
        cboFromUnit.Items.Add("meter squared per hour, m²/hr")
        sFromUnitText(5) = "m²/hr"
        cboFromUnit.Items.Add("meter squared per second, m²/s")
        sFromUnitText(6) = "m²/s"
        cboFromUnit.Items.Add("stoke")
        sFromUnitText(7) = "stoke"
        ' These are the same eight entries as the From list, in the same order, and the factor for
        ' list index i is dblConvFact(i + 1).
        cboToUnit.Items.Add("centimeter squared per second, cm²/s")
        sToUnitText(0) = "cm²/s"
        cboToUnit.Items.Add("centistoke")
        sToUnitText(1) = "centistoke"
        cboToUnit.Items.Add("foot squared per hour, ft²/hr")
        sToUnitText(2) = "ft²/hr"
        cboToUnit.Items.Add("foot squared per second, ft²/s")
        sToUnitText(3) = "ft²/s"
        cboToUnit.Items.Add("inch squared per second, in²/s")
        sToUnitText(4) = "in²/s"
        cboToUnit.Items.Add("meter squared per hour, m²/hr")
        sToUnitText(5) = "m²/hr"
        cboToUnit.Items.Add("meter squared per second, m²/s")
        sToUnitText(6) = "m²/s"
        cboToUnit.Items.Add("stoke")
        sToUnitText(7) = "stoke"
        ' cm²/s at list index 0 and, below, stoke at list index 7 both hold 1, so converting
        ' between them returns the input value. Centistoke holds 100 because a stoke is 100
        ' centistokes.
        dblConvFact(1) = 1D
        dblConvFact(2) = 100D
        ' Each per-hour row is its per-second row times 3600. For ft²/hr, 0.00107639104167097 ×
        ' 3600 = 3.8750077500155, and for m²/hr, 0.0001 × 3600 = 0.36.
        dblConvFact(3) = 3.8750077500155D
        ' ft²/s and in²/s come from the 10⁻⁴ m² in a square centimetre divided by that unit's area
        ' in m²: 0.0001 / 0.09290304 = 0.00107639104167097, and 0.0001 / 0.00064516 =
        ' 0.15500031000062.
        dblConvFact(4) = 0.00107639104167097D
        dblConvFact(5) = 0.15500031000062D
        dblConvFact(6) = 0.36D
        ' m²/s holds 0.0001 because one cm²/s is 10⁻⁴ m²/s, and the m²/hr row above is this value
        ' times 3600.
        dblConvFact(7) = 0.0001D
        dblConvFact(8) = 1D
    End Sub

#End Region

End Class

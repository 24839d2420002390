' Fills the converter form's unit pickers and conversion table for one quantity at a time: length,
' luminance, magnetic flux, magnetic flux density, mass or paper density. Each method appends the
' same unit list to cboFromUnit and cboToUnit, stores a short label per unit in sFromUnitText and
' sToUnitText, and writes one factor per unit into dblConvFact. All three structures share one
' order: combo item n and label slot n describe the unit whose factor sits in dblConvFact(n + 1).
' Each factor is how many of that unit make one base unit, and the base unit is the entry whose
' factor is 1.
Option Explicit On 

Imports System
Imports Microsoft.VisualBasic
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Runtime.InteropServices
Imports Microsoft.Win32

Partial Public Class frmSolteViaPPC
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads 41 length units with the meter as base, so dblConvFact holds units per meter:
    ''' centimeter 100, inch 39.3700787401575. With such factors, a length moves from unit A to unit
    ''' B by dividing by A's factor and multiplying by B's. For foot to inch that is
    ''' 39.3700787401575 / 3.28083989501312 = 12, and one foot in meters is 1 / 3.28083989501312 =
    ''' 0.3048.
    ''' </summary>
    Private Sub Length()
        'citim unitatile in comboboxurile from si to
        cboFromUnit.Items.Add("angstrom,  A")
        ' Label slot 0 pairs with combo item 0 and with dblConvFact(1). Items.Add appends, so this
        ' pairing holds only if cboFromUnit is empty when the method starts.
        sFromUnitText(0) = "A"
        cboFromUnit.Items.Add("astronomical unit,  au")
        sFromUnitText(1) = "au"
        cboFromUnit.Items.Add("attometer,  am")
        sFromUnitText(2) = "am"
        cboFromUnit.Items.Add("attoparsec")
        sFromUnitText(3) = "attoparsec"
        cboFromUnit.Items.Add("centimeter,  cm")
        sFromUnitText(4) = "cm"
        cboFromUnit.Items.Add("chain (Gunter)")
        ' The Gunter chain factor is 0.0497096953789867 per meter and the Gunter link factor is
        ' 4.97095959595971, so one chain holds 100 links; the Ramden pair keeps the same 100 to 1
        ' ratio.
        sFromUnitText(5) = "chain (Gunter)"
        cboFromUnit.Items.Add("chain (Ramden)")
        sFromUnitText(6) = "chain (Ramden)"
        cboFromUnit.Items.Add("cubit")
        sFromUnitText(7) = "cubit"
        cboFromUnit.Items.Add("ell")
        sFromUnitText(8) = "ell"
        cboFromUnit.Items.Add("fathom")
        sFromUnitText(9) = "fathom"
        cboFromUnit.Items.Add("fermi")
        ' The list text says fermi but the short label stored is fm.
        sFromUnitText(10) = "fm"
        cboFromUnit.Items.Add("foot (intl) common, ft")
        sFromUnitText(11) = "ft (intl)"
        cboFromUnit.Items.Add("foot (US survey)")
        ' The survey foot's factor, 3.28083333333334, is slightly below the international foot's
        ' 3.28083989501312, so the survey foot is the longer of the two.
        sFromUnitText(12) = "ft (survey)"
        cboFromUnit.Items.Add("furlong")
        sFromUnitText(13) = "furlong"
        cboFromUnit.Items.Add("hand")
        sFromUnitText(14) = "hand"
        cboFromUnit.Items.Add("inch, in")
        sFromUnitText(15) = "in"
        cboFromUnit.Items.Add("kilometer, km")
        sFromUnitText(16) = "km"
        cboFromUnit.Items.Add("league (statute)")
        sFromUnitText(17) = "league (statute)"
        cboFromUnit.Items.Add("league (nautical)")
        sFromUnitText(18) = "league (nautical)"
        cboFromUnit.Items.Add("light year")
        sFromUnitText(19) = "light year"
        cboFromUnit.Items.Add("link (Gunter)")
        sFromUnitText(20) = "link (Gunter)"
        cboFromUnit.Items.Add("link (Ramden)")
        sFromUnitText(21) = "link (Ramden)"
        cboFromUnit.Items.Add("meter,  m")
        sFromUnitText(22) = "m"
        cboFromUnit.Items.Add("microinch,  µin")
        sFromUnitText(23) = "µin"
        cboFromUnit.Items.Add("micron, micrometer,  µm")
        sFromUnitText(24) = "µm"
        cboFromUnit.Items.Add("mil")
        ' The mil factor, 39370.0787401575, is 1000 times the inch factor, which matches its
        ' comment that a mil is inch/1000.
        sFromUnitText(25) = "mil"
        cboFromUnit.Items.Add("mile (intl),  mi")
        sFromUnitText(26) = "mi (intl)"
        cboFromUnit.Items.Add("mile (US statute,survey, highway),  mi")
        sFromUnitText(27) = "mi (statute)"
        cboFromUnit.Items.Add("mile (nautical intl),  nmi")
        ' The label nmi (intl) is stored here and again at slot 32, and both factors
        ' (dblConvFact(29) and dblConvFact(33)) are 0.000539956803455724, so the two entries
        ' convert identically.
        sFromUnitText(28) = "nmi (intl)"
        cboFromUnit.Items.Add("millimeter,  mm")
        sFromUnitText(29) = "mm"
        cboFromUnit.Items.Add("nanometer,  nm")
        sFromUnitText(30) = "nm"
        cboFromUnit.Items.Add("nautical mile (UK),  nmi")
        sFromUnitText(31) = "nmi (UK)"
        cboFromUnit.Items.Add("nautical mile (intl),  nmi")
        sFromUnitText(32) = "nmi (intl)"
        cboFromUnit.Items.Add("parsec")
        sFromUnitText(33) = "parsec"
        cboFromUnit.Items.Add("perch")
        ' Perch, pole and rod all take the factor 0.198838383838383, so converting between any two
        ' of them returns the input unchanged.
        sFromUnitText(34) = "perch"
        cboFromUnit.Items.Add("pica (printer)")
        ' The pica factor, 237.106301583661, is the printer point factor 2845.27561900394 divided
        ' by 12, so one pica converts to 12 printer points.
        sFromUnitText(35) = "pica (printer)"
        cboFromUnit.Items.Add("pole")
        sFromUnitText(36) = "pole"
        cboFromUnit.Items.Add("point (computer), pt")
        ' Both point entries store the label pt, so the label alone cannot tell them apart. Their
        ' factors differ: the computer point's 2834.64566929134 is 72 × 39.3700787401575, while
        ' the printer point's is 2845.27561900394.
        sFromUnitText(37) = "pt"
        cboFromUnit.Items.Add("point (printer), pt")
        sFromUnitText(38) = "pt"
        cboFromUnit.Items.Add("rod")
        sFromUnitText(39) = "rod"
        cboFromUnit.Items.Add("yard, yd")
        ' This is the last from slot, index 40. The method therefore needs sFromUnitText and
        ' sToUnitText to accept index 40, and dblConvFact to accept index 41.
        sFromUnitText(40) = "yd"

        ' The to list repeats the from list in the same order, so one index picks the same unit
        ' and factor on either side. A unit inserted into one list must go in at the same position
        ' in the other list, in both label arrays and in dblConvFact, or every later entry shifts.
        cboToUnit.Items.Add("angstrom,  A")
        sToUnitText(0) = "A"
        cboToUnit.Items.Add("astronomical unit,  au")
        sToUnitText(1) = "au"
        cboToUnit.Items.Add("attometer,  am")
        sToUnitText(2) = "am"
        cboToUnit.Items.Add("attoparsec")
        sToUnitText(3) = "attoparsec"
        cboToUnit.Items.Add("centimeter,  cm")
        sToUnitText(4) = "cm"
        cboToUnit.Items.Add("chain (Gunter)")
        sToUnitText(5) = "chain (Gunter)"
        cboToUnit.Items.Add("chain (Ramden)")
        sToUnitText(6) = "chain (Ramden)"
        cboToUnit.Items.Add("cubit")
        sToUnitText(7) = "cubit"
        cboToUnit.Items.Add("ell")
        sToUnitText(8) = "ell"
        cboToUnit.Items.Add("fathom")
        sToUnitText(9) = "fathom"
        cboToUnit.Items.Add("fermi")
        sToUnitText(10) = "fm"
        cboToUnit.Items.Add("foot (intl) common, ft")
        sToUnitText(11) = "ft (intl)"
        cboToUnit.Items.Add("foot (US survey)")
        sToUnitText(12) = "ft (survey)"
        cboToUnit.Items.Add("furlong")
        sToUnitText(13) = "furlong"
        cboToUnit.Items.Add("hand")
        sToUnitText(14) = "hand"
        cboToUnit.Items.Add("inch, in")
        sToUnitText(15) = "in"
        cboToUnit.Items.Add("kilometer, km")
        sToUnitText(16) = "km"
        cboToUnit.Items.Add("league (statute)")
        sToUnitText(17) = "league (statute)"
        cboToUnit.Items.Add("league (nautical)")
        sToUnitText(18) = "league (nautical)"
        cboToUnit.Items.Add("light year")
        sToUnitText(19) = "light year"
        cboToUnit.Items.Add("link (Gunter)")
        sToUnitText(20) = "link (Gunter)"
        cboToUnit.Items.Add("link (Ramden)")
        sToUnitText(21) = "link (Ramden)"
        cboToUnit.Items.Add("meter,  m")
        sToUnitText(22) = "m"
        cboToUnit.Items.Add("microinch,  µin")
        sToUnitText(23) = "µin"
        cboToUnit.Items.Add("micron, micrometer,  µm")
        sToUnitText(24) = "µm"
        cboToUnit.Items.Add("mil")
        sToUnitText(25) = "mil"
        cboToUnit.Items.Add("mile (intl),  mi")
        sToUnitText(26) = "mi (intl)"
        cboToUnit.Items.Add("mile (US statute,survey, highway),  mi")
        sToUnitText(27) = "mi (statute)"
        cboToUnit.Items.Add("mile (nautical intl),  nmi")
        sToUnitText(28) = "nmi (intl)"
        cboToUnit.Items.Add("millimeter,  mm")
        sToUnitText(29) = "mm"
        cboToUnit.Items.Add("nanometer,  nm")
        sToUnitText(30) = "nm"
        cboToUnit.Items.Add("nautical mile (UK),  nmi")
        sToUnitText(31) = "nmi (UK)"
        cboToUnit.Items.Add("nautical mile (intl),  nmi")
        sToUnitText(32) = "nmi (intl)"
        cboToUnit.Items.Add("parsec")
        sToUnitText(33) = "parsec"
        cboToUnit.Items.Add("perch")
        sToUnitText(34) = "perch"
        cboToUnit.Items.Add("pica (printer)")
        sToUnitText(35) = "pica (printer)"
        cboToUnit.Items.Add("pole")
        sToUnitText(36) = "pole"
        ' The display text here has two spaces before pt where the from list has one. Only the
        ' displayed text differs; the label and the factor slot are the same.
        cboToUnit.Items.Add("point (computer),  pt")
        sToUnitText(37) = "pt"
        cboToUnit.Items.Add("point (printer), pt")
        sToUnitText(38) = "pt"
        cboToUnit.Items.Add("rod")
        sToUnitText(39) = "rod"
        cboToUnit.Items.Add("yard,  yd")
        ' This is the last to slot. Its factor, dblConvFact(41) = 1.09361329833771 yards per
        ' meter, gives 1 yd = 0.9144 m.
        sToUnitText(40) = "yd"

        'trecem factoriile de conversie in vectorul dblConvFact:
        'angstrom,  A
        dblConvFact(1) = 10000000000
        'astronomical_unit,  au
        dblConvFact(2) = 0.00000000000668458712226845D
        'attometre,  am
        dblConvFact(3) = 1000000000000000000
        'attoparsec
        dblConvFact(4) = 32.407793877921D
        'centimetru,  cm
        dblConvFact(5) = 100
        'chain (Gunter)
        dblConvFact(6) = 0.0497096953789867D
        'chain (Ramden)
        dblConvFact(7) = 0.0328083989501312D
        'cubit
        dblConvFact(8) = 2.18722659667542D
        'ell
        dblConvFact(9) = 0.874890638670166D
        'fathom
        dblConvFact(10) = 0.546805555555555D
        'fermi
        dblConvFact(11) = 1000000000000000
        'foot (intl)
        dblConvFact(12) = 3.28083989501312D
        'foot (US survey)
        dblConvFact(13) = 3.28083333333334D
        'furlong
        dblConvFact(14) = 0.00497095959595959D
        'hand
        dblConvFact(15) = 9.84251968503937D
        'inch, in
        dblConvFact(16) = 39.3700787401575D
        'kilometer, km
        dblConvFact(17) = 0.001D
        'league (statute)
        dblConvFact(18) = 0.000207123316498317D
        'league (nautical)
        dblConvFact(19) = 0.000179985601151908D
        'light year
        dblConvFact(20) = 0.0000000000000001057023410536D
        'link (Gunter)
        dblConvFact(21) = 4.97095959595971D
        'link (Ramden)
        dblConvFact(22) = 3.28083333333354D
        'meter,  m
        dblConvFact(23) = 1
        'microinch,  µin
        dblConvFact(24) = 39370078.7401575D
        'micrometre,  µm
        dblConvFact(25) = 1000000
        'mil, mil = inch/1000
        dblConvFact(26) = 39370.0787401575D
        'mile (intl),  mi
        dblConvFact(27) = 0.000621371192237334D
        'mile (US statute,survey, highway),  mi
        dblConvFact(28) = 0.000621369949494949D
        'mile (nautical intl)  nmi
        dblConvFact(29) = 0.000539956803455724D
        'millimeter,  mm
        dblConvFact(30) = 1000
        'nanometer,  nm
        dblConvFact(31) = 1000000000
        'nautical mile (UK),  nmi
        dblConvFact(32) = 0.000539611824837685D
        'nautical mile (intl),  nmi
        dblConvFact(33) = 0.000539956803455724D
        'parsec
        dblConvFact(34) = 0.0000000000000000324077938779D
        'perch
        dblConvFact(35) = 0.198838383838383D
        'pica (printer)
        dblConvFact(36) = 237.106301583661D
        'pole
        dblConvFact(37) = 0.198838383838383D
        'point (computer), pt = 1/72 of an inch
        dblConvFact(38) = 2834.64566929134D
        'point (printer), pt
        dblConvFact(39) = 2845.27561900394D
        'rod
        dblConvFact(40) = 0.198838383838383D
        'yard, yd
        dblConvFact(41) = 1.09361329833771D
    End Sub

    ''' <summary>
    ''' Loads seven luminance units with candela per square meter as base (factor 1). The per-area
    ''' factors are area ratios: one square inch is 0.00064516 m², so 1 cd/m² equals 0.00064516
    ''' cd/in², and the square foot gives 0.09290304. Apostilb is π per cd/m², lambert is π ×
    ''' 0.0001, and footlambert is π × 0.09290304 = 0.291863507960159.
    ''' </summary>
    Private Sub Luminance()
        'citim unitatile in comboboxurile from si to
        cboFromUnit.Items.Add("apostilb")
        ' Slot 0 here, apostilb, pairs with dblConvFact(1) = 3.14159265358979. The same n and n +
        ' 1 pairing runs through all seven entries.
        sFromUnitText(0) = "apostilb"
        cboFromUnit.Items.Add("candela per square inch,  cd/in²")
        sFromUnitText(1) = "cd/in²"
        cboFromUnit.Items.Add("candela per square foot,  cd/ft²")
        sFromUnitText(2) = "cd/ft²"
        cboFromUnit.Items.Add("candela per square meter,  cd/m²")
        sFromUnitText(3) = "cd/m²"
        cboFromUnit.Items.Add("footlambert")
        sFromUnitText(4) = "footlambert"
        cboFromUnit.Items.Add("lambert")
        sFromUnitText(5) = "lambert"
        cboFromUnit.Items.Add("stilb")
        sFromUnitText(6) = "stilb"

        ' The to list mirrors the from list entry for entry, so one selected index reads the same
        ' factor for either side.
        cboToUnit.Items.Add("apostilb")
        sToUnitText(0) = "apostilb"
        cboToUnit.Items.Add("candela per square inch,  cd/in²")
        sToUnitText(1) = "cd/in²"
        cboToUnit.Items.Add("candela per square foot,  cd/ft²")
        sToUnitText(2) = "cd/ft²"
        cboToUnit.Items.Add("candela per square meter,  cd/m²")
        sToUnitText(3) = "cd/m²"
        cboToUnit.Items.Add("footlambert")
        sToUnitText(4) = "footlambert"
        cboToUnit.Items.Add("lambert")
        sToUnitText(5) = "lambert"
        cboToUnit.Items.Add("stilb")
        sToUnitText(6) = "stilb"

        'trecem factoriile de conversie in vectorul dblConvFact:
        'apostilb
        dblConvFact(1) = 3.14159265358979D
        'candela per square inch
        dblConvFact(2) = 0.00064516D
        'candela per square foot
        dblConvFact(3) = 0.09290304D
        'candela per square meter
        dblConvFact(4) = 1
        'footlambert
        dblConvFact(5) = 0.291863507960159D
        'lambert
        dblConvFact(6) = 0.000314159265358979D
        'stilb
        dblConvFact(7) = 0.0001D
    End Sub

    ''' <summary>
    ''' Loads three magnetic flux units with the weber as base: one weber is 100000000 maxwell and
    ''' 7957747.15459477 unit pole. The weber sits at slot 2 in each list and at dblConvFact(3).
    ''' Converting 1 Wb to Mx therefore gives 100000000 / 1.
    ''' </summary>
    Private Sub Magnetic_Flux()
        'citim unitatile in comboboxurile from si to
        cboFromUnit.Items.Add("maxwell,  Mx")
        sFromUnitText(0) = "Mx"
        cboFromUnit.Items.Add("unit pole")
        sFromUnitText(1) = "unit pole"
        cboFromUnit.Items.Add("weber,  Wb")
        sFromUnitText(2) = "Wb"

        ' Same order as the from list, so the weber is again slot 2.
        cboToUnit.Items.Add("maxwell,  Mx")
        sToUnitText(0) = "Mx"
        cboToUnit.Items.Add("unit pole")
        sToUnitText(1) = "unit pole"
        cboToUnit.Items.Add("weber,  Wb")
        sToUnitText(2) = "Wb"

        'trecem factoriile de conversie in vectorul dblConvFact:
        'maxwell
        dblConvFact(1) = 100000000
        'unit pole
        dblConvFact(2) = 7957747.15459477D
        'weber
        dblConvFact(3) = 1
    End Sub

    ''' <summary>
    ''' Loads four flux density units with the tesla as base: 1 T = 10000 gauss = 1000000000 gamma,
    ''' and the Earth entry gives 20000 per tesla. With these factors, 1 gauss converts to 20000 /
    ''' 10000 = 2 of the Earth unit, and 1 gamma converts to 0.00001 gauss.
    ''' </summary>
    Private Sub Magnetic_Flux_Density()
        'citim unitatile in comboboxurile from si to
        cboFromUnit.Items.Add("Earth 's flux density")
        ' The list text contains an apostrophe and a space, while the short label keeps only the
        ' word Earth.
        sFromUnitText(0) = "Earth"
        cboFromUnit.Items.Add("gamma")
        sFromUnitText(1) = "gamma"
        cboFromUnit.Items.Add("gauss")
        sFromUnitText(2) = "gauss"
        cboFromUnit.Items.Add("tesla,  T")
        sFromUnitText(3) = "T"

        ' The to list repeats the four from entries in the same order; the tesla stays at slot 3
        ' and dblConvFact(4).
        cboToUnit.Items.Add("Earth 's flux density")
        sToUnitText(0) = "Earth"
        cboToUnit.Items.Add("gamma")
        sToUnitText(1) = "gamma"
        cboToUnit.Items.Add("gauss")
        sToUnitText(2) = "gauss"
        cboToUnit.Items.Add("tesla,  T")
        sToUnitText(3) = "T"

        'trecem factoriile de conversie in vectorul dblConvFact:
        'earth’s flux density
        dblConvFact(1) = 20000
        'gamma
        dblConvFact(2) = 1000000000
        'gauss
        dblConvFact(3) = 10000
        'Tesla
        dblConvFact(4) = 1
    End Sub

    ''' <summary>
    ''' Loads 26 mass units with the kilogram as base, so each factor is units per kilogram: gram
    ''' 1000, pound 2.20462262184878, ounce 35.2739619495804. Converting 1 lb to ounces gives
    ''' 35.2739619495804 / 2.20462262184878 = 16, and 1 lb in kilograms is 1 / 2.20462262184878 =
    ''' 0.45359237.
    ''' </summary>
    Private Sub Mass()
        'citim unitatile in comboboxurile from si to
        cboFromUnit.Items.Add("atomic mass unit,  amu")
        ' The atomic mass unit's factor is 602214198280097000000000000 units per kilogram, by far
        ' the largest value in this table.
        sFromUnitText(0) = "amu"
        cboFromUnit.Items.Add("carat,  ct")
        sFromUnitText(1) = "ct"
        cboFromUnit.Items.Add("dram (weight or avoirdupois),  dr")
        sFromUnitText(2) = "dr"
        cboFromUnit.Items.Add("dram (troy), dr t")
        sFromUnitText(3) = "dr t"
        cboFromUnit.Items.Add("grain")
        ' The grain factor, 15432.3583529414, is 7000 times the pound factor, so one pound is 7000
        ' grains.
        sFromUnitText(4) = "grain"
        cboFromUnit.Items.Add("gram,  g")
        sFromUnitText(5) = "g"
        cboFromUnit.Items.Add("hundredweight (long/UK)")
        ' The hundredweight factors are the pound factor divided by 112 (long) and by 100 (short):
        ' 0.0196841305522212 and 0.0220462262184878.
        sFromUnitText(6) = "cwt (UK)"
        cboFromUnit.Items.Add("hundredweight (short/US)")
        sFromUnitText(7) = "cwt (US)"
        cboFromUnit.Items.Add("kilogram")
        sFromUnitText(8) = "kg"
        cboFromUnit.Items.Add("kilogram force sec sq per meter,  kgf-s²/m")
        sFromUnitText(9) = "kgf-s²/m"
        cboFromUnit.Items.Add("microgram,  µg")
        sFromUnitText(10) = "µg"
        cboFromUnit.Items.Add("milligram,  mg")
        sFromUnitText(11) = "mg"
        cboFromUnit.Items.Add("ounce (weight or avoirdupois),  oz")
        sFromUnitText(12) = "oz"
        cboFromUnit.Items.Add("ounce (troy),  oz t")
        ' The troy units derive from the troy ounce factor 32.150746568628. Pennyweight is 20
        ' times it, troy dram 8 times it, scruple 3 times the troy dram, and troy pound
        ' 32.150746568628 / 12 = 2.679228880719.
        sFromUnitText(13) = "oz t"
        cboFromUnit.Items.Add("pennyweight,  dwt")
        sFromUnitText(14) = "dwt"
        cboFromUnit.Items.Add("pound (weight or avoirdupois),  lb")
        sFromUnitText(15) = "lb"
        cboFromUnit.Items.Add("pound (troy),  lb t")
        sFromUnitText(16) = "lb t"
        cboFromUnit.Items.Add("scruple (troy),  s")
        sFromUnitText(17) = "s"
        cboFromUnit.Items.Add("slug")
        sFromUnitText(18) = "slug"
        cboFromUnit.Items.Add("stone (UK),  st")
        ' The stone factor, 0.15747304441777, is 2.20462262184878 / 14, so one stone converts to
        ' 14 lb.
        sFromUnitText(19) = "st"
        cboFromUnit.Items.Add("ton (assay, long/UK),  AT (UK)")
        sFromUnitText(20) = "AT (UK)"
        cboFromUnit.Items.Add("ton (assay, short/US),  AT (US)")
        sFromUnitText(21) = "AT (US)"
        cboFromUnit.Items.Add("ton (long/UK: 2240 lb),  t (UK)")
        ' The long ton factor, 0.000984206527611061, is 2.20462262184878 / 2240. The short ton
        ' factor at slot 24 is the same pound factor divided by 2000, giving 0.00110231131092439.
        sFromUnitText(22) = "t (UK)"
        cboFromUnit.Items.Add("ton (metric),  t")
        ' Metric ton and tonne both store the label t and share the factor 0.001, so they convert
        ' identically.
        sFromUnitText(23) = "t"
        cboFromUnit.Items.Add("ton (short/US: 2000 lb),  t (US)")
        sFromUnitText(24) = "t (US)"
        cboFromUnit.Items.Add("tonne,  t")
        sFromUnitText(25) = "t"

        ' The to list keeps the from list's 26 entries in the same order, so slot 25 is again
        ' tonne, paired with dblConvFact(26).
        cboToUnit.Items.Add("atomic mass unit,  amu")
        sToUnitText(0) = "amu"
        cboToUnit.Items.Add("carat,  ct")
        sToUnitText(1) = "ct"
        cboToUnit.Items.Add("dram (weight or avoirdupois),  dr")
        sToUnitText(2) = "dr"
        cboToUnit.Items.Add("dram (troy), dr t")
        sToUnitText(3) = "dr t"
        cboToUnit.Items.Add("grain")
        sToUnitText(4) = "grain"
        cboToUnit.Items.Add("gram,  g")
        sToUnitText(5) = "g"
        cboToUnit.Items.Add("hundredweight (long/UK)")
        sToUnitText(6) = "cwt (UK)"
        cboToUnit.Items.Add("hundredweight (short/US)")
        sToUnitText(7) = "cwt (US)"
        cboToUnit.Items.Add("kilogram")
        sToUnitText(8) = "kg"
        cboToUnit.Items.Add("kilogram force sec sq per meter,  kgf-s²/m")
        sToUnitText(9) = "kgf-s²/m"
        cboToUnit.Items.Add("microgram,  µg")
        sToUnitText(10) = "µg"
        cboToUnit.Items.Add("milligram,  mg")
        sToUnitText(11) = "mg"
        cboToUnit.Items.Add("ounce (weight or avoirdupois),  oz")
        sToUnitText(12) = "oz"
        cboToUnit.Items.Add("ounce (troy),  oz t")
        sToUnitText(13) = "oz t"
        cboToUnit.Items.Add("pennyweight,  dwt")
        sToUnitText(14) = "dwt"
        cboToUnit.Items.Add("pound (weight or avoirdupois),  lb")
        sToUnitText(15) = "lb"
        cboToUnit.Items.Add("pound (troy),  lb t")
        sToUnitText(16) = "lb t"
        cboToUnit.Items.Add("scruple (troy),  s")
        sToUnitText(17) = "s"
        cboToUnit.Items.Add("slug")
        sToUnitText(18) = "slug"
        cboToUnit.Items.Add("stone (UK),  st")
        sToUnitText(19) = "st"
        cboToUnit.Items.Add("ton (assay, long/UK),  AT (UK)")
        sToUnitText(20) = "AT (UK)"
        cboToUnit.Items.Add("ton (assay, short/US),  AT (US)")
        sToUnitText(21) = "AT (US)"
        cboToUnit.Items.Add("ton (long/UK: 2240 lb),  t (UK)")
        sToUnitText(22) = "t (UK)"
        cboToUnit.Items.Add("ton (metric),  t")
        sToUnitText(23) = "t"
        cboToUnit.Items.Add("ton (short/US: 2000 lb),  t (US)")
        sToUnitText(24) = "t (US)"
        cboToUnit.Items.Add("tonne,  t")
        sToUnitText(25) = "t"

        'trecem factoriile de conversie in vectorul dblConvFact:
        'atomic_mass_unit,  amu
        dblConvFact(1) = 602214198280097000000000000D
        'carat,  ct
        dblConvFact(2) = 5000
        'dram (weight or avoirdupois),  dr
        dblConvFact(3) = 564.383391193287D
        'dram (troy), dr t
        dblConvFact(4) = 257.205972549024D
        'grain
        dblConvFact(5) = 15432.3583529414D
        'gram,  g
        dblConvFact(6) = 1000
        'hundredweight (long/UK)
        dblConvFact(7) = 0.0196841305522212D
        'hundredweight (short/US)
        dblConvFact(8) = 0.0220462262184878D
        'kilogram,  kg
        dblConvFact(9) = 1
        'kilogram force sec sq per meter
        dblConvFact(10) = 0.101971621297793D
        'microgram,  µg
        dblConvFact(11) = 1000000000
        'milligram,  mg
        dblConvFact(12) = 1000000
        'ounce (weight or avoirdupois),  oz
        dblConvFact(13) = 35.2739619495804D
        'ounce (troy),  oz t
        dblConvFact(14) = 32.150746568628D
        'pennyweight,  dwt
        dblConvFact(15) = 643.01493137256D
        'pound (weight or avoirdupois),  lb
        dblConvFact(16) = 2.20462262184878D
        'pound (troy),  lb t
        dblConvFact(17) = 2.679228880719D
        'scruple (troy),  s
        dblConvFact(18) = 771.617917647072D
        'slug
        dblConvFact(19) = 0.0685217658567918D
        'stone (UK),  st
        dblConvFact(20) = 0.15747304441777D
        'ton (assay, long/UK),  AT (UK)
        dblConvFact(21) = 30.6122448979592D
        'ton (assay, short/US),  AT (US)
        dblConvFact(22) = 34.2857142857143D
        'ton (long/UK: 2240 lb),  t (UK)
        dblConvFact(23) = 0.000984206527611061D
        'ton (metric),  t
        dblConvFact(24) = 0.001D
        'ton (short/US: 2000 lb),  t (US)
        dblConvFact(25) = 0.00110231131092439D
        'tonne,  t
        dblConvFact(26) = 0.001D
    End Sub

    ''' <summary>
    ''' Loads nine paper weight units with gram per square meter as base; each factor is how many of
    ''' that unit equal 1 g/m². A 75 g/m² sheet is 75 × 0.265976519843136 = 19.95 on the bond scale
    ''' and 75 × 0.675608807088179 = 50.67 on the book scale. The pound scales differ only in their
    ''' factor.
    ''' </summary>
    Private Sub Paper_Density()
        'citim unitatile in comboboxurile from si to
        cboFromUnit.Items.Add("gram per square meter,  gsm,  g/m²")
        ' The short label keeps both abbreviations, gsm and g/m², in one string.
        sFromUnitText(0) = "gsm,  g/m²"
        cboFromUnit.Items.Add("ounce per square foot")
        sFromUnitText(1) = "oz/ft²"
        cboFromUnit.Items.Add("ounce per square yard")
        ' The ounce per square yard factor is 9 times the ounce per square foot factor
        ' (0.0294935246816431 against 0.00327705829796035), because a square yard is 9 square
        ' feet.
        sFromUnitText(2) = "oz/yd²"
        cboFromUnit.Items.Add("pound weight (bond),  lb")
        ' Every pound weight entry carries its own label (bond, book, cover and so on), so unlike
        ' the point and ton entries these stay distinct by label as well as by factor.
        sFromUnitText(3) = "lb bond"
        cboFromUnit.Items.Add("pound weight (book),  lb")
        sFromUnitText(4) = "lb book"
        cboFromUnit.Items.Add("pound weight (cover),  lb")
        sFromUnitText(5) = "lb cover"
        cboFromUnit.Items.Add("pound weight (index),  lb")
        sFromUnitText(6) = "lb index"
        cboFromUnit.Items.Add("pound weight (tag),  lb")
        sFromUnitText(7) = "lb tag"
        cboFromUnit.Items.Add("pound weight (vellum bristol),  lb")
        sFromUnitText(8) = "lb vellum"


        ' The to list repeats the nine from entries in the same order, so gram per square meter
        ' stays at slot 0 with dblConvFact(1) = 1.
        cboToUnit.Items.Add("gram per square meter,  gsm,  g/m²")
        sToUnitText(0) = "gsm,  g/m²"
        cboToUnit.Items.Add("ounce per square foot")
        sToUnitText(1) = "oz/ft²"
        cboToUnit.Items.Add("ounce per square yard")
        sToUnitText(2) = "oz/yd²"
        cboToUnit.Items.Add("pound weight (bond),  lb")
        sToUnitText(3) = "lb bond"
        cboToUnit.Items.Add("pound weight (book),  lb")
        sToUnitText(4) = "lb book"
        cboToUnit.Items.Add("pound weight (cover),  lb")
        sToUnitText(5) = "lb cover"
        cboToUnit.Items.Add("pound weight (index),  lb")
        sToUnitText(6) = "lb index"
        cboToUnit.Items.Add("pound weight (tag),  lb")
        sToUnitText(7) = "lb tag"
        cboToUnit.Items.Add("pound weight (vellum bristol),  lb")
        ' This is the last to slot, 8, paired with the vellum bristol factor in dblConvFact(9).
        sToUnitText(8) = "lb vellum"


        'trecem factoriile de conversie in vectorul dblConvFact:
        'gram per square meter
        dblConvFact(1) = 1
        'ounce per square foot
        dblConvFact(2) = 0.00327705829796035D
        'ounce per square yard
        dblConvFact(3) = 0.0294935246816431D
        'pound weight (bond)
        dblConvFact(4) = 0.265976519843136D
        'pound weight (book)
        dblConvFact(5) = 0.675608807088179D
        'pound weight (cover)
        dblConvFact(6) = 0.369806925985109D
        'pound weight (index)
        dblConvFact(7) = 0.48803846722554D
        'pound weight (tag)
        dblConvFact(8) = 0.614448430867565D
        'pound weight (vellum bristol)
        dblConvFact(9) = 0.456035944784521D
    End Sub

End Class

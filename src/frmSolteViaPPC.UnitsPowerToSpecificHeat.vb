Partial Public Class frmSolteViaPPC
    Inherits Form

#Region "Unit Definitions"
    ''' <summary>
    ''' Power, with the watt as base unit (factor 1 at index 23). This method only appends, so the
    ''' combos must be empty on entry or their indexes no longer line up with the arrays. The symbol
    ''' arrays must reach index 22 and dblConvFact index 23, or the writes throw
    ''' IndexOutOfRangeException.
    ''' </summary>
    Private Sub Power()

        ' Each Add is paired with the symbol at the same index, so inserting a unit means
        ' renumbering every later symbol and factor.
        With cboFromUnit.Items
            .Add("BTU per hour (intl),  Btu/hr")
            sFromUnitText(00) = "Btu/hr"
            .Add("BTU per minute (intl),  Btu/min")
            sFromUnitText(01) = "Btu/min"
            .Add("BTU per second (intl),  Btu/s")
            sFromUnitText(02) = "Btu/s"
            '
            .Add("BTU per hour (therm),  Btu/hr")
            sFromUnitText(03) = "Btu/hr"
            .Add("BTU per minute (therm),  Btu/min")
            sFromUnitText(04) = "Btu/min"
            .Add("BTU per second (therm),  Btu/s")
            sFromUnitText(05) = "Btu/s"
            '
            .Add("calorie per minute (intl),  cal/min")
            sFromUnitText(06) = "cal/min"
            .Add("calorie per minute (therm),  cal/min")
            sFromUnitText(07) = "cal/min"
            .Add("calorie per second (intl),  cal/s")
            sFromUnitText(08) = "cal/s"
            .Add("calorie per second (therm),  cal/s")
            sFromUnitText(09) = "cal/s"
            '
            .Add("erg per second,  erg/s")
            sFromUnitText(10) = "erg/s"
            .Add("foot pound force per hour,  ft-lbf/hr")
            sFromUnitText(11) = "ft-lbf/hr"
            .Add("foot pound force per minute,  ft-lbf/min")
            sFromUnitText(12) = "ft-lbf/min"
            .Add("foot pound force per second,  ft-lbf/s")
            sFromUnitText(13) = "ft-lbf/s"
            .Add("horsepower,  hp")
            sFromUnitText(14) = "hp"
            .Add("kilocalorie per day (therm),  kcal/day")
            sFromUnitText(15) = "kcal/day"
            .Add("kilocalorie per hour (therm),  kcal/hr")
            sFromUnitText(16) = "kcal/hr"
            .Add("kilocalorie per minute (therm),  kcal/min")
            sFromUnitText(17) = "kcal/min"
            .Add("kilocalorie per second (therm),  kcal/s")
            sFromUnitText(18) = "kcal/s"
            '
            .Add("kilowatt,  kW")
            sFromUnitText(19) = "kW"
            .Add("megawatt,  MW")
            sFromUnitText(20) = "MW"
            .Add("ton (refrigeration),  t")
            sFromUnitText(21) = "t"
            .Add("watt,  W")
            sFromUnitText(22) = "W"
        End With

        ' This block must repeat the From block entry for entry, or the two lists map the same
        ' index to different units.
        With cboToUnit.Items
            .Add("BTU per hour (intl),  Btu/hr")
            sToUnitText(00) = "Btu/hr"
            .Add("BTU per minute (intl),  Btu/min")
            sToUnitText(01) = "Btu/min"
            .Add("BTU per second (intl),  Btu/s")
            sToUnitText(02) = "Btu/s"
            '
            .Add("BTU per hour (therm),  Btu/hr")
            sToUnitText(03) = "Btu/hr"
            .Add("BTU per minute (therm),  Btu/min")
            sToUnitText(04) = "Btu/min"
            .Add("BTU per second (therm),  Btu/s")
            sToUnitText(05) = "Btu/s"
            '
            .Add("calorie per minute (intl),  cal/min")
            sToUnitText(06) = "cal/min"
            .Add("calorie per minute (therm),  cal/min")
            sToUnitText(07) = "cal/min"
            .Add("calorie per second (intl),  cal/s")
            sToUnitText(08) = "cal/s"
            .Add("calorie per second (therm),  cal/s")
            sToUnitText(09) = "cal/s"
            '
            .Add("erg per second,  erg/s")
            sToUnitText(10) = "erg/s"
            .Add("foot pound force per hour,  ft-lbf/hr")
            sToUnitText(11) = "ft-lbf/hr"
            .Add("foot pound force per minute,  ft-lbf/min")
            sToUnitText(12) = "ft-lbf/min"
            .Add("foot pound force per second,  ft-lbf/s")
            sToUnitText(13) = "ft-lbf/s"
            .Add("horsepower,  hp")
            sToUnitText(14) = "hp"
            .Add("kilocalorie per day (therm),  kcal/day")
            sToUnitText(15) = "kcal/day"
            .Add("kilocalorie per hour (therm),  kcal/hr")
            sToUnitText(16) = "kcal/hr"
            .Add("kilocalorie per minute (therm),  kcal/min")
            sToUnitText(17) = "kcal/min"
            .Add("kilocalorie per second (therm),  kcal/s")
            sToUnitText(18) = "kcal/s"
            '
            .Add("kilowatt,  kW")
            sToUnitText(19) = "kW"
            .Add("megawatt,  MW")
            sToUnitText(20) = "MW"
            .Add("ton (refrigeration),  t")
            sToUnitText(21) = "t"
            .Add("watt,  W")
            sToUnitText(22) = "W"
        End With

        'BTU per hour (intl)             0
        'BTU per minute (intl)           1
        'BTU per second (intl)           2
        '
        'BTU per hour (therm)            3
        'BTU per minute (therm)          4
        'BTU per second (therm)          5
        '
        'calorie per minute (intl)       6
        'calorie per minute (therm)      7
        'calorie per second (intl)       8
        'calorie per second (therm)      9
        '
        'erg per second                  10
        'foot pound force per hour       11
        'foot pound force per minute     12
        'foot pound force per second     13
        'horsepower                      14
        'kilocal per day (therm)         15
        'kilocal per hour (therm)        16
        'kilocal per minute (therm)      17
        'kilocal per second (therm)      18
        'kilowatt                        19
        'megawatt                        20
        'Ton_Ref                         21
        'watt                            22


        dblConvFact(01) = 3.41214163312794D         'BTU per hour (intl)
        ' Per-minute and per-second factors are the per-hour one divided by 60 and 3600:
        ' 3.41214163312794 / 60 = 0.056869027218799.
        dblConvFact(02) = 0.056869027218799D        'BTU per minute (intl)
        dblConvFact(03) = 0.000947817120313317D     'BTU per second (intl)
        '
        dblConvFact(04) = 3.41442509311187D         'BTU per hour (therm)
        ' Therm BTU factors run slightly higher than the intl ones because the thermochemical BTU
        ' is the smaller unit.
        dblConvFact(05) = 0.0569070848851979D       'BTU per minute (therm)
        dblConvFact(06) = 0.000948451414753298D     'BTU per second (therm)
        '
        dblConvFact(07) = 14.3307537976498D         'calorie per minute (intl)
        dblConvFact(08) = 14.34034416826D           'calorie per minute (therm)
        ' 1 / 0.238845896627496 = 4.1868, the joules in an intl calorie; the therm entry below
        ' works out to 4.184.
        dblConvFact(9) = 0.238845896627496D         'calorie per second (intl)
        dblConvFact(10) = 0.239005736137667D        'calorie per second (therm)
        '
        dblConvFact(11) = 10000000D                 'erg per second
        dblConvFact(12) = 2655.22373739816D         'foot pound force per hour
        dblConvFact(13) = 44.2537289566359D         'foot pound force per minute
        dblConvFact(14) = 0.737562149277265D        'foot pound force per second
        ' 1 / 0.00134102208959503 is about 745.70 W per horsepower.
        dblConvFact(15) = 0.00134102208959503D      'horsepower
        dblConvFact(16) = 20.6500956022945D         'kilocalorie per day (therm)
        dblConvFact(17) = 0.860420650095602D        'kilocalorie per hour (therm)
        dblConvFact(18) = 0.01434034416826D         'kilocalorie per minute (therm)
        dblConvFact(19) = 0.000239005736137667D     'kilocalorie per second (therm)
        '
        dblConvFact(20) = 0.001D                    'kilowatt
        dblConvFact(21) = 0.000001D                 'megawatt
        ' 1 / 0.000284345136093968 is about 3516.85 W per ton of refrigeration.
        dblConvFact(22) = 0.000284345136093968D     'ton (refrigeration)
        dblConvFact(23) = 1D                        'watt
    End Sub
#End Region

#Region "Pressure"

    ''' <summary>
    ''' Pressure, with the pascal as base unit (factor 1 at index 23). The same append and
    ''' array-size rules as Power apply, with symbols up to index 26 and factors up to index 27.
    ''' </summary>
    Private Sub Pressure()

        '0 atm (kgf/cm²)                  atmosphere
        '1 atm (std)                      atmosphere (standard)
        '2 bar                            bar
        '3 cm Hg                          centimeter of mercury (0°C)
        '4 cm Water                       centimeter of water (4°C)
        '5 dyn/cm²                        dyne per square centimeter
        '6 ft Water                       foot of Water (39.2°F)
        '7 gf/cm²                         gram force per square centimeter
        '8 in Hg                          inch of mercury (32°F)
        '9 in Hg                          inch of mercury (60°F)
        '10 in Water                     inch of Water (39.2°F)
        '11 in Water                     inch of Water (60°F)
        '12 kgf/cm²                      kilogram force per square centimeter
        '13 kgf/m²                       kilogram force per square meter
        '14 kgf/mm²                      kilogram force per square millimeter
        '15 kPa                          kilopascal
        '16 ksi                          kilopound per square inch
        '17 m Water                      meter of water
        '18 µ                            micron
        '19 mbar                         millibar
        '20 mm Hg                        millimeter of mercury (0°C)
        '21 mm Water                     millimeter of water
        '22 Pa                           pascal
        '23 pdl/ft²                      poundal per square foot
        '24 lbf/ft²                      pound per square foot
        '25 psi                          pound per square inch
        '26 torr                         torr


        With cboFromUnit.Items
            ' This entry and kilogram force per square centimeter (item 12) carry the same factor,
            ' so converting between them returns the input unchanged.
            .Add("atmosphere,  atm (kgf/cm²)")
            sFromUnitText(00) = "atm (kgf/cm²)"
            .Add("atmosphere (standard),  atm (std)")
            sFromUnitText(01) = "atm (std)"
            .Add("bar")
            sFromUnitText(02) = "bar"
            .Add("centimeter of mercury (0°C),  cm Hg")
            sFromUnitText(03) = "cm Hg"
            .Add("centimeter of water (4°C),  cm Water")
            sFromUnitText(04) = "cm Water"
            .Add("dyne per square centimeter,  dyn/cm²")
            sFromUnitText(05) = "dyn/cm²"
            .Add("foot of water (39.2°F),  ft Water")
            sFromUnitText(06) = "ft Water"
            .Add("gram force per square centimeter")
            sFromUnitText(07) = "gf/cm²"
            .Add("inch of mercury (32°F),  in Hg")
            sFromUnitText(08) = "in Hg"
            .Add("inch of mercury (60°F),  in Hg")
            sFromUnitText(09) = "in Hg"
            .Add("inch of water (39.2°F),  in Water")
            sFromUnitText(10) = "in Water"
            .Add("inch of water (60°F),  in Water")
            sFromUnitText(11) = "in Water"
            .Add("kilogram force per square centimeter,  kgf/cm²")
            sFromUnitText(12) = "kgf/cm²"
            .Add("kilogram force per square meter,  kgf/m²")
            sFromUnitText(13) = "kgf/m²"
            .Add("kilogram force per square millimeter,  kgf/mm²")
            sFromUnitText(14) = "kgf/mm²"
            .Add("kilopascal,  kPa")
            sFromUnitText(15) = "kPa"
            .Add("kilopound per square inch,  ksi")
            sFromUnitText(16) = "ksi"
            .Add("meter of water (4°C),  m Water")
            sFromUnitText(17) = "m Water"
            .Add("micron,  µ")
            sFromUnitText(18) = "µ"
            .Add("millibar,  mbar")
            sFromUnitText(19) = "mbar"
            .Add("millimeter of mercury (0°C),  mm Hg")
            sFromUnitText(20) = "mm Hg"
            .Add("millimeter of water (4°C),  mm Water")
            sFromUnitText(21) = "mm Water"
            .Add("pascal,  Pa")
            sFromUnitText(22) = "Pa"
            .Add("poundal per square foot,  pdl/ft²")
            sFromUnitText(23) = "pdl/ft²"
            .Add("pound per square foot,  lbf/ft²")
            sFromUnitText(24) = "lbf/ft²"
            .Add("pound per square inch,  psi")
            sFromUnitText(25) = "psi"
            .Add("torr")
            sFromUnitText(26) = "torr"
        End With

        With cboToUnit.Items
            .Add("atmosphere,  atm (kgf/cm²)")
            sToUnitText(00) = "atm (kgf/cm²)"
            .Add("atmosphere (standard),  atm (std)")
            sToUnitText(01) = "atm (std)"
            .Add("bar")
            sToUnitText(02) = "bar"
            .Add("centimeter of mercury (0°C),  cm Hg")
            sToUnitText(03) = "cm Hg"
            .Add("centimeter of water (4°C),  cm Water")
            sToUnitText(04) = "cm Water"
            .Add("dyne per square centimeter,  dyn/cm²")
            sToUnitText(05) = "dyn/cm²"
            .Add("foot of water (39.2°F),  ft Water")
            sToUnitText(06) = "ft Water"
            .Add("gram force per square centimeter")
            sToUnitText(07) = "gf/cm²"
            .Add("inch of mercury (32°F),  in Hg")
            sToUnitText(08) = "in Hg"
            .Add("inch of mercury (60°F),  in Hg")
            sToUnitText(09) = "in Hg"
            .Add("inch of water (39.2°F),  in Water")
            sToUnitText(10) = "in Water"
            .Add("inch of water (60°F),  in Water")
            sToUnitText(11) = "in Water"
            .Add("kilogram force per square centimeter,  kgf/cm²")
            sToUnitText(12) = "kgf/cm²"
            .Add("kilogram force per square meter,  kgf/m²")
            sToUnitText(13) = "kgf/m²"
            .Add("kilogram force per square millimeter,  kgf/mm²")
            sToUnitText(14) = "kgf/mm²"
            .Add("kilopascal,  kPa")
            sToUnitText(15) = "kPa"
            .Add("kilopound per square inch,  ksi")
            sToUnitText(16) = "ksi"
            .Add("meter of water (4°C),  m Water")
            sToUnitText(17) = "m Water"
            .Add("micron,  µ")
            sToUnitText(18) = "µ"
            .Add("millibar,  mbar")
            sToUnitText(19) = "mbar"
            .Add("millimeter of mercury (0°C),  mm Hg")
            sToUnitText(20) = "mm Hg"
            .Add("millimeter of water (4°C),  mm Water")
            sToUnitText(21) = "mm Water"
            .Add("pascal,  Pa")
            sToUnitText(22) = "Pa"
            .Add("poundal per square foot,  pdl/ft²")
            sToUnitText(23) = "pdl/ft²"
            .Add("pound per square foot,  lbf/ft²")
            sToUnitText(24) = "lbf/ft²"
            .Add("pound per square inch,  psi")
            sToUnitText(25) = "psi"
            .Add("torr")
            sToUnitText(26) = "torr"
        End With

        ' 1 / 0.0000101971621297793 is about 98,066.5 Pa, one kgf/cm².
        dblConvFact(01) = 0.0000101971621297793D    'atmosphere,  atm (kgf/cm²)
        ' 1 / 0.00000986923266716013 is about 101,325 Pa.
        dblConvFact(02) = 0.00000986923266716013D   'atmosphere (standard),  atm (std)
        dblConvFact(03) = 0.00001D                  'bar
        dblConvFact(04) = 0.00075006168270417D      'centimeter of mercury (0°C),  cm Hg
        dblConvFact(05) = 0.0101974170652059D       'centimeter of water (4°C),  cm Water
        dblConvFact(06) = 10D                       'dyne per square centimeter,  dyn/cm²
        dblConvFact(07) = 0.000334560927336152D     'foot of water (39.2°F),  ft Water
        dblConvFact(08) = 0.0101971621297793D       'gram force per square centimeter
        dblConvFact(09) = 0.000295300701854617D     'inch of mercury (32°F),  in Hg
        dblConvFact(10) = 0.000296134099474479D     'inch of mercury (60°F),  in Hg
        dblConvFact(11) = 0.00401473112803382D      'inch of water (39.2°F),  in Water
        dblConvFact(12) = 0.0040185810249031D       'inch of water (60°F),  in Water
        dblConvFact(13) = 0.0000101971621297793D    'kilogram force per square centimeter,  kgf/cm²
        dblConvFact(14) = 0.101971621297793D        'kilogram force per square meter,  kgf/m²
        dblConvFact(15) = 0.000000101971621297793D  'kilogram force per square millimeter,  kgf/mm²
        dblConvFact(16) = 0.001D                    'kilopascal,  kPa
        dblConvFact(17) = 0.000000145037737730209D  'kilopound per square inch,  ksi
        dblConvFact(18) = 0.000101974170652059D     'meter of water (4°C),  m Water
        ' This is 1000 times the mm Hg factor, so a micron here is a thousandth of a millimeter of
        ' mercury.
        dblConvFact(19) = 7.50063782710726D         'micron,  µ
        dblConvFact(20) = 0.01D                     'millibar,  mbar
        dblConvFact(21) = 0.00750063782710726D      'millimeter of mercury (0°C),  mm Hg
        ' The water-column factors scale by 10 and 1000 from the cm entry: mm is ten times it and
        ' m a hundredth of it.
        dblConvFact(22) = 0.101974170652059D        'millimeter of water (4°C),  mm Water
        dblConvFact(23) = 1D                        'pascal,  Pa
        dblConvFact(24) = 0.671968975139507D        'poundal per square foot,  pdl/ft²
        dblConvFact(25) = 0.0208854342331501D       'pound per square foot,  lbf/ft²
        ' 1 / 0.000145037737730209 is about 6894.76 Pa per psi. The ksi factor is this value
        ' divided by 1000.
        dblConvFact(26) = 0.000145037737730209D     'pound per square inch,  psi
        ' Torr shares the mm Hg factor at index 21, so the two convert one to one.
        dblConvFact(27) = 0.00750063782710726D      'torr
    End Sub
#End Region

#Region "SI Prefixes"
    ''' <summary>
    ''' Decimal and binary prefixes, measured against the bare base unit (item 10, factor 1 at index
    ''' 11). Each binary prefix follows the decimal prefix nearest its size, so the list stays in
    ''' ascending order of size.
    ''' </summary>
    Private Sub SI_Prefixes()

        ' SI Prefixes

        '        Binary Multiple Prefixes
        '================================'========
        '   Name      Symbol   Value    Convert
        '================================'========
        'y kibi      Ki       2^10      1.024 x 10^3
        'y mebi      Mi       2^20      1.048 576 x 10^6
        'y gibi      Gi       2^30      1.073 741 824 x 10^9
        'y tebi      Ti       2^40      1.099 511 627 776 x 10^12
        'y pebi      Pi       2^50      1,125 899 906 842 624 x 10^15
        'y exbi      Ei       2^60      1.152 921 504 606 846 976 x 10^18

        With cboFromUnit.Items
            .Add("yocto,  y")
            sFromUnitText(00) = "y"
            .Add("zepto,  z")
            sFromUnitText(01) = "z"
            .Add("atto,  a")
            sFromUnitText(02) = "a"
            .Add("femto,  f")
            sFromUnitText(03) = "f"
            .Add("pico,  p")
            sFromUnitText(04) = "p"
            .Add("nano,  n")
            sFromUnitText(05) = "n"
            .Add("micro,  µ")
            sFromUnitText(06) = "µ"
            .Add("milli,  m")
            sFromUnitText(07) = "m"
            .Add("centi,  c")
            sFromUnitText(08) = "c"
            .Add("deci,  d")
            sFromUnitText(09) = "d"
            .Add("base unit")
            sFromUnitText(10) = "base unit"
            .Add("deca  or  deka,  da")
            sFromUnitText(11) = "da"
            .Add("hecto,  h")
            sFromUnitText(12) = "h"
            .Add("kilo,  k")
            sFromUnitText(13) = "k"
            .Add("kibi,  Ki")
            sFromUnitText(14) = "Ki"
            .Add("mega,  M")
            sFromUnitText(15) = "M"
            .Add("mebi,  Mi")
            sFromUnitText(16) = "Mi"
            .Add("giga,  G")
            sFromUnitText(17) = "G"
            .Add("gibi,  Gi")
            sFromUnitText(18) = "Gi"
            .Add("tera,  T")
            sFromUnitText(19) = "T"
            .Add("tebi,  Ti")
            sFromUnitText(20) = "Ti"
            .Add("peta,  P")
            sFromUnitText(21) = "P"
            .Add("pebi,  Pi")
            sFromUnitText(22) = "Pi"
            .Add("exa,  E")
            sFromUnitText(23) = "E"
            .Add("exbi,  Ei")
            sFromUnitText(24) = "Ei"
            .Add("zetta,  Z")
            sFromUnitText(25) = "Z"
            .Add("yotta,  Y")
            sFromUnitText(26) = "Y"

        End With

        With cboToUnit.Items
            .Add("yocto,  y")
            sToUnitText(00) = "y"
            .Add("zepto,  z")
            sToUnitText(01) = "z"
            .Add("atto,  a")
            sToUnitText(02) = "a"
            .Add("femto,  f")
            sToUnitText(03) = "f"
            .Add("pico,  p")
            sToUnitText(04) = "p"
            .Add("nano,  n")
            sToUnitText(05) = "n"
            .Add("micro,  µ")
            sToUnitText(06) = "µ"
            .Add("milli,  m")
            sToUnitText(07) = "m"
            .Add("centi,  c")
            sToUnitText(08) = "c"
            .Add("deci,  d")
            sToUnitText(09) = "d"
            .Add("base unit")
            sToUnitText(10) = "base unit"
            .Add("deca  or  deka,  da")
            sToUnitText(11) = "da"
            .Add("hecto,  h")
            sToUnitText(12) = "h"
            .Add("kilo,  k")
            sToUnitText(13) = "k"
            .Add("kibi,  Ki")
            sToUnitText(14) = "Ki"
            .Add("mega,  M")
            sToUnitText(15) = "M"
            .Add("mebi,  Mi")
            sToUnitText(16) = "Mi"
            .Add("giga,  G")
            sToUnitText(17) = "G"
            .Add("gibi,  Gi")
            sToUnitText(18) = "Gi"
            .Add("tera,  T")
            sToUnitText(19) = "T"
            .Add("tebi,  Ti")
            sToUnitText(20) = "Ti"
            .Add("peta,  P")
            sToUnitText(21) = "P"
            .Add("pebi,  Pi")
            sToUnitText(22) = "Pi"
            .Add("exa,  E")
            sToUnitText(23) = "E"
            .Add("exbi,  Ei")
            sToUnitText(24) = "Ei"
            .Add("zetta,  Z")
            sToUnitText(25) = "Z"
            .Add("yotta,  Y")
            sToUnitText(26) = "Y"

        End With

        ' Decimal holds magnitudes up to about 7.9 x 10^28, so 10^24 fits. Multiplying a value
        ' above about 79,228 by this factor passes that limit and throws OverflowException.
        dblConvFact(01) = 1000000000000000000000000D         'yocto,  y
        dblConvFact(02) = 1000000000000000000000D            'zepto,  z
        dblConvFact(03) = 1000000000000000000D               'atto,  a
        dblConvFact(04) = 1000000000000000D                  'femto,  f
        dblConvFact(05) = 1000000000000D                     'pico,  p
        dblConvFact(06) = 1000000000D                        'nano,  n
        dblConvFact(07) = 1000000D                           'micro,  µ
        dblConvFact(08) = 1000D                              'milli,  m
        dblConvFact(9) = 100D                                'centi,  c
        dblConvFact(10) = 10D                                'deci,  d
        dblConvFact(11) = 1D                                 'base unit
        dblConvFact(12) = 0.1D                               'deca  or  deka,  da
        dblConvFact(13) = 0.01D                              'hecto,  h
        dblConvFact(14) = 0.001D                             'kilo,  k
        ' 0.0009765625 is exactly 1 / 1024, and the mebi entry below is exactly 1 / 2^20.
        dblConvFact(15) = 0.0009765625D                      'kibi,  Ki
        dblConvFact(16) = 0.000001D                          'mega,  M
        dblConvFact(17) = 0.00000095367431640625D            'mebi,  Mi
        dblConvFact(18) = 0.000000001D                       'giga,  G
        ' From gibi upward, the factors are rounded decimals of 1 / 2^30, 1 / 2^40 and so on. One
        ' Gi therefore comes to about 1,073,741,824 base units rather than that value exactly. The
        ' exbi entry keeps nine significant digits.
        dblConvFact(19) = 0.000000000931322574615479D        'gibi,  Gi
        dblConvFact(20) = 0.000000000001D                    'tera,  T
        dblConvFact(21) = 0.000000000000909494701772928D     'tebi,  Ti
        dblConvFact(22) = 0.000000000000001D                 'peta,  P
        dblConvFact(23) = 0.0000000000000008881784197001D    'pebi,  Pi
        dblConvFact(24) = 0.000000000000000001D              'exa,  E
        dblConvFact(25) = 0.000000000000000000867361738D     'exbi,  Ei
        dblConvFact(26) = 0.000000000000000000001D           'zetta,  Z
        ' Decimal carries at most 28 decimal places, so any factor smaller than 10^-28 would round
        ' to zero.
        dblConvFact(27) = 0.000000000000000000000001D        'yotta, Y
    End Sub
#End Region

#Region "Solid Angle"

    ''' <summary>
    ''' Solid angle, with the steradian as base unit (factor 1 at index 5). Symbols reach index 4
    ''' and factors index 5.
    ''' </summary>
    Private Sub Solid_Angle()
        ' Solid Angle
        'hemisphere
        'octant
        'sphere
        'square degree
        'steradian           sr

        With cboFromUnit.Items
            .Add("hemisphere")
            sFromUnitText(00) = "hemisphere"
            .Add("octant")
            sFromUnitText(01) = "octant"
            .Add("sphere")
            sFromUnitText(02) = "sphere"
            .Add("square degree")
            ' The symbol differs from the list text, so the list text and the symbol shown need
            ' not match.
            sFromUnitText(03) = "°²"
            .Add("steradian")
            sFromUnitText(04) = "sr"
        End With

        With cboToUnit.Items
            .Add("hemisphere")
            sToUnitText(00) = "hemisphere"
            .Add("octant")
            sToUnitText(01) = "octant"
            .Add("sphere")
            sToUnitText(02) = "sphere"
            .Add("square degree")
            sToUnitText(03) = "°²"
            .Add("steradian")
            sToUnitText(04) = "sr"
        End With

        ' Each factor is the inverse of the unit's size in steradians. A hemisphere is 2π sr,
        ' giving 1 / (2π) = 0.159154943091895.
        dblConvFact(01) = 0.159154943091895D    'hemisphere
        ' An octant is an eighth of a sphere, 4π / 8 = π/2 sr, giving 2 / π = 0.636619772367581.
        dblConvFact(02) = 0.636619772367581D    'octant
        ' A sphere is 4π sr, giving 1 / (4π) = 0.0795774715459477.
        dblConvFact(03) = 0.0795774715459477D   'sphere
        ' (180 / π)² is about 3282.806 square degrees in one steradian.
        dblConvFact(04) = 3282.80635001174D     'square degree
        dblConvFact(05) = 1D                    'steradian
    End Sub
#End Region

#Region "Specific Heat Capacity"
    ''' <summary>
    ''' Specific heat capacity, with J/(kg°C) as base unit (factor 1 at index 6). Symbols reach
    ''' index 6 and factors index 7.
    ''' </summary>
    Private Sub Specific_Heat()
        '0 Btu/(lbm°F)                                                    BTU per pound mass deg F (intl)
        '1 Btu/(lbm°F)                                                    BTU per pound mass deg F (therm)
        '2 cal/(g°C)                                                      calorie per gram deg C (intl)
        '3 cal/(g°C)                                                      calorie per gram deg C (therm)
        '4 J/(g°C)                                                        joule per gram deg C
        '5 J/(kg°C)                                                       joule per kilogram deg C
        '6 kW-h/(kg°C)                                                    kilowatt hour per kilogram deg C

        With cboFromUnit.Items
            .Add("BTU per pound mass deg F (intl),  Btu/(lbm°F)")
            sFromUnitText(00) = "Btu/(lbm°F)"
            .Add("BTU per pound mass deg F (therm),  Btu/(lbm°F)")
            sFromUnitText(01) = "Btu/(lbm°F)"
            .Add("calorie per gram deg C (intl),  cal/(g°C)")
            sFromUnitText(02) = "cal/(g°C)"
            .Add("calorie per gram deg C (therm),  cal/(g°C)")
            sFromUnitText(03) = "cal/(g°C)"
            .Add("joule per gram deg C,  J/(g°C)")
            sFromUnitText(04) = "J/(g°C)"
            .Add("joule per kilogram deg C,  J/(kg°C)")
            sFromUnitText(05) = "J/(kg°C)"
            .Add("kilowatt hour per kilogram deg C,  kW-h/(kg°C)")
            sFromUnitText(06) = "kW-h/(kg°C)"
        End With

        With cboToUnit.Items
            .Add("BTU per pound mass deg F (intl),  Btu/(lbm°F)")
            sToUnitText(00) = "Btu/(lbm°F)"
            .Add("BTU per pound mass deg F (therm),  Btu/(lbm°F)")
            sToUnitText(01) = "Btu/(lbm°F)"
            .Add("calorie per gram deg C (intl),  cal/(g°C)")
            sToUnitText(02) = "cal/(g°C)"
            .Add("calorie per gram deg C (therm),  cal/(g°C)")
            sToUnitText(03) = "cal/(g°C)"
            .Add("joule per gram deg C,  J/(g°C)")
            sToUnitText(04) = "J/(g°C)"
            .Add("joule per kilogram deg C,  J/(kg°C)")
            sToUnitText(05) = "J/(kg°C)"
            .Add("kilowatt hour per kilogram deg C,  kW-h/(kg°C)")
            sToUnitText(06) = "kW-h/(kg°C)"
        End With

        ' The intl BTU per lbm °F equals the intl calorie per g °C, 4186.8 J/(kg°C), so indices 1
        ' and 3 share a factor. The therm pair at indices 2 and 4 share 1/4184 the same way.
        dblConvFact(01) = 0.000238845896627496D     'BTU per pound mass deg F (intl)
        dblConvFact(02) = 0.000239005736137667D     'BTU per pound mass deg F (therm)
        dblConvFact(03) = 0.000238845896627496D     'calorie per gram deg C (intl)
        dblConvFact(04) = 0.000239005736137667D     'calorie per gram deg C (therm)
        dblConvFact(05) = 0.001D                    'joule per gram deg C
        dblConvFact(06) = 1D                        'joule per kilogram deg C
        ' One kilowatt hour is 3,600,000 J, so the factor is 1 / 3,600,000.
        dblConvFact(07) = 0.000000277777777777777D  'kilowatt hour per kilogram deg C
    End Sub
#End Region

End Class

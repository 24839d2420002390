Imports Microsoft.Win32
Imports OpenNETCF.win32

Partial Public Class frmSolteViaPPC
    Inherits System.Windows.Forms.Form

#Region "Variables"
#End Region

#Region "Property Units"
#Region "Dynamic Viscosity"
    ''' <summary>
    ''' Fills both lists for dynamic viscosity with pascal second as the base unit, factor 1, shared
    ''' with N-s/m² and kg/(m-s). Needs at least 16 slots in each label array and 17 in dblConvFact.
    ''' A shorter array throws IndexOutOfRangeException partway through, leaving the combos partly
    ''' filled.
    ''' </summary>
    Private Sub Dynamic_Viscosity()

        'Set Unity Conversion Factorfields to Array
        'centipoise
        cboFromUnit.Items.Add("centipoise")
        ' The From entries, the To entries and the factors must stay in one order. Adding or
        ' moving a unit means changing all three together.
        sFromUnitText(0) = "centipoise"

        'dyne second per square centimeter,  dyn-s/cm²
        cboFromUnit.Items.Add("dyne second per square centimeter,  dyn-s/cm²")
        sFromUnitText(1) = "dyn-s/cm²"

        'gram force second per square centimeter,  gf-s/cm²
        cboFromUnit.Items.Add("gram force second per square centimeter,  gf-s/cm²")
        sFromUnitText(2) = "gf-s/cm²"

        'gram per centimeter second,  g/(cm-s)
        cboFromUnit.Items.Add("gram per centimeter second,  g/(cm-s)")
        sFromUnitText(3) = "g/(cm-s)"

        'kilogram per meter hour,  kg/(m-h)
        cboFromUnit.Items.Add("kilogram per meter hour,  kg/(m-h)")
        sFromUnitText(4) = "kg/(m-h)"

        'kilogram per meter second,  kg/(m-s)
        cboFromUnit.Items.Add("kilogram per meter second,  kg/(m-s)")
        sFromUnitText(5) = "kg/(m-s)"

        'newton second per square meter,  N-s/m²
        cboFromUnit.Items.Add("newton second per square meter,  N-s/m²")
        sFromUnitText(6) = "N-s/m²"

        'pascal second,  Pa-s
        cboFromUnit.Items.Add("pascal second,  Pa-s")
        sFromUnitText(7) = "Pa-s"

        'poise
        cboFromUnit.Items.Add("poise")
        sFromUnitText(8) = "poise"

        'poundal second per square foot,  pdl-s/ft²
        cboFromUnit.Items.Add("poundal second per square foot,  pdl-s/ft²")
        sFromUnitText(9) = "pdl-s/ft²"

        'pound force second per square foot,  lbf-s/ft²
        cboFromUnit.Items.Add("pound force second per square foot,  lbf-s/ft²")
        sFromUnitText(10) = "lbf-s/ft²"

        'pound force second per square inch,  lbf-s/in²
        cboFromUnit.Items.Add("pound force second per square inch,  lbf-s/in²")
        sFromUnitText(11) = "lbf-s/in²"

        'pound mass per foot hour,  lbm/(ft-h)
        cboFromUnit.Items.Add("pound mass per foot hour,  lbm/(ft-h)")
        sFromUnitText(12) = "lbm/(ft-h)"

        'pound mass per foot second,  lbm/(ft-s)
        cboFromUnit.Items.Add("pound mass per foot second,  lbm/(ft-s)")
        sFromUnitText(13) = "lbm/(ft-s)"

        'pound mass per inch second,  lbm/(in-s)
        cboFromUnit.Items.Add("pound mass per inch second,  lbm/(in-s)")
        sFromUnitText(14) = "lbm/(in-s)"

        'slug per foot second,  slug/(ft-s)
        cboFromUnit.Items.Add("slug per foot second,  slug/(ft-s)")
        sFromUnitText(15) = "slug/(ft-s)"

        'Set Final Conversion Factorfields to Array
        'centipoise
        cboToUnit.Items.Add("centipoise")
        ' Same units in the same order as the From list, so either combo's index picks the same
        ' factor.
        sToUnitText(0) = "centipoise"

        'dyne second per square centimeter,  dyn-s/cm²
        cboToUnit.Items.Add("dyne second per square centimeter,  dyn-s/cm²")
        sToUnitText(1) = "dyn-s/cm²"

        'gram force second per square centimeter,  gf-s/cm²
        cboToUnit.Items.Add("gram force second per square centimeter,  gf-s/cm²")
        sToUnitText(2) = "gf-s/cm²"

        'gram per centimeter second,  g/(cm-s)
        cboToUnit.Items.Add("gram per centimeter second,  g/(cm-s)")
        sToUnitText(3) = "g/(cm-s)"

        'kilogram per meter hour,  kg/(m-h)
        cboToUnit.Items.Add("kilogram per meter hour,  kg/(m-h)")
        sToUnitText(4) = "kg/(m-h)"

        'kilogram per meter second,  kg/(m-s)
        cboToUnit.Items.Add("kilogram per meter second,  kg/(m-s)")
        sToUnitText(5) = "kg/(m-s)"

        'newton second per square meter,  N-s/m²
        cboToUnit.Items.Add("newton second per square meter,  N-s/m²")
        sToUnitText(6) = "N-s/m²"

        'pascal second,  Pa-s
        cboToUnit.Items.Add("pascal second,  Pa-s")
        sToUnitText(7) = "Pa-s"

        'poise
        cboToUnit.Items.Add("poise")
        sToUnitText(8) = "poise"

        'poundal second per square foot,  pdl-s/ft²
        cboToUnit.Items.Add("poundal second per square foot,  pdl-s/ft²")
        sToUnitText(9) = "pdl-s/ft²"

        'pound force second per square foot,  lbf-s/ft²
        cboToUnit.Items.Add("pound force second per square foot,  lbf-s/ft²")
        sToUnitText(10) = "lbf-s/ft²"

        'pound force second per square inch,  lbf-s/in²
        cboToUnit.Items.Add("pound force second per square inch,  lbf-s/in²")
        sToUnitText(11) = "lbf-s/in²"

        'pound mass per foot hour,  lbm/(ft-h)
        cboToUnit.Items.Add("pound mass per foot hour,  lbm/(ft-h)")
        sToUnitText(12) = "lbm/(ft-h)"

        'pound mass per foot second,  lbm/(ft-s)
        cboToUnit.Items.Add("pound mass per foot second,  lbm/(ft-s)")
        sToUnitText(13) = "lbm/(ft-s)"

        'pound mass per inch second,  lbm/(in-s)
        cboToUnit.Items.Add("pound mass per inch second,  lbm/(in-s)")
        sToUnitText(14) = "lbm/(in-s)"

        'slug per foot second,  slug/(ft-s)
        cboToUnit.Items.Add("slug per foot second,  slug/(ft-s)")
        ' Worked values for the factors below. 1 Pa-s is 10 poise or 1000 centipoise. kg/(m-h) is
        ' 3600 because an hour has 3600 s. gf-s/cm² is 10 / 980.665 = 0.0101972. lbf-s/in² is the
        ' lbf-s/ft² factor divided by 144. lbm/(ft-h) is 0.671969 × 3600 = 2419.09. The pairs with
        ' equal factors, pdl-s/ft² with lbm/(ft-s) and lbf-s/ft² with slug/(ft-s), are the same
        ' physical amount.
        sToUnitText(15) = "slug/(ft-s)"

        'Define conversion factor that will be used form converting from 1st entry
        'centipoise
        dblConvFact(1) = 1000
        'dyne second per square centimeter,  dyn-s/cm²
        dblConvFact(2) = 10
        'gram force second per square centimeter,  gf-s/cm²
        dblConvFact(3) = 0.0101971621297793D
        'gram per centimeter second,  g/(cm-s)
        dblConvFact(4) = 10
        'kilogram per meter hour,  kg/(m-h)
        dblConvFact(5) = 3600
        'kilogram per meter second,  kg/(m-s)
        dblConvFact(6) = 1
        'newton second per square meter,  N-s/m²
        dblConvFact(7) = 1
        'pascal second,  Pa-s
        dblConvFact(8) = 1
        'poise
        dblConvFact(9) = 10
        'poundal second per square foot,  pdl-s/ft²
        dblConvFact(10) = 0.671968975139507D
        'pound force second per square foot,  lbf-s/ft²
        dblConvFact(11) = 0.0208854342331501D
        'pound force second per square inch,  lbf-s/in²
        dblConvFact(12) = 0.000145037737730209D
        'pound mass per foot hour,  lbm/(ft-h)
        dblConvFact(13) = 2419.08831050222D
        'pound mass per foot second,  lbm/(ft-s)
        dblConvFact(14) = 0.671968975139507D
        'pound mass per inch second,  lbm/(in-s)
        dblConvFact(15) = 0.0559974145949589D
        'slug per foot second,  slug/(ft-s)
        dblConvFact(16) = 0.0208854342331501D
    End Sub
#End Region

#Region "Energy and Work"
    ''' <summary>
    ''' Fills both lists for energy and work with joule as the base unit, factor 1, as is watt
    ''' second. Needs at least 32 slots in each label array and 33 in dblConvFact.
    ''' </summary>
    Private Sub Energy_Work()

        'British thermal unit (intl),  Btu
        cboFromUnit.Items.Add("British thermal unit (intl),  Btu")
        sFromUnitText(0) = "Btu (IT)"

        'British thermal unit (US)
        cboFromUnit.Items.Add("British thermal unit (US),  Btu")
        sFromUnitText(1) = "Btu (US)"

        'British thermal unit (therm),  Btu
        cboFromUnit.Items.Add("British thermal unit (therm),  Btu")
        sFromUnitText(2) = "Btu (th)"

        'calorie (intl)
        cboFromUnit.Items.Add("calorie (intl)")
        sFromUnitText(3) = "cal (IT)"

        ' calorie (15C)
        cboFromUnit.Items.Add("calorie (15°C)")
        sFromUnitText(4) = "cal (15°C)"

        'calorie (therm)
        cboFromUnit.Items.Add("calorie (therm)")
        sFromUnitText(5) = "cal (th)"

        'electron volt,  eV
        cboFromUnit.Items.Add("electron volt,  eV")
        sFromUnitText(6) = "eV"

        'equiv nat. gas cubic foot,  ft³
        cboFromUnit.Items.Add("equiv nat. gas cubic foot,  ft³")
        sFromUnitText(7) = "ft³"

        'equiv nat. gas cubic meter,  m³
        cboFromUnit.Items.Add("equiv nat. gas cubic meter,  m³")
        sFromUnitText(8) = "m³"

        'equiv crude oil barrel,  bbl
        cboFromUnit.Items.Add("equiv crude oil barrel,  bbl")
        sFromUnitText(9) = "bbl oil"

        'equiv crude oil cubic meter,  m³
        cboFromUnit.Items.Add("equiv crude oil cubic meter,  m³")
        ' The label "m³" is also used at index 8 for natural gas. Only the combo text says which
        ' one is meant.
        sFromUnitText(10) = "m³"

        'equiv crude oil ton,  ton
        cboFromUnit.Items.Add("equiv crude oil ton,  ton")
        sFromUnitText(11) = "ton"

        'equiv coal kg,  kg
        cboFromUnit.Items.Add("equiv coal kg,  kg")
        sFromUnitText(12) = "kg"

        'erg
        cboFromUnit.Items.Add("erg")
        sFromUnitText(13) = "erg"

        'foot pound force,  ft-lbf
        cboFromUnit.Items.Add("foot pound force,  ft-lbf")
        sFromUnitText(14) = "ft-lbf"

        'foot poundal,  ft-pdl
        cboFromUnit.Items.Add("foot poundal,  ft-pdl")
        sFromUnitText(15) = "ft-pdl"

        'inch pound force,  in-lbf
        cboFromUnit.Items.Add("inch pound force,  in-lbf")
        sFromUnitText(16) = "in-lbf"

        'gigajoule,  GJ
        cboFromUnit.Items.Add("gigajoule,  GJ")
        sFromUnitText(17) = "GJ"

        'hartree
        cboFromUnit.Items.Add("hartree")
        sFromUnitText(18) = "hartree"

        'joule,  J
        cboFromUnit.Items.Add("joule,  J")
        sFromUnitText(19) = "J"

        'kilocalorie (intl),  kcal
        cboFromUnit.Items.Add("kilocalorie (intl),  kcal")
        sFromUnitText(20) = "kcal(IT)"

        'kilocalorie (15°C),  kcal
        cboFromUnit.Items.Add("kilocalorie (15°C),  kcal")
        sFromUnitText(21) = "kcal(15°C)"

        'kilocalorie (therm),  kcal
        cboFromUnit.Items.Add("kilocalorie (therm),  kcal")
        sFromUnitText(22) = "kcal(th)"

        'kilojoule,  kJ
        cboFromUnit.Items.Add("kilojoule,  kJ")
        sFromUnitText(23) = "kJ"

        'kilowatt hour,  kW-h
        cboFromUnit.Items.Add("kilowatt hour,  kW-h")
        sFromUnitText(24) = "kW-h"

        'megajoule,  MJ
        cboFromUnit.Items.Add("megajoule,  MJ")
        sFromUnitText(25) = "MJ"

        'megaton (nuclear equiv TNT)
        cboFromUnit.Items.Add("megaton (nuclear equiv TNT)")
        sFromUnitText(26) = "megaton"

        ' therm (EC)
        cboFromUnit.Items.Add("therm (European)")
        sFromUnitText(27) = "therm (Euro)"

        ' therm (US)
        cboFromUnit.Items.Add("therm (US)")
        sFromUnitText(28) = "therm (US)"

        ' ton (nuclear equiv TNT)
        cboFromUnit.Items.Add("ton (nuclear equiv TNT)")
        sFromUnitText(29) = "ton (TNT)"

        'watt hour, W-h
        cboFromUnit.Items.Add("watt hour,  W-h")
        sFromUnitText(30) = "W-h"

        'watt second, W-s
        cboFromUnit.Items.Add("watt second,  W-s")
        sFromUnitText(31) = "W-s"

        'to
        'British thermal unit (intl),  Btu
        cboToUnit.Items.Add("British thermal unit (intl),  Btu")
        sToUnitText(0) = "Btu (IT)"

        'British thermal unit (US)
        cboToUnit.Items.Add("British thermal unit (US),  Btu")
        sToUnitText(1) = "Btu (US)"

        'British thermal unit (therm),  Btu
        cboToUnit.Items.Add("British thermal unit (therm),  Btu")
        sToUnitText(2) = "Btu (th)"

        'calorie (intl)
        cboToUnit.Items.Add("calorie (intl)")
        sToUnitText(3) = "cal (IT)"

        ' calorie (15C)
        cboToUnit.Items.Add("calorie (15°C)")
        sToUnitText(4) = "cal (15°C)"

        'calorie (therm)
        cboToUnit.Items.Add("calorie (therm)")
        sToUnitText(5) = "cal (th)"

        'electron volt,  eV
        cboToUnit.Items.Add("electron volt,  eV")
        sToUnitText(6) = "eV"

        'equiv nat. gas cubic foot,  ft³
        cboToUnit.Items.Add("equiv nat. gas cubic foot,  ft³")
        sToUnitText(7) = "ft³"

        'equiv nat. gas cubic meter,  m³
        cboToUnit.Items.Add("equiv nat. gas cubic meter,  m³")
        sToUnitText(8) = "m³"

        'equiv crude oil barrel,  bbl
        cboToUnit.Items.Add("equiv crude oil barrel,  bbl")
        sToUnitText(9) = "bbl oil"

        'equiv crude oil cubic meter,  m³
        cboToUnit.Items.Add("equiv crude oil cubic meter,  m³")
        sToUnitText(10) = "m³"

        'equiv crude oil ton,  ton
        cboToUnit.Items.Add("equiv crude oil ton,  ton")
        sToUnitText(11) = "ton"

        'equiv coal kg,  kg
        cboToUnit.Items.Add("equiv coal kg,  kg")
        sToUnitText(12) = "kg"

        'erg
        cboToUnit.Items.Add("erg")
        sToUnitText(13) = "erg"

        'foot pound force,  ft-lbf
        cboToUnit.Items.Add("foot pound force,  ft-lbf")
        sToUnitText(14) = "ft-lbf"

        'foot poundal,  ft-pdl
        cboToUnit.Items.Add("foot poundal,  ft-pdl")
        sToUnitText(15) = "ft-pdl"

        'inch pound force,  in-lbf
        cboToUnit.Items.Add("inch pound force,  in-lbf")
        sToUnitText(16) = "in-lbf"

        'gigajoule,  GJ
        cboToUnit.Items.Add("gigajoule,  GJ")
        sToUnitText(17) = "GJ"

        'hartree
        cboToUnit.Items.Add("hartree")
        sToUnitText(18) = "hartree"

        'joule,  J
        cboToUnit.Items.Add("joule,  J")
        sToUnitText(19) = "J"

        'kilocalorie (intl),  kcal
        cboToUnit.Items.Add("kilocalorie (intl),  kcal")
        sToUnitText(20) = "kcal(IT)"

        'kilocalorie (15°C),  kcal
        cboToUnit.Items.Add("kilocalorie (15°C),  kcal")
        sToUnitText(21) = "kcal(15°C)"

        'kilocalorie (therm),  kcal
        cboToUnit.Items.Add("kilocalorie (therm),  kcal")
        sToUnitText(22) = "kcal(th)"

        'kilojoule,  kJ
        cboToUnit.Items.Add("kilojoule,  kJ")
        sToUnitText(23) = "kJ"

        'kilowatt hour,  kW-h
        cboToUnit.Items.Add("kilowatt hour,  kW-h")
        sToUnitText(24) = "kW-h"

        'megajoule,  MJ
        cboToUnit.Items.Add("megajoule,  MJ")
        sToUnitText(25) = "MJ"

        'megaton (nuclear equiv TNT)
        cboToUnit.Items.Add("megaton (nuclear equiv TNT)")
        sToUnitText(26) = "megaton"

        ' therm (EC)
        cboToUnit.Items.Add("therm (European)")
        sToUnitText(27) = "therm (Euro)"

        ' therm (US)
        cboToUnit.Items.Add("therm (US)")
        sToUnitText(28) = "therm (US)"

        ' ton (nuclear equiv TNT)
        cboToUnit.Items.Add("ton (nuclear equiv TNT)")
        sToUnitText(29) = "ton (TNT)"

        'watt hour, W-h
        cboToUnit.Items.Add("watt hour,  W-h")
        sToUnitText(30) = "W-h"

        'watt second, W-s
        cboToUnit.Items.Add("watt second,  W-s")
        ' Checks on the factors below. Each kcal factor is the matching cal factor divided by
        ' 1000. in-lbf is 12 times ft-lbf (0.737562 × 12 = 8.850746). ft-pdl is ft-lbf times
        ' 32.174. ton TNT is the thermochemical calorie factor times 1e-9, and megaton is another
        ' 1e-6 smaller. Each therm is its matching Btu factor divided by 100000. The megaton
        ' literal already uses all 28 decimal places Decimal can hold, so no further digits would
        ' be kept. The eV factor, about 6.24e18, is still far inside Decimal's limit of about
        ' 7.9e28.
        sToUnitText(31) = "W-s"

        'conversions
        'British thermal unit (intl),  Btu
        dblConvFact(1) = 0.000947817120313317D

        'British thermal unit (US)
        dblConvFact(2) = 0.000948043427973348D

        'British thermal unit (therm),  Btu
        dblConvFact(3) = 0.000948451414753298D

        'calorie (intl)
        dblConvFact(4) = 0.238845896627496D

        ' calorie (15°C)
        dblConvFact(5) = 0.238902957618615D

        'calorie (therm)
        dblConvFact(6) = 0.239005736137667D

        'electron volt,  eV
        dblConvFact(7) = 6241509744511530000D

        'equiv nat. gas cubic foot,  ft³
        dblConvFact(8) = 0.000000923119209321664D

        'equiv nat. gas cubic meter,  m³
        dblConvFact(9) = 0.0000000261398250364899D

        'equiv crude oil barrel,  bbl
        dblConvFact(10) = 0.000000000169253057198807D

        'equiv crude oil cubic meter,  m³
        dblConvFact(11) = 0.000000000026909085722332D

        'equiv crude oil ton,  ton
        dblConvFact(12) = 0.0000000000235777409099077D

        'equiv coal kg,  kg
        dblConvFact(13) = 0.000000035095723586081D

        'erg
        dblConvFact(14) = 10000000

        'foot pound force,  ft-lbf
        dblConvFact(15) = 0.737562149277265D

        'foot poundal,  ft-pdl
        dblConvFact(16) = 23.7303604042319D

        'inch pound force,  in-lbf
        dblConvFact(17) = 8.85074579132719D

        'gigajoule,  GJ
        dblConvFact(18) = 0.000000001D

        'hartree
        dblConvFact(19) = 229368319647690000D

        'joule,  J
        dblConvFact(20) = 1

        'kilocalorie (intl),  kcal
        dblConvFact(21) = 0.000238845896627496D

        'kilocalorie (15°C),  kcal
        dblConvFact(22) = 0.000238902957618615D

        'kilocalorie (therm),  kcal
        dblConvFact(23) = 0.000239005736137667D

        'kilojoule,  kJ
        dblConvFact(24) = 0.001D

        'kilowatt hour,  kW-h
        dblConvFact(25) = 0.000000277777777777777D

        'megajoule,  MJ
        dblConvFact(26) = 0.000001D

        'megaton (nuclear equiv TNT)
        dblConvFact(27) = 0.0000000000000002390057361377D

        ' therm (EC)
        dblConvFact(28) = 0.00000000947817120313317D

        ' therm (US)
        dblConvFact(29) = 0.00000000948043427973349D

        ' ton (nuclear equiv TNT)
        dblConvFact(30) = 0.000000000239005736137667D

        'watt hour, W-h
        dblConvFact(31) = 0.000277777777777777D

        'watt second, W-s
        dblConvFact(32) = 1
    End Sub
#End Region

#Region "Mass Flow Rate"
    ''' <summary>
    ''' Fills both lists for mass flow rate with kilogram per second as the base unit, factor 1.
    ''' Needs at least 17 slots in each label array and 18 in dblConvFact.
    ''' </summary>
    Private Sub Flow_Mass()

        'From
        'kilogram per day,  kg/day
        cboFromUnit.Items.Add("kilogram per day,  kg/day")
        sFromUnitText(0) = "kg/day"
        'kilogram per hour,  kg/hr
        cboFromUnit.Items.Add("kilogram per hour,  kg/hr")
        sFromUnitText(1) = "kg/hr"
        'kilogram per minute,  kg/min
        cboFromUnit.Items.Add("kilogram per minute,  kg/min")
        sFromUnitText(2) = "kg/min"
        'kilogram per second,  kg/s
        cboFromUnit.Items.Add("kilogram per second,  kg/s")
        sFromUnitText(3) = "kg/s"
        'pound per day,  lb/day
        cboFromUnit.Items.Add("pound per day,  lb/day")
        sFromUnitText(4) = "lb/day"
        'pound per hour,  lb/hr
        cboFromUnit.Items.Add("pound per hour,  lb/hr")
        sFromUnitText(5) = "lb/hr"
        'pound per minute,  lb/min
        cboFromUnit.Items.Add("pound per minute,  lb/min")
        sFromUnitText(6) = "lb/min"
        'pound per second,  lb/s
        cboFromUnit.Items.Add("pound per second,  lb/s")
        sFromUnitText(7) = "lb/s"
        'ton(UK) per day,  t/day
        cboFromUnit.Items.Add("ton(UK) per day,  t/day")
        ' UK, US and metric tons share the labels "t/day", "t/hr" and "t/a".
        sFromUnitText(8) = "t/day"
        'ton(UK) per hour,  t/hr
        cboFromUnit.Items.Add("ton(UK) per hour,  t/hr")
        sFromUnitText(9) = "t/hr"
        'ton(UK) per year,  t/a
        cboFromUnit.Items.Add("ton(UK) per year,  t/a")
        sFromUnitText(10) = "t/a"
        'ton(US) per day,  t/day
        cboFromUnit.Items.Add("ton(US) per day,  t/day")
        sFromUnitText(11) = "t/day"
        'ton(US) per hour,  t/hr
        cboFromUnit.Items.Add("ton(US) per hour,  t/hr")
        sFromUnitText(12) = "t/hr"
        'ton(US) per year,  t/a
        cboFromUnit.Items.Add("ton(US) per year,  t/a")
        sFromUnitText(13) = "t/a"
        'tonne per day,  t/day
        cboFromUnit.Items.Add("tonne per day,  t/day")
        sFromUnitText(14) = "t/day"
        'tonne per hour,  t/hr
        cboFromUnit.Items.Add("tonne per hour,  t/hr")
        sFromUnitText(15) = "t/hr"
        'tonne per year,  t/a
        cboFromUnit.Items.Add("tonne per year,  t/a")
        sFromUnitText(16) = "t/a"

        '**********************************************************************
        'TO
        'kilogram per day,  kg/day
        cboToUnit.Items.Add("kilogram per day,  kg/day")
        sToUnitText(0) = "kg/day"
        'kilogram per hour,  kg/hr
        cboToUnit.Items.Add("kilogram per hour,  kg/hr")
        sToUnitText(1) = "kg/hr"
        'kilogram per minute,  kg/min
        cboToUnit.Items.Add("kilogram per minute,  kg/min")
        sToUnitText(2) = "kg/min"
        'kilogram per second,  kg/s
        cboToUnit.Items.Add("kilogram per second,  kg/s")
        sToUnitText(3) = "kg/s"
        'pound per day,  lb/day
        cboToUnit.Items.Add("pound per day,  lb/day")
        sToUnitText(4) = "lb/day"
        'pound per hour,  lb/hr
        cboToUnit.Items.Add("pound per hour,  lb/hr")
        sToUnitText(5) = "lb/hr"
        'pound per minute,  lb/min
        cboToUnit.Items.Add("pound per minute,  lb/min")
        sToUnitText(6) = "lb/min"
        'pound per second,  lb/s
        cboToUnit.Items.Add("pound per second,  lb/s")
        sToUnitText(7) = "lb/s"
        'ton(UK) per day,  t/day
        cboToUnit.Items.Add("ton(UK) per day,  t/day")
        sToUnitText(8) = "t/day"
        'ton(UK) per hour,  t/hr
        cboToUnit.Items.Add("ton(UK) per hour,  t/hr")
        sToUnitText(9) = "t/hr"
        'ton(UK) per year,  t/a
        cboToUnit.Items.Add("ton(UK) per year,  t/a")
        sToUnitText(10) = "t/a"
        'ton(US) per day,  t/day
        cboToUnit.Items.Add("ton(US) per day,  t/day")
        sToUnitText(11) = "t/day"
        'ton(US) per hour,  t/hr
        cboToUnit.Items.Add("ton(US) per hour,  t/hr")
        sToUnitText(12) = "t/hr"
        'ton(US) per year,  t/a
        cboToUnit.Items.Add("ton(US) per year,  t/a")
        sToUnitText(13) = "t/a"
        'tonne per day,  t/day
        cboToUnit.Items.Add("tonne per day,  t/day")
        sToUnitText(14) = "t/day"
        'tonne per hour,  t/hr
        cboToUnit.Items.Add("tonne per hour,  t/hr")
        sToUnitText(15) = "t/hr"
        'tonne per year,  t/a
        cboToUnit.Items.Add("tonne per year,  t/a")
        ' Worked values for the factors below. kg/day is 86400, the seconds in a day. lb/day is
        ' 86400 × 2.20462262 = 190479.39. tonne/day is 86400 / 1000 = 86.4. UK and US ton/day are
        ' 86400 divided by 1016.047 kg and 907.185 kg. Each per-year factor is its per-day factor
        ' times about 365.2422 days, for example 86.4 × 365.2422 ≈ 31556.93 tonne/a.
        sToUnitText(16) = "t/a"

        'conversions
        'kilogram per day,  kg/day
        dblConvFact(1) = 86400

        'kilogram per hour,  kg/hr
        dblConvFact(2) = 3600

        'kilogram per minute,  kg/min
        dblConvFact(3) = 60

        'kilogram per second,  kg/s
        dblConvFact(4) = 1

        'pound per day,  lb/day
        dblConvFact(5) = 190479.394527734D

        'pound per hour,  lb/hr
        dblConvFact(6) = 7936.64143865559D

        'pound per minute,  lb/min
        dblConvFact(7) = 132.277357310927D

        'pound per second,  lb/s
        dblConvFact(8) = 2.20462262184878D

        'ton(UK) per day,  t/day
        dblConvFact(9) = 85.0354439855956D

        'ton(UK) per hour,  t/hr
        dblConvFact(10) = 3.54314349939982D

        'ton(UK) per year,  t/a
        dblConvFact(11) = 31058.5325356388D

        'ton(US) per day,  t/day
        dblConvFact(12) = 95.2396972638671D

        'ton(US) per hour,  t/hr
        dblConvFact(13) = 3.9683207193278D

        'ton(US) per year,  t/a
        dblConvFact(14) = 34785.5564399154D

        'tonne per day,  t/day
        dblConvFact(15) = 86.4D

        'tonne per hour,  t/hr
        dblConvFact(16) = 3.6D

        'tonne per year,  t/a
        dblConvFact(17) = 31556.9259747D

    End Sub
#End Region
#End Region
End Class

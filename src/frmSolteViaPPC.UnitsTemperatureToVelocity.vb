' Fills the form's from-unit and to-unit combo boxes for six unit categories (temperature, thermal
' conductivity, thermal expansion coefficient, time, torque and velocity) and loads the matching
' short-symbol arrays sFromUnitText and sToUnitText. Each category except temperature also writes
' the shared dblConvFact table. Entry k of that table holds how many of the unit at combo index
' k-1 equal one of the category's base unit, whose factor is 1. Each loader writes only slots 1
' through its own unit count. Temperature has no factor table because its scales differ by
' offsets, so Temperature_calc reads both combo selections and converts with formulas. In every
' loader the combo index, its symbol slot and its factor slot (one higher) must stay aligned.
Option Explicit On 

Partial Public Class frmSolteViaPPC
    Inherits System.Windows.Forms.Form


#Region " Windows Form Designer generated code "


#End Region


#Region "Temperature Units"

    ''' <summary>
    ''' Appends five temperature scales to both combos in the same order, so a SelectedIndex of 0 to
    ''' 4 means the same scale in either box and picks the matching Case in Temperature_calc. No
    ''' dblConvFact entries are set here, so whatever an earlier loader wrote there stays.
    ''' </summary>
    Private Sub Temperature()
        cboFromUnit.Items.Add("Degree Celsius,  °C")
        sFromUnitText(0) = "°C"

        cboFromUnit.Items.Add("Degree Fahrenheit,  °F")
        sFromUnitText(1) = "°F"

        cboFromUnit.Items.Add("Degree Rankine,  °R")
        sFromUnitText(2) = "°R"

        cboFromUnit.Items.Add("Degree Réamur,  °r")
        sFromUnitText(3) = "°r"

        cboFromUnit.Items.Add("kelvin,  K")
        sFromUnitText(4) = "K"
        '---------------------- To Unit
        cboToUnit.Items.Add("Degree Celsius,  °C")
        sToUnitText(0) = "°C"

        cboToUnit.Items.Add("Degree Fahrenheit,  °F")
        sToUnitText(1) = "°F"

        cboToUnit.Items.Add("Degree Rankine,  °R")
        sToUnitText(2) = "°R"

        cboToUnit.Items.Add("Degree Réaumur,  °r")
        sToUnitText(3) = "°r"

        cboToUnit.Items.Add("kelvin,  K")
        sToUnitText(4) = "K"

    End Sub

    ''' <summary>
    ''' Converts dblX from the scale selected in cboFromUnit to the one selected in cboToUnit, all
    ''' in Decimal arithmetic even though the locals carry a dbl prefix. Traced for 100 from
    ''' Celsius: F = 100*9/5+32 = 212, R = 671.67, Réaumur = (212-32)*4/9 = 80, K = 373.15.
    ''' </summary>
    Public Function Temperature_calc(ByVal dblX As Decimal) As Decimal
        Dim dblC As Decimal, dblF As Decimal, dblK As Decimal, dblR As Decimal, dblRe As Decimal

        ' The first Select computes all five scales from the input, not just the target, so the
        ' second Select only has to pick one. With no selection (-1) or an index above 4, no Case
        ' runs and every scale stays at Decimal's default 0.
        Select Case cboFromUnit.SelectedIndex
            Case 0 'Celsius
                dblC = dblX
                dblF = dblC * 9 / 5 + 32
                ' Rankine is Fahrenheit shifted by 459.67, so 0 °F = 459.67 °R and 32 °F = 491.67
                ' °R.
                dblR = dblF + 459.67D
                ' Réaumur is taken from Fahrenheit rather than directly from Celsius. Removing the
                ' 32 offset and scaling by 4/9 equals Celsius × 4/5, e.g. 212 °F → 180 × 4/9 = 80.
                dblRe = (dblF - 32) * 4 / 9
                dblK = dblC + 273.15D
            Case 1 'Fahrenheit
                dblF = dblX
                ' Fahrenheit input 212 gives (212-32)*5/9 = 100 °C, and Kelvin is then derived
                ' from that Celsius value as 373.15.
                dblC = (dblF - 32) * 5 / 9
                dblR = dblF + 459.67D
                dblRe = (dblF - 32) * 4 / 9
                dblK = dblC + 273.15D
            Case 2 'Rankine
                dblR = dblX
                ' Rankine input is turned into Fahrenheit first, so 491.67 °R → 32 °F → 0 °C →
                ' 273.15 K. The remaining scales then use the same formulas as the Fahrenheit
                ' case.
                dblF = dblR - 459.67D
                dblC = (dblF - 32) * 5 / 9
                dblRe = (dblF - 32) * 4 / 9
                dblK = dblC + 273.15D

            Case 3 'Reaumur
                dblRe = dblX
                ' Réaumur input goes to Fahrenheit with the inverse factor 9/4: 80 °r → 180 + 32 =
                ' 212 °F, then 100 °C.
                dblF = dblRe * 9 / 4 + 32
                dblC = (dblF - 32) * 5 / 9
                dblR = dblF + 459.67D
                dblK = dblC + 273.15D

            Case 4 'Kelvin
                dblK = dblX
                ' Kelvin input is shifted to Celsius first, so 0 K → -273.15 °C → -459.67 °F → 0
                ' °R.
                dblC = dblK - 273.15D
                dblF = dblC * 9 / 5 + 32
                dblRe = (dblF - 32) * 4 / 9
                dblR = dblF + 459.67D

        End Select

        ' Picks one of the five precomputed values by the to-unit index. With no selection or an
        ' index above 4, no Case matches and the function returns Decimal's default 0, which
        ' cannot be told apart from a real zero result.
        Select Case cboToUnit.SelectedIndex
            Case 0
                Temperature_calc = dblC
            Case 1
                Temperature_calc = dblF
            Case 2
                Temperature_calc = dblR
            Case 3
                Temperature_calc = dblRe
            Case 4
                Temperature_calc = dblK
        End Select

    End Function

#End Region

#Region "Thermal Conductivity Units"

    ''' <summary>
    ''' Loads nine thermal conductivity units. The intl and therm variant of each BTU unit share one
    ''' symbol, so the symbol arrays alone cannot tell them apart; only the combo text and the
    ''' factor differ.
    ''' </summary>
    Private Sub Thermal_Conductivity()

        'Thermal_Conductivity----------------------------------------------------------------------------------------------------------------
        cboFromUnit.Items.Add("BTU per hour foot deg F (intl),  Btu/(h-ft°F)")
        sFromUnitText(0) = "Btu/(h-ft°F)"
        cboFromUnit.Items.Add("BTU per hour foot deg F (therm),  Btu/(h-ft°F)")
        sFromUnitText(1) = "Btu/(h-ft°F)"
        cboFromUnit.Items.Add("BTU inch per hour sq foot deg F (intl),  Btu-in/(h-ft²°F)")
        sFromUnitText(2) = "Btu-in/(h-ft²°F)"
        cboFromUnit.Items.Add("BTU inch per hour sq foot deg F (therm),  Btu-in/(h-ft²°F)")
        sFromUnitText(3) = "Btu-in/(h-ft²°F)"
        cboFromUnit.Items.Add("BTU inch per sec sq foot deg F (intl),  Btu-in/(s-ft²°F)")
        sFromUnitText(4) = "Btu-in/(s-ft²°F)"
        cboFromUnit.Items.Add("BTU inch per sec sq foot deg F (therm),  Btu-in/(s-ft²°F)")
        sFromUnitText(5) = "Btu-in/(s-ft²°F)"
        cboFromUnit.Items.Add("calorie per cm sec deg C (therm),  cal/(cm-s°C)")
        sFromUnitText(6) = "cal/(cm-s°C)"
        cboFromUnit.Items.Add("watt per centimeter deg C,  W/(cm°C)")
        sFromUnitText(7) = "W/(cm°C)"
        cboFromUnit.Items.Add("watt per meter deg C,  W/(m°C)")
        sFromUnitText(8) = "W/(m°C)"

        '---------------------- To Unit
        cboToUnit.Items.Add("BTU per hour foot deg F (intl),  Btu/(h-ft°F)")
        sToUnitText(0) = "Btu/(h-ft°F)"
        cboToUnit.Items.Add("BTU per hour foot deg F (therm),  Btu/(h-ft°F)")
        sToUnitText(1) = "Btu/(h-ft°F)"
        cboToUnit.Items.Add("BTU inch per hour sq foot deg F (intl),  Btu-in/(h-ft²°F)")
        sToUnitText(2) = "Btu-in/(h-ft²°F)"
        cboToUnit.Items.Add("BTU inch per hour sq foot deg F (therm),  Btu-in/(h-ft²°F)")
        sToUnitText(3) = "Btu-in/(h-ft²°F)"
        cboToUnit.Items.Add("BTU inch per sec sq foot deg F (intl),  Btu-in/(s-ft²°F)")
        sToUnitText(4) = "Btu-in/(s-ft²°F)"
        cboToUnit.Items.Add("BTU inch per sec sq foot deg F (therm),  Btu-in/(s-ft²°F)")
        sToUnitText(5) = "Btu-in/(s-ft²°F)"
        cboToUnit.Items.Add("calorie per cm sec deg C (therm),  cal/(cm-s°C)")
        sToUnitText(6) = "cal/(cm-s°C)"
        cboToUnit.Items.Add("watt per centimeter deg C,  W/(cm°C)")
        sToUnitText(7) = "W/(cm°C)"
        cboToUnit.Items.Add("watt per meter deg C,  W/(m°C)")
        sToUnitText(8) = "W/(m°C)"

        'To Convert Factor "LHS = RHS"
        dblConvFact(1) = 0.577789316542998D
        ' Slot k is how many of the unit at combo index k-1 equal 1 W/(m°C), the unit with factor
        ' 1 (slot 9); e.g. slot 8 says 1 W/(m°C) = 0.01 W/(cm°C). Each per-inch-per-ft² factor is
        ' 12 times its per-foot one (0.577789 × 12 ≈ 6.933472), and each per-second form is that
        ' divided by 3600 (≈ 0.001926).
        dblConvFact(2) = 0.57817598243361D
        dblConvFact(3) = 6.93347179851598D
        dblConvFact(4) = 6.93811178920332D
        dblConvFact(5) = 0.00192596438847666D
        dblConvFact(6) = 0.0019272532747787D
        dblConvFact(7) = 0.00239005736137667D
        dblConvFact(8) = 0.01D
        dblConvFact(9) = 1D


    End Sub

#End Region

#Region "Thermal Expansion Coef Units"

    ''' <summary>
    ''' Loads ten thermal expansion coefficient units in the same order for both combos. The
    ''' length-per-length forms cancel their length units, so their factors match those of the
    ''' corresponding per-degree unit.
    ''' </summary>
    Private Sub Thermal_Expansion_Coef()
        cboFromUnit.Items.Add("centimeter per centimeter per deg C,  cm/(cm-°C)")
        sFromUnitText(0) = "cm/(cm-°C)"
        cboFromUnit.Items.Add("inch per inch per deg F,  in/(in-°F)")
        sFromUnitText(1) = "in/(in-°F)"
        cboFromUnit.Items.Add("microinch per inch per deg F,  µin/(in-°F)")
        sFromUnitText(2) = "µin/(in-°F)"
        cboFromUnit.Items.Add("micron per meter per deg C,  µm/(m-°C)")
        sFromUnitText(3) = "µm/(m-°C)"
        cboFromUnit.Items.Add("millimeter per millimeter per deg C,  mm/(mm-°C)")
        sFromUnitText(4) = "mm/(mm-°C)"
        cboFromUnit.Items.Add("per Celsius,  1/°C")
        sFromUnitText(5) = "1/°C"
        cboFromUnit.Items.Add("per Fahrenheit,  1/°F")
        sFromUnitText(6) = "1/°F"
        cboFromUnit.Items.Add("per kelvin,  1/K")
        sFromUnitText(7) = "1/K"
        cboFromUnit.Items.Add("per Rankine,  1/°R")
        sFromUnitText(8) = "1/°R"
        cboFromUnit.Items.Add("per Reaumur,  1/°r")
        sFromUnitText(9) = "1/°r"


        cboToUnit.Items.Add("centimeter per centimeter per deg C,  cm/(cm-°C)")
        sToUnitText(0) = "cm/(cm-°C)"
        cboToUnit.Items.Add("inch per inch per deg F,  in/(in-°F)")
        sToUnitText(1) = "in/(in-°F)"
        cboToUnit.Items.Add("microinch per inch per deg F,  µin/(in-°F)")
        sToUnitText(2) = "µin/(in-°F)"
        cboToUnit.Items.Add("micron per meter per deg C,  µm/(m-°C)")
        sToUnitText(3) = "µm/(m-°C)"
        cboToUnit.Items.Add("millimeter per millimeter per deg C,  mm/(mm-°C)")
        sToUnitText(4) = "mm/(mm-°C)"
        cboToUnit.Items.Add("per Celsius,  1/°C")
        sToUnitText(5) = "1/°C"
        cboToUnit.Items.Add("per Fahrenheit,  1/°F")
        sToUnitText(6) = "1/°F"
        cboToUnit.Items.Add("per kelvin,  1/K")
        sToUnitText(7) = "1/K"
        cboToUnit.Items.Add("per Rankine,  1/°R")
        sToUnitText(8) = "1/°R"
        cboToUnit.Items.Add("per Reaumur,  1/°r")
        sToUnitText(9) = "1/°r"


        'To Convert Factor "LHS = RHS"
        dblConvFact(1) = 1D
        ' Base is per degree Celsius (slot 6); cm/cm, mm/mm and per-kelvin also get 1 because
        ' their degree step equals one Celsius degree. Per-Fahrenheit and per-Rankine units use
        ' 5/9 ≈ 0.5556, the microinch form multiplies that by 10^6, µm/m is 10^6 of the base, and
        ' per-Réaumur is 1.25 because one Réaumur degree spans 1.25 Celsius degrees.
        dblConvFact(2) = 0.555555555555556D
        dblConvFact(3) = 555555.555555556D
        dblConvFact(4) = 1000000D
        dblConvFact(5) = 1D
        dblConvFact(6) = 1D
        dblConvFact(7) = 0.555555555555556D
        dblConvFact(8) = 1D
        dblConvFact(9) = 0.555555555555556D
        dblConvFact(10) = 1.25D

    End Sub

#End Region

#Region "Time Units"

    ''' <summary>
    ''' Loads seventeen time units. Where combo symbols repeat, the symbol arrays differ: the weeks
    ''' become "wk (5 day)" and "wk (7 day)", and the 365-day year gets "a (365day)" while the
    ''' tropical year keeps plain "a".
    ''' </summary>
    Private Sub Time()

        cboFromUnit.Items.Add("day")
        sFromUnitText(0) = "day"
        cboFromUnit.Items.Add("day (sidereal: star based),  sid day")
        sFromUnitText(1) = "sid day"
        cboFromUnit.Items.Add("hour,  hr")
        sFromUnitText(2) = "hr"
        cboFromUnit.Items.Add("hour (sidereal: star based),  sid hr")
        sFromUnitText(3) = "sid hr"
        cboFromUnit.Items.Add("microfortnight")
        sFromUnitText(4) = "microfortnight"
        cboFromUnit.Items.Add("microsecond,  µs")
        sFromUnitText(5) = "µs"
        cboFromUnit.Items.Add("millisecond,  ms")
        sFromUnitText(6) = "ms"
        cboFromUnit.Items.Add("minute,  min")
        sFromUnitText(7) = "min"
        cboFromUnit.Items.Add("minute (sidereal: star based),  sid min")
        sFromUnitText(8) = "sid min"
        cboFromUnit.Items.Add("nanosecond,  ns")
        sFromUnitText(9) = "ns"
        cboFromUnit.Items.Add("second (sidereal: star based),  sid s")
        sFromUnitText(10) = "sid s"
        cboFromUnit.Items.Add("second,  s")
        sFromUnitText(11) = "s"
        cboFromUnit.Items.Add("week (5 day),  wk")
        sFromUnitText(12) = "wk (5 day)"
        cboFromUnit.Items.Add("week (7 day),  wk")
        sFromUnitText(13) = "wk (7 day)"
        cboFromUnit.Items.Add("year (365 days),  a")
        sFromUnitText(14) = "a (365day)"
        cboFromUnit.Items.Add("year (sidereal: star based),  sid a")
        sFromUnitText(15) = "sid a"
        cboFromUnit.Items.Add("year (tropical),  a")
        sFromUnitText(16) = "a"

        '-----------------------------------------------------------------------------
        cboToUnit.Items.Add("day")
        sToUnitText(0) = "day"
        cboToUnit.Items.Add("day (sidereal: star based),  sid day")
        sToUnitText(1) = "sid day"
        cboToUnit.Items.Add("hour,  hr")
        sToUnitText(2) = "hr"
        cboToUnit.Items.Add("hour (sidereal: star based),  sid hr")
        sToUnitText(3) = "sid hr"
        cboToUnit.Items.Add("microfortnight")
        sToUnitText(4) = "microfortnight"
        cboToUnit.Items.Add("microsecond,  µs")
        sToUnitText(5) = "µs"
        cboToUnit.Items.Add("millisecond,  ms")
        sToUnitText(6) = "ms"
        cboToUnit.Items.Add("minute,  min")
        sToUnitText(7) = "min"
        cboToUnit.Items.Add("minute (sidereal: star based),  sid min")
        sToUnitText(8) = "sid min"
        cboToUnit.Items.Add("nanosecond,  ns")
        sToUnitText(9) = "ns"
        cboToUnit.Items.Add("second (sidereal: star based),  sid s")
        sToUnitText(10) = "sid s"
        cboToUnit.Items.Add("second,  s")
        sToUnitText(11) = "s"
        cboToUnit.Items.Add("week (5 day),  wk")
        sToUnitText(12) = "wk (5 day)"
        cboToUnit.Items.Add("week (7 day),  wk")
        sToUnitText(13) = "wk (7 day)"
        cboToUnit.Items.Add("year (365 days),  a")
        sToUnitText(14) = "a (365day)"
        cboToUnit.Items.Add("year (sidereal: star based),  sid a")
        sToUnitText(15) = "sid a"
        cboToUnit.Items.Add("year (tropical),  a")
        sToUnitText(16) = "a"
        'To Convert Factor "LHS = RHS"
        '------------------------------------------------------------------------

        dblConvFact(1) = 0.0000115740740740741D
        ' Base is the second (slot 12, combo index 11). Slot 1 above is 1/86400 ≈ 0.0000115741 day
        ' per second. Slot 13 is 1/(5 × 86400), slot 14 is 1/(7 × 86400) and slot 15 is 1/(365 ×
        ' 86400). Sidereal units give slightly more per second than their solar ones, e.g. slot 11
        ' gives 1.0027379 sidereal seconds per second.
        dblConvFact(2) = 0.0000116057629112081D
        dblConvFact(3) = 0.000277777777777777D
        dblConvFact(4) = 0.000278538309868995D
        dblConvFact(5) = 0.826719576719577D
        dblConvFact(6) = 1000000D
        dblConvFact(7) = 1000D
        dblConvFact(8) = 0.0166666666666666D
        dblConvFact(9) = 0.0167122985921397D
        dblConvFact(10) = 1000000000D
        dblConvFact(11) = 1.00273791552838D
        dblConvFact(12) = 1D
        dblConvFact(13) = 0.0000023148148148D
        dblConvFact(14) = 0.0000016534391D
        dblConvFact(15) = 0.0000000317097919837646D
        dblConvFact(16) = 0.0000000316875360515039D
        dblConvFact(17) = 0.0000000316887646408185D

    End Sub

#End Region

#Region "Torque Units"

    ''' <summary>
    ''' Loads seven torque units. The newton meter at combo index 3 is the base and is the only unit
    ''' whose factor is 1.
    ''' </summary>
    Private Sub Torque()

        cboFromUnit.Items.Add("dyne centimeter,  dyn-cm")
        sFromUnitText(0) = "dyn-cm"
        cboFromUnit.Items.Add("gram force inch,  gf-in")
        sFromUnitText(1) = "gf-in"
        cboFromUnit.Items.Add("kilogram force meter,  kgf-m")
        sFromUnitText(2) = "kgf-m"
        cboFromUnit.Items.Add("newton meter,  N-m")
        sFromUnitText(3) = "N-m"
        cboFromUnit.Items.Add("ounce force inch,  ozf-in")
        sFromUnitText(4) = "ozf-in"
        cboFromUnit.Items.Add("pound force foot,  lbf-ft")
        sFromUnitText(5) = "lbf-ft"
        cboFromUnit.Items.Add("pound force inch,  lbf-in")
        sFromUnitText(6) = "lbf-in"

        cboToUnit.Items.Add("dyne centimeter,  dyn-cm")
        sToUnitText(0) = "dyn-cm"
        cboToUnit.Items.Add("gram force inch,  gf-in")
        sToUnitText(1) = "gf-in"
        cboToUnit.Items.Add("kilogram force meter,  kgf-m")
        sToUnitText(2) = "kgf-m"
        cboToUnit.Items.Add("newton meter,  N-m")
        sToUnitText(3) = "N-m"                       'Std Torque Unit
        cboToUnit.Items.Add("ounce force inch,  ozf-in")
        sToUnitText(4) = "ozf-in"
        cboToUnit.Items.Add("pound force foot,  lbf-ft")
        sToUnitText(5) = "lbf-ft"
        cboToUnit.Items.Add("pound force inch,  lbf-in")
        sToUnitText(6) = "lbf-in"

        'To Convert Factor "LHS = RHS"
        dblConvFact(1) = 10000000D  'dyn-cm               ===     N-m
        dblConvFact(2) = 4014.63075975563D      'gf-in                   ===     N-m
        dblConvFact(3) = 0.101971621297793D     'kgf-m                   ===     N-m   
        dblConvFact(4) = 1D  'N-m
        dblConvFact(5) = 141.611932661235D
        dblConvFact(6) = 0.737562149277265D
        dblConvFact(7) = 8.85074579132719D


    End Sub

#End Region

#Region "Velocity-Speed Units"

    ''' <summary>
    ''' Loads 29 velocity units. The intl and US statute miles share combo symbols, but their
    ''' entries in the symbol arrays carry "(intl)" or "(statute)" suffixes, so those entries stay
    ''' distinct.
    ''' </summary>
    Private Sub Velocity_Speed()

        cboFromUnit.Items.Add("centimeter per hour,  cm/h")
        sFromUnitText(0) = "cm/h"
        cboFromUnit.Items.Add("centimeter per minute,  cm/min")
        sFromUnitText(1) = "cm/min"
        cboFromUnit.Items.Add("centimeter per second,  cm/s")
        sFromUnitText(2) = "cm/s"
        cboFromUnit.Items.Add("foot/hour (intl),  ft/h")
        sFromUnitText(3) = "ft/h"
        cboFromUnit.Items.Add("foot/minute (intl),  ft/min")
        sFromUnitText(4) = "ft/min"
        cboFromUnit.Items.Add("foot/second (intl),  ft/s")
        sFromUnitText(5) = "ft/s"
        cboFromUnit.Items.Add("inch per minute,  in/min")
        sFromUnitText(6) = "in/min"
        cboFromUnit.Items.Add("inch per second,  in/s")
        sFromUnitText(7) = "in/s"
        cboFromUnit.Items.Add("kilometer per hour,  km/h")
        sFromUnitText(8) = "km/h"
        cboFromUnit.Items.Add("kilometer per minute,  km/min")
        sFromUnitText(9) = "km/min"
        cboFromUnit.Items.Add("kilometer per second,  km/s")
        sFromUnitText(10) = "km/s"
        cboFromUnit.Items.Add("knot,  kt")
        sFromUnitText(11) = "kt"
        cboFromUnit.Items.Add("Mach number Air (sea lvl, std atm),  M")
        sFromUnitText(12) = "M"
        cboFromUnit.Items.Add("meter per hour,  m/h")
        sFromUnitText(13) = "m/h"
        cboFromUnit.Items.Add("meter per minute,  m/min")
        sFromUnitText(14) = "m/min"
        cboFromUnit.Items.Add("meter per second,  m/s")
        sFromUnitText(15) = "m/s"
        cboFromUnit.Items.Add("mile per hour (intl),  mi/h")
        sFromUnitText(16) = "mi/h  (intl)"
        cboFromUnit.Items.Add("mile per hour (US statute, highway),  mi/h")
        sFromUnitText(17) = "mi/h  (statute)"
        cboFromUnit.Items.Add("mile per minute (intl),  mi/min")
        sFromUnitText(18) = "mi/min  (intl)"
        cboFromUnit.Items.Add("mile per minute (US statute, highway),  mi/min")
        sFromUnitText(19) = "mi/min  (statute)"
        cboFromUnit.Items.Add("mile per second (intl),  mi/s")
        sFromUnitText(20) = "mi/s  (intl)"
        cboFromUnit.Items.Add("mile per second (US statute, highway),  mi/s")
        sFromUnitText(21) = "mi/s  (statute)"
        cboFromUnit.Items.Add("millimeter per hour,  mm/h")
        sFromUnitText(22) = "mm/h"
        cboFromUnit.Items.Add("millimeter per minute,  mm/min")
        sFromUnitText(23) = "mm/min"
        cboFromUnit.Items.Add("millimeter per second,  mm/s")
        sFromUnitText(24) = "mm/s"
        cboFromUnit.Items.Add("speed of light,  c")
        sFromUnitText(25) = "c"
        cboFromUnit.Items.Add("yard per hour,  yd/h")
        sFromUnitText(26) = "yd/h"
        cboFromUnit.Items.Add("yard per minute,  yd/min")
        sFromUnitText(27) = "yd/min"
        cboFromUnit.Items.Add("yard per second,  yd/s")
        sFromUnitText(28) = "yd/s"

        '--------------------------------------------------------------
        cboToUnit.Items.Add("centimeter per hour,  cm/h")
        sToUnitText(0) = "cm/h"
        cboToUnit.Items.Add("centimeter per minute,  cm/min")
        sToUnitText(1) = "cm/min"
        cboToUnit.Items.Add("centimeter per second,  cm/s")
        sToUnitText(2) = "cm/s"
        cboToUnit.Items.Add("foot/hour (intl),  ft/h")
        sToUnitText(3) = "ft/h"
        cboToUnit.Items.Add("foot/minute (intl),  ft/min")
        sToUnitText(4) = "ft/min"
        cboToUnit.Items.Add("foot/second (intl),  ft/s")
        sToUnitText(5) = "ft/s"
        cboToUnit.Items.Add("inch per minute,  in/min")
        sToUnitText(6) = "in/min"
        cboToUnit.Items.Add("inch per second,  in/s")
        sToUnitText(7) = "in/s"
        cboToUnit.Items.Add("kilometer per hour,  km/h")
        sToUnitText(8) = "km/h"
        cboToUnit.Items.Add("kilometer per minute,  km/min")
        sToUnitText(9) = "km/min"
        cboToUnit.Items.Add("kilometer per second,  km/s")
        sToUnitText(10) = "km/s"
        cboToUnit.Items.Add("knot,  kt")
        sToUnitText(11) = "kt"
        cboToUnit.Items.Add("Mach number Air (sea lvl, std atm),  M")
        sToUnitText(12) = "M"
        cboToUnit.Items.Add("meter per hour,  m/h")
        sToUnitText(13) = "m/h"
        cboToUnit.Items.Add("meter per minute,  m/min")
        sToUnitText(14) = "m/min"
        cboToUnit.Items.Add("meter per second,  m/s")
        sToUnitText(15) = "m/s"
        cboToUnit.Items.Add("mile per hour (intl),  mi/h")
        sToUnitText(16) = "mi/h  (intl)"
        cboToUnit.Items.Add("mile per hour (US statute, highway),  mi/h")
        sToUnitText(17) = "mi/h  (statute)"
        cboToUnit.Items.Add("mile per minute (intl),  mi/min")
        sToUnitText(18) = "mi/min  (intl)"
        cboToUnit.Items.Add("mile per minute (US statute, highway),  mi/min")
        sToUnitText(19) = "mi/min  (statute)"
        cboToUnit.Items.Add("mile per second (intl),  mi/s")
        sToUnitText(20) = "mi/s  (intl)"
        cboToUnit.Items.Add("mile per second (US statute, highway),  mi/s")
        sToUnitText(21) = "mi/s  (statute)"
        cboToUnit.Items.Add("millimeter per hour,  mm/h")
        sToUnitText(22) = "mm/h"
        cboToUnit.Items.Add("millimeter per minute,  mm/min")
        sToUnitText(23) = "mm/min"
        cboToUnit.Items.Add("millimeter per second,  mm/s")
        sToUnitText(24) = "mm/s"
        cboToUnit.Items.Add("speed of light,  c")
        sToUnitText(25) = "c"
        cboToUnit.Items.Add("yard per hour,  yd/h")
        sToUnitText(26) = "yd/h"
        cboToUnit.Items.Add("yard per minute,  yd/min")
        sToUnitText(27) = "yd/min"
        cboToUnit.Items.Add("yard per second,  yd/s")
        sToUnitText(28) = "yd/s"

        'To Convert Factor "LHS = RHS"
        '----------------------------------------
        dblConvFact(1) = 360000D
        ' Base is meters per second (slot 16, combo index 15): 1 m/s = 360000 cm/h in slot 1
        ' above, 6000 cm/min here, 3.6 km/h and 1.94384 kt. Hour and minute forms scale the
        ' per-second form by 3600 and 60, e.g. 3.2808 ft/s × 60 ≈ 196.85 ft/min. Slot 13 implies
        ' Mach 1 ≈ 1 / 0.0029386 ≈ 340.3 m/s.
        dblConvFact(2) = 6000D
        dblConvFact(3) = 100D
        dblConvFact(4) = 11811.0236220472D
        dblConvFact(5) = 196.850393700787D
        dblConvFact(6) = 3.28083989501312D
        dblConvFact(7) = 2362.20472440945D
        dblConvFact(8) = 39.3700787401575D
        dblConvFact(9) = 3.6D
        dblConvFact(10) = 0.06D
        dblConvFact(11) = 0.001D
        dblConvFact(12) = 1.9438444924406D
        dblConvFact(13) = 0.00293863541525857D
        dblConvFact(14) = 3600D
        dblConvFact(15) = 60D
        dblConvFact(16) = 1D
        dblConvFact(17) = 2.2369362920544D
        ' The statute-mile factor here is a few parts per million below the intl one above:
        ' 2.2369318 against 2.2369363 mi/h per m/s. The same pattern holds for the per-minute and
        ' per-second pairs.
        dblConvFact(18) = 2.23693181818182D
        dblConvFact(19) = 0.03728227153424D
        dblConvFact(20) = 0.0372821969696969D
        dblConvFact(21) = 0.000621371192237334D
        dblConvFact(22) = 0.00062136994949495D
        dblConvFact(23) = 3600000D
        dblConvFact(24) = 60000D
        dblConvFact(25) = 1000D
        ' The speed-of-light factor is tiny because 1 m/s is a small fraction of c. By this table
        ' c ≈ 1 / 3.3356e-9 ≈ 2.998e8 m/s.
        dblConvFact(26) = 0.00000000333564095198152D
        dblConvFact(27) = 3937.00787401575D
        dblConvFact(28) = 65.6167979002625D
        dblConvFact(29) = 1.09361329833771D


    End Sub

#End Region

End Class

' Loads one measurement category at a time (flow volume, force, frequency, fuel economy or heat
' density) into the form's unit pickers and conversion table. Each routine appends display names
' to cboFromUnit and cboToUnit, fills sFromUnitText and sToUnitText with a short label per item,
' and fills dblConvFact with one factor per unit. The three are kept in lockstep: the item at
' combo index i has its label at index i and its factor at dblConvFact(i + 1). Each factor is how
' many of that unit equal one of the category's base unit, the unit whose factor is 1. The
' routines only add entries, so the combos must be emptied before a category is loaded.
#Region "Compile Options"

Option Explicit On
Option Strict On

#End Region

Partial Public Class frmSolteViaPPC
    Inherits System.Windows.Forms.Form

#Region "Flow Volume"

    ''' <summary>
    ''' Base unit here is liter per second (factor 1 at dblConvFact(26)); every other factor says
    ''' how many of that unit make one l/s, e.g. 60 l/min or 3600 l/hr. The code writes label slots
    ''' 0 to 41 and factor slots 1 to 42, so those arrays must already be at least that large or an
    ''' index error is raised.
    ''' </summary>
    Private Sub Flow_Volume()
        '----- ListBox Conditions -----
        Me.cboFromUnit.Items.Add("barrel per year,  bbl/a")
        ' Items.Add appends in call order, so this assignment order fixes which combo index each
        ' label and factor belongs to; inserting a unit means shifting every later label and
        ' factor index by one, in both lists.
        sFromUnitText(0) = "bbl/a"
        Me.cboFromUnit.Items.Add("barrel per day,  bbl/day")
        sFromUnitText(1) = "bbl/day"
        Me.cboFromUnit.Items.Add("barrel per hour,  bbl/hr")
        sFromUnitText(2) = "bbl/hr"
        Me.cboFromUnit.Items.Add("barrel per minute,  bbl/min")
        sFromUnitText(3) = "bbl/min"
        Me.cboFromUnit.Items.Add("barrel per second,  bbl/s")
        sFromUnitText(4) = "bbl/s"
        Me.cboFromUnit.Items.Add("cubic foot per year,  cfa")
        sFromUnitText(5) = "cfa"
        Me.cboFromUnit.Items.Add("cubic foot per day,  cfd")
        sFromUnitText(6) = "cfd"
        Me.cboFromUnit.Items.Add("cubic foot per hour,  cfh")
        sFromUnitText(7) = "cfh"
        Me.cboFromUnit.Items.Add("cubic foot per minute,  cfm")
        sFromUnitText(8) = "cfm"
        Me.cboFromUnit.Items.Add("cubic foot per second,  cfs")
        sFromUnitText(9) = "cfs"
        Me.cboFromUnit.Items.Add("cubic meter per year,  m³/a")
        sFromUnitText(10) = "m³/a"
        Me.cboFromUnit.Items.Add("cubic meter per day,  m³/day")
        sFromUnitText(11) = "m³/day"
        Me.cboFromUnit.Items.Add("cubic meter per hour,  m³/hr")
        sFromUnitText(12) = "m³/hr"
        Me.cboFromUnit.Items.Add("cubic meter per minute,  m³/min")
        sFromUnitText(13) = "m³/min"
        Me.cboFromUnit.Items.Add("cubic meter per second,  m³/s")
        sFromUnitText(14) = "m³/s"
        Me.cboFromUnit.Items.Add("fluid ounce per second (UK),  oz/s")
        sFromUnitText(15) = "oz/s (UK)"
        Me.cboFromUnit.Items.Add("fluid ounce per second (US),  oz/s")
        sFromUnitText(16) = "oz/s (US)"
        Me.cboFromUnit.Items.Add("gallon per hour (UK),  gph")
        sFromUnitText(17) = "gph (UK)"
        Me.cboFromUnit.Items.Add("gallon per hour (US),  gph")
        sFromUnitText(18) = "gph (US)"
        Me.cboFromUnit.Items.Add("gallon per minute (UK),  gpm")
        sFromUnitText(19) = "gpm (UK)"
        Me.cboFromUnit.Items.Add("gallon per minute (US),  gpm")
        sFromUnitText(20) = "gpm (US)"
        Me.cboFromUnit.Items.Add("gallon per second (UK),  gps")
        sFromUnitText(21) = "gps (UK)"
        Me.cboFromUnit.Items.Add("gallon per second (US),  gps")
        sFromUnitText(22) = "gps (US)"
        Me.cboFromUnit.Items.Add("liter per hour,  l/hr")
        sFromUnitText(23) = "l/hr"
        Me.cboFromUnit.Items.Add("liter per minute,  l/min")
        sFromUnitText(24) = "l/min"
        Me.cboFromUnit.Items.Add("liter per second,  l/s")
        sFromUnitText(25) = "l/s"
        Me.cboFromUnit.Items.Add("miner's inch (AZ,CA,MT,NV,OR)")
        ' Labels keep only the first state of each group shown in the item text, so the three
        ' miner's inch variants still get distinct short labels.
        sFromUnitText(26) = "miner in, AZ"
        Me.cboFromUnit.Items.Add("miner's inch (CO)")
        sFromUnitText(27) = "miner in, CO"
        Me.cboFromUnit.Items.Add("miner's inch (ID,KS,NE,NM,ND,SD)")
        sFromUnitText(28) = "miner in, ID"
        Me.cboFromUnit.Items.Add("pound per hour (alcohol),  lb/hr")
        ' All five fuels share the label lb/hr (and lb/min below), so the label cannot tell them
        ' apart; only the combo index, through its factor, picks the fuel.
        sFromUnitText(29) = "lb/hr"
        Me.cboFromUnit.Items.Add("pound per hour (avgas),  lb/hr")
        sFromUnitText(30) = "lb/hr"
        Me.cboFromUnit.Items.Add("pound per hour (kerosene),  lb/hr")
        sFromUnitText(31) = "lb/hr"
        Me.cboFromUnit.Items.Add("pound per hour (JetA),  lb/hr")
        sFromUnitText(32) = "lb/hr"
        Me.cboFromUnit.Items.Add("pound per hour (JP5),  lb/hr")
        sFromUnitText(33) = "lb/hr"
        Me.cboFromUnit.Items.Add("pound per minute (alcohol),  lb/min")
        sFromUnitText(34) = "lb/min"
        Me.cboFromUnit.Items.Add("pound per minute (avgas),  lb/min")
        sFromUnitText(35) = "lb/min"
        Me.cboFromUnit.Items.Add("pound per minute (kerosene),  lb/min")
        sFromUnitText(36) = "lb/min"
        Me.cboFromUnit.Items.Add("pound per minute (JetA),  lb/min")
        sFromUnitText(37) = "lb/min"
        Me.cboFromUnit.Items.Add("pound per minute (JP5),  lb/min")
        sFromUnitText(38) = "lb/min"
        Me.cboFromUnit.Items.Add("sverdrup")
        sFromUnitText(39) = "sverdrup"
        Me.cboFromUnit.Items.Add("water inch (14pt/min)")
        ' Both water inch definitions get the same label; they differ only in their factors at
        ' dblConvFact(41) and (42).
        sFromUnitText(40) = "water in"
        Me.cboFromUnit.Items.Add("water inch (500ft³/day)")
        sFromUnitText(41) = "water in"

        ' The To list repeats the From list item for item and in the same order, so one
        ' dblConvFact table serves both pickers; a unit added to one list must be added at the
        ' same position in the other.
        Me.cboToUnit.Items.Add("barrel per year,  bbl/a")
        sToUnitText(0) = "bbl/a"
        Me.cboToUnit.Items.Add("barrel per day,  bbl/day")
        sToUnitText(1) = "bbl/day"
        Me.cboToUnit.Items.Add("barrel per hour,  bbl/hr")
        sToUnitText(2) = "bbl/hr"
        Me.cboToUnit.Items.Add("barrel per minute,  bbl/min")
        sToUnitText(3) = "bbl/min"
        Me.cboToUnit.Items.Add("barrel per second,  bbl/s")
        sToUnitText(4) = "bbl/s"
        Me.cboToUnit.Items.Add("cubic foot per year,  cfa")
        sToUnitText(5) = "cfa"
        Me.cboToUnit.Items.Add("cubic foot per day,  cfd")
        sToUnitText(6) = "cfd"
        Me.cboToUnit.Items.Add("cubic foot per hour,  cfh")
        sToUnitText(7) = "cfh"
        Me.cboToUnit.Items.Add("cubic foot per minute,  cfm")
        sToUnitText(8) = "cfm"
        Me.cboToUnit.Items.Add("cubic foot per second,  cfs")
        sToUnitText(9) = "cfs"
        Me.cboToUnit.Items.Add("cubic meter per year,  m³/a")
        sToUnitText(10) = "m³/a"
        Me.cboToUnit.Items.Add("cubic meter per day,  m³/day")
        sToUnitText(11) = "m³/day"
        Me.cboToUnit.Items.Add("cubic meter per hour,  m³/hr")
        sToUnitText(12) = "m³/hr"
        Me.cboToUnit.Items.Add("cubic meter per minute,  m³/min")
        sToUnitText(13) = "m³/min"
        Me.cboToUnit.Items.Add("cubic meter per second,  m³/s")
        sToUnitText(14) = "m³/s"
        Me.cboToUnit.Items.Add("fluid ounce per second (UK),  oz/s")
        sToUnitText(15) = "oz/s (UK)"
        Me.cboToUnit.Items.Add("fluid ounce per second (US),  oz/s")
        sToUnitText(16) = "oz/s (US)"
        Me.cboToUnit.Items.Add("gallon per hour (UK),  gph")
        sToUnitText(17) = "gph (UK)"
        Me.cboToUnit.Items.Add("gallon per hour (US),  gph")
        sToUnitText(18) = "gph (US)"
        Me.cboToUnit.Items.Add("gallon per minute (UK),  gpm")
        sToUnitText(19) = "gpm (UK)"
        Me.cboToUnit.Items.Add("gallon per minute (US),  gpm")
        sToUnitText(20) = "gpm (US)"
        Me.cboToUnit.Items.Add("gallon per second (UK),  gps")
        sToUnitText(21) = "gps (UK)"
        Me.cboToUnit.Items.Add("gallon per second (US),  gps")
        sToUnitText(22) = "gps (US)"
        Me.cboToUnit.Items.Add("liter per hour,  l/hr")
        sToUnitText(23) = "l/hr"
        Me.cboToUnit.Items.Add("liter per minute,  l/min")
        sToUnitText(24) = "l/min"
        Me.cboToUnit.Items.Add("liter per second,  l/s")
        sToUnitText(25) = "l/s"
        Me.cboToUnit.Items.Add("miner's inch (AZ,CA,MT,NV,OR)")
        sToUnitText(26) = "miner in, AZ"
        Me.cboToUnit.Items.Add("miner's inch (CO)")
        sToUnitText(27) = "miner in, CO"
        Me.cboToUnit.Items.Add("miner's inch (ID,KS,NE,NM,ND,SD)")
        sToUnitText(28) = "miner in, ID"
        Me.cboToUnit.Items.Add("pound per hour (alcohol),  lb/hr")
        sToUnitText(29) = "lb/hr"
        Me.cboToUnit.Items.Add("pound per hour (avgas),  lb/hr")
        sToUnitText(30) = "lb/hr"
        Me.cboToUnit.Items.Add("pound per hour (kerosene),  lb/hr")
        sToUnitText(31) = "lb/hr"
        Me.cboToUnit.Items.Add("pound per hour (JetA),  lb/hr")
        sToUnitText(32) = "lb/hr"
        Me.cboToUnit.Items.Add("pound per hour (JP5),  lb/hr")
        sToUnitText(33) = "lb/hr"
        Me.cboToUnit.Items.Add("pound per minute (alcohol),  lb/min")
        sToUnitText(34) = "lb/min"
        Me.cboToUnit.Items.Add("pound per minute (avgas),  lb/min")
        sToUnitText(35) = "lb/min"
        Me.cboToUnit.Items.Add("pound per minute (kerosene),  lb/min")
        sToUnitText(36) = "lb/min"
        Me.cboToUnit.Items.Add("pound per minute (JetA),  lb/min")
        sToUnitText(37) = "lb/min"
        Me.cboToUnit.Items.Add("pound per minute (JP5),  lb/min")
        sToUnitText(38) = "lb/min"
        Me.cboToUnit.Items.Add("sverdrup")
        sToUnitText(39) = "sverdrup"
        Me.cboToUnit.Items.Add("water inch (14pt/min)")
        sToUnitText(40) = "water in"
        Me.cboToUnit.Items.Add("water inch (500ft³/day)")
        sToUnitText(41) = "water in"

        '----- Volume Values -----
        dblConvFact(1) = 198487.092877397D                  'bbl/a
        ' Example of reading a factor: 1 l/s equals 543.44 bbl/day, so 2 bbl/min becomes 2 /
        ' 0.37739 ≈ 5.30 l/s, and that times 543.44 gives about 2880 bbl/day, which is 2 × 1440
        ' minutes as expected.
        dblConvFact(2) = 543.439650565334D                  'bbl/day
        dblConvFact(3) = 22.6433187735556D                  'bbl/hr
        dblConvFact(4) = 0.377388646225926D                 'bbl/min
        dblConvFact(5) = 0.0062898107704321D                'bbl/s

        ' The five time bases of each volume step by fixed ratios: cfh is cfm × 60 and cfd is cfh
        ' × 24 (2.11888 × 60 ≈ 127.133, × 24 ≈ 3051.19).
        dblConvFact(6) = 1114422.32355122D                  'cfa
        dblConvFact(7) = 3051.18720473661D                  'cfd
        dblConvFact(8) = 127.132800197359D                  'cfh
        dblConvFact(9) = 2.11888000328932D                  'cfm
        dblConvFact(10) = 0.0353146667214886D               'cfs

        ' The per-year factor uses 31556925.9747 seconds per year, the same year length as the
        ' per-year frequency factor, so m³/a is exactly m³/s × that number (0.001 ×
        ' 31556925.9747).
        dblConvFact(11) = 31556.9259747D                    'cubic meter per year
        dblConvFact(12) = 86.4D                             'cubic meter per day
        dblConvFact(13) = 3.6D                              'cubic meter per hour
        dblConvFact(14) = 0.06D                             'cubic meter per minute
        dblConvFact(15) = 0.001D                            'cubic meter per second

        ' UK and US fluid ounces differ in size, so they need separate factors even though their
        ' display text ends in the same oz/s.
        dblConvFact(16) = 35.195079727854D                  'oz/s (UK)
        dblConvFact(17) = 33.814022701843D                  'oz/s (US)

        dblConvFact(18) = 791.889293876716D                 'gph (UK)
        dblConvFact(19) = 951.019388489334D                 'gph (US)

        dblConvFact(20) = 13.1981548979453D                 'gpm (UK)
        dblConvFact(21) = 15.8503231414889D                 'gpm (US)

        dblConvFact(22) = 0.219969248299088D                'gps (UK)
        dblConvFact(23) = 0.264172052358148D                'gps (US)

        dblConvFact(24) = 3600D  'liter per hr
        dblConvFact(25) = 60D    'liter per minute
        ' Liter per second is the base of this category; every factor in this routine is relative
        ' to it.
        dblConvFact(26) = 1D     'liter per second

        ' Each miner's inch group gets its own factor, matching the three separate combo entries
        ' above.
        dblConvFact(27) = 1.41258666885954D                 'miner in, AZ
        dblConvFact(28) = 1.35608320210516D                 'miner in, CO
        dblConvFact(29) = 1.76114701572099D                 'miner in, ID

        ' Pound rates are mass, not volume, so each fuel's factor carries its own density; the
        ' per-minute factors below equal these divided by 60 (6351.0006 / 60 ≈ 105.85).
        dblConvFact(30) = 6351.00061581724D                 'lb/hr alcohol
        dblConvFact(31) = 5708.7645984874D                  'lb/hr avgas
        dblConvFact(32) = 6501.64857049954D                 'lb/hr kerosene
        dblConvFact(33) = 6466.6167113878D                  'lb/hr jetA
        dblConvFact(34) = 6477.86205133918D                 'lb/hr jp5

        dblConvFact(35) = 105.850010263621D                 'lb/min alcohol
        dblConvFact(36) = 95.1460766414567D                 'lb/min avgas
        dblConvFact(37) = 108.360809508326D                 'lb/min kerosene
        dblConvFact(38) = 107.776945189797D                 'lb/min jetA
        dblConvFact(39) = 107.96436752232D                  'lb/min jp5

        ' One sverdrup is a million cubic meters per second, which is 1e9 l/s, hence one l/s is
        ' 1e-9 sverdrup.
        dblConvFact(40) = 0.000000001D                      'sverdrup

        ' Two water inch definitions in the same order as the combo items: index 41 matches "water
        ' inch (14pt/min)" and index 42 the 500 ft³/day variant.
        dblConvFact(41) = 9.05732750942223D                 '14pt/min
        dblConvFact(42) = 6.10237440947323D                 '500ft3/day

    End Sub

#End Region

#Region "Force"

    ''' <summary>
    ''' Same fill pattern as Flow_Volume for ten force units, with the newton as base (factor 1 at
    ''' dblConvFact(5)); label slots 0 to 9 and factor slots 1 to 10 are written.
    ''' </summary>
    Private Sub Force()

        '----- ListBox Conditions -----
        Me.cboFromUnit.Items.Add("dyne")
        ' Label index i pairs with combo index i and with dblConvFact(i + 1), as in every routine
        ' here.
        sFromUnitText(0) = "dyne"
        Me.cboFromUnit.Items.Add("joule per centimeter,  J/cm")
        sFromUnitText(1) = "J/cm"
        Me.cboFromUnit.Items.Add("kilogram force,  kgf")
        sFromUnitText(2) = "kgf"
        Me.cboFromUnit.Items.Add("kilopound,  kip")
        sFromUnitText(3) = "kip"
        Me.cboFromUnit.Items.Add("newton,  N")
        sFromUnitText(4) = "N"
        Me.cboFromUnit.Items.Add("ounce force,  ozf")
        sFromUnitText(5) = "ozf"
        Me.cboFromUnit.Items.Add("pound force,  lbf")
        sFromUnitText(6) = "lbf"
        Me.cboFromUnit.Items.Add("poundal")
        sFromUnitText(7) = "poundal"
        Me.cboFromUnit.Items.Add("ton force (long/UK)")
        sFromUnitText(8) = "tonf (UK)"
        Me.cboFromUnit.Items.Add("ton force (short/US)")
        sFromUnitText(9) = "tonf (US)"

        Me.cboToUnit.Items.Add("dyne")
        sToUnitText(0) = "dyne"
        Me.cboToUnit.Items.Add("joule per centimeter,  J/cm")
        sToUnitText(1) = "J/cm"
        Me.cboToUnit.Items.Add("kilogram force,  kgf")
        sToUnitText(2) = "kgf"
        Me.cboToUnit.Items.Add("kilopound,  kip")
        sToUnitText(3) = "kip"
        Me.cboToUnit.Items.Add("newton,  N")
        sToUnitText(4) = "N"
        Me.cboToUnit.Items.Add("ounce force,  ozf")
        sToUnitText(5) = "ozf"
        Me.cboToUnit.Items.Add("pound force,  lbf")
        sToUnitText(6) = "lbf"
        Me.cboToUnit.Items.Add("poundal")
        sToUnitText(7) = "poundal"
        Me.cboToUnit.Items.Add("ton force (long/UK)")
        sToUnitText(8) = "tonf (UK)"
        Me.cboToUnit.Items.Add("ton force (short/US)")
        sToUnitText(9) = "tonf (US)"

        '----- Force Values -----
        dblConvFact(1) = 100000D                        'dyne
        ' A joule per meter is a newton, so one newton is 0.01 J/cm because a centimeter is a
        ' hundredth of a meter.
        dblConvFact(2) = 0.01D                          'joule per centimeter
        dblConvFact(3) = 0.101971621297793D             'kilogram force
        ' Kilopound is pound force divided by 1000: 0.22480894309971 / 1000 gives this factor.
        dblConvFact(4) = 0.00022480894309971D           'kilopound
        ' Newton is the base unit of this category.
        dblConvFact(5) = 1D                             'newton
        ' Ounce force is pound force × 16 (0.224809 × 16 ≈ 3.5969).
        dblConvFact(6) = 3.59694308959537D              'ounce force
        dblConvFact(7) = 0.22480894309971D              'pound force
        dblConvFact(8) = 7.23301385120989D              'poundal
        ' Long and short ton force differ by 2240 versus 2000 pounds, so each has its own factor
        ' derived from pound force.
        dblConvFact(9) = 0.000100361135312371D          'ton force (UK)
        dblConvFact(10) = 0.000112404471549855D         'ton force (US)

    End Sub

#End Region

#Region "Frequency"

    ''' <summary>
    ''' Fills eleven frequency units with hertz as base (factor 1 at dblConvFact(2)); label slots 0
    ''' to 10 and factor slots 1 to 11 are written.
    ''' </summary>
    Private Sub Frequency()

        '----- ListBox Conditions -----
        Me.cboFromUnit.Items.Add("gigahertz,  GHz")
        sFromUnitText(0) = "GHz"
        Me.cboFromUnit.Items.Add("hertz (per second),  Hz")
        sFromUnitText(1) = "Hz"
        Me.cboFromUnit.Items.Add("kilohertz,  kHz")
        sFromUnitText(2) = "kHz"
        Me.cboFromUnit.Items.Add("megahertz,  MHz")
        sFromUnitText(3) = "MHz"
        Me.cboFromUnit.Items.Add("per day")
        sFromUnitText(4) = "per day"
        Me.cboFromUnit.Items.Add("per hour")
        sFromUnitText(5) = "per hr"
        Me.cboFromUnit.Items.Add("per minute")
        sFromUnitText(6) = "per min"
        Me.cboFromUnit.Items.Add("per year")
        sFromUnitText(7) = "per yr"
        Me.cboFromUnit.Items.Add("terahertz,  THz")
        sFromUnitText(8) = "THz"
        Me.cboFromUnit.Items.Add("wavelength, EM meter")
        ' Both wavelength entries share the label "m", so only the combo index distinguishes
        ' electromagnetic from sound wavelength.
        sFromUnitText(9) = "m"
        Me.cboFromUnit.Items.Add("wavelength (sound in air, 0C), m")
        sFromUnitText(10) = "m"

        Me.cboToUnit.Items.Add("gigahertz,  GHz")
        sToUnitText(0) = "GHz"
        Me.cboToUnit.Items.Add("hertz (per second),  Hz")
        sToUnitText(1) = "Hz"
        Me.cboToUnit.Items.Add("kilohertz,  kHz")
        sToUnitText(2) = "kHz"
        Me.cboToUnit.Items.Add("megahertz,  MHz")
        sToUnitText(3) = "MHz"
        Me.cboToUnit.Items.Add("per day")
        sToUnitText(4) = "per day"
        Me.cboToUnit.Items.Add("per hour")
        sToUnitText(5) = "per hr"
        Me.cboToUnit.Items.Add("per minute")
        sToUnitText(6) = "per min"
        Me.cboToUnit.Items.Add("per year")
        sToUnitText(7) = "per yr"
        Me.cboToUnit.Items.Add("terahertz,  THz")
        sToUnitText(8) = "THz"
        ' The To item text for the two wavelengths is worded slightly differently from the From
        ' text, but position, label and factor are the same.
        Me.cboToUnit.Items.Add("wavelength (EM meter),  m")
        sToUnitText(9) = "m"
        Me.cboToUnit.Items.Add("wavelength (sound in air, 0C),  m")
        sToUnitText(10) = "m"

        '----- Frequency Values -----
        dblConvFact(1) = 0.000000001D     'gigahertz
        ' Hertz is the base unit; one hertz is one cycle per second.
        dblConvFact(2) = 1D                             'hertz
        dblConvFact(3) = 0.001D                         'kilohertz
        dblConvFact(4) = 0.000001D                      'megahertz
        ' Counts per day, hour and minute are seconds in that period times the hertz value: 1 Hz
        ' is 86400 per day, 3600 per hour, 60 per minute.
        dblConvFact(5) = 86400D                    'per day

        dblConvFact(6) = 3600D                    'per hour
        dblConvFact(7) = 60D                    'per min
        ' Seconds per year used throughout this code; m³/a and bbl/a in Flow_Volume rest on the
        ' same number.
        dblConvFact(8) = 31556925.9747D                    'per yr

        ' Terahertz sits after per year because factors follow the combo order, not size.
        dblConvFact(9) = 0.000000000001D                ' terahertz
        ' The wavelength factors are the wavelength in meters of a 1 Hz wave, equal to the
        ' propagation speed in m/s: 299792458 for electromagnetic waves and 331.6 for sound in air
        ' at 0 °C.
        dblConvFact(10) = 299792458D                    'wavelength, em meter
        dblConvFact(11) = 331.6D                        'wavelength, sound in air

    End Sub

#End Region

#Region "Fuel Economy"

    ''' <summary>
    ''' Fills five fuel economy units with kilometer per liter as base (factor 1 at dblConvFact(2));
    ''' label slots 0 to 4 and factor slots 1 to 5 are written.
    ''' </summary>
    Private Sub Fuel_Economy()
        '----- ListBox Conditions -----
        Me.cboFromUnit.Items.Add("foot per cubic inch, ft/in³")
        sFromUnitText(0) = "ft/in³"
        Me.cboFromUnit.Items.Add("kilometer per liter, km/l")
        sFromUnitText(1) = "km/l"
        Me.cboFromUnit.Items.Add("liter per 100 kilometer, l/100km")
        ' Liter per 100 kilometer measures fuel per distance, where the other four entries measure
        ' distance per fuel.
        sFromUnitText(2) = "l/100km"
        Me.cboFromUnit.Items.Add("mile per gallon (UK), mpg (UK)")
        sFromUnitText(3) = "mpg (UK)"
        Me.cboFromUnit.Items.Add("mile per gallon (US), mpg (US)")
        sFromUnitText(4) = "mpg (US)"

        Me.cboToUnit.Items.Add("foot per cubic inch, ft/in³")
        sToUnitText(0) = "ft/in³"
        Me.cboToUnit.Items.Add("kilometer per liter, km/l")
        sToUnitText(1) = "km/l"
        Me.cboToUnit.Items.Add("liter per 100 kilometer, l/100km")
        sToUnitText(2) = "l/100km"
        Me.cboToUnit.Items.Add("mile per gallon (UK), mpg (UK)")
        sToUnitText(3) = "mpg (UK)"
        Me.cboToUnit.Items.Add("mile per gallon (US), mpg (US)")
        sToUnitText(4) = "mpg (US)"

        '----- Fuel Economy Values -----
        dblConvFact(1) = 53.7633333333333D              'ft/in³
        ' Kilometer per liter is the base unit of this category.
        dblConvFact(2) = 1D                                      'kilometer per liter
        ' At 1 km/l a car uses 100 liters per 100 km, so the factor is that value at the base
        ' point.
        dblConvFact(3) = 100D                                   'Liter per 100 kilometer
        ' UK and US gallons differ in size, so the same mile per gallon wording gets two factors;
        ' 1 km/l is about 2.825 mpg (UK) and 2.352 mpg (US).
        dblConvFact(4) = 2.82480936331822D                   'Mile per gallon, UK
        dblConvFact(5) = 2.35214583333333D                 'Mile per gallon, US

    End Sub

#End Region

#Region "Heat Density"

    ''' <summary>
    ''' Fills nineteen heat density units with joule per square meter as base (factor 1 at
    ''' dblConvFact(8)); label slots 0 to 18 and factor slots 1 to 19 are written.
    ''' </summary>
    Private Sub Heat_Density()

        Me.cboFromUnit.Items.Add("Btu (intl) per square foot,  Btu/ft²")
        ' International and thermochemical Btu share the label Btu/ft² (and Btu/in² below); only
        ' the combo index and its factor separate them.
        sFromUnitText(0) = "Btu/ft²"
        Me.cboFromUnit.Items.Add("Btu (therm) per square foot,  Btu/ft²")
        sFromUnitText(1) = "Btu/ft²"
        Me.cboFromUnit.Items.Add("Btu (intl) per square inch,  Btu/in²")
        sFromUnitText(2) = "Btu/in²"
        Me.cboFromUnit.Items.Add("Btu (therm) per square inch,  Btu/in²")
        sFromUnitText(3) = "Btu/in²"
        Me.cboFromUnit.Items.Add("calorie (intl) per square centimeter,  cal/cm²")
        ' Three calorie definitions share cal/cm², each with its own factor at dblConvFact(5) to
        ' (7).
        sFromUnitText(4) = "cal/cm²"
        Me.cboFromUnit.Items.Add("calorie (15°C) per square centimeter,  cal/cm²")
        sFromUnitText(5) = "cal/cm²"
        Me.cboFromUnit.Items.Add("calorie (therm) per square centimeter,  cal/cm²")
        sFromUnitText(6) = "cal/cm²"
        Me.cboFromUnit.Items.Add("joule per square meter,  J/m²")
        sFromUnitText(7) = "J/m²"
        Me.cboFromUnit.Items.Add("joule per square centimeter, J/cm²")
        sFromUnitText(8) = "J/cm²"
        Me.cboFromUnit.Items.Add("joule per square millimeter, J/mm²")
        sFromUnitText(9) = "J/mm²"
        Me.cboFromUnit.Items.Add("langley")
        ' Langley has no abbreviation, so its label is the full word.
        sFromUnitText(10) = "langley"
        Me.cboFromUnit.Items.Add("therm (intl) per square kilometer,  therm/km²")
        ' International and US therms share the label therm/km².
        sFromUnitText(11) = "therm/km²"
        Me.cboFromUnit.Items.Add("therm (U.S.) per square kilometer,  therm/km²")
        sFromUnitText(12) = "therm/km²"
        Me.cboFromUnit.Items.Add("watt hour per square meter,  W-h/m²")
        sFromUnitText(13) = "W-h/m²"
        Me.cboFromUnit.Items.Add("watt hour per square centimeter,  W-h/cm²")
        sFromUnitText(14) = "W-h/cm²"
        Me.cboFromUnit.Items.Add("watt hour per square millimeter,  W-h/mm²")
        sFromUnitText(15) = "W-h/mm²"
        Me.cboFromUnit.Items.Add("watt second per square meter,  W-s/m²")
        sFromUnitText(16) = "W-s/m²"
        Me.cboFromUnit.Items.Add("watt second per square centimeter,  W-s/cm²")
        sFromUnitText(17) = "W-s/cm²"
        Me.cboFromUnit.Items.Add("watt second per square millimeter,  W-s/mm²")
        sFromUnitText(18) = "W-s/mm²"

        Me.cboToUnit.Items.Add("Btu (intl) per square foot,  Btu/ft²")
        sToUnitText(0) = "Btu/ft²"
        Me.cboToUnit.Items.Add("Btu (therm) per square foot,  Btu/ft²")
        sToUnitText(1) = "Btu/ft²"
        Me.cboToUnit.Items.Add("Btu (intl) per square inch,  Btu/in²")
        sToUnitText(2) = "Btu/in²"
        Me.cboToUnit.Items.Add("Btu (therm) per square inch,  Btu/in²")
        sToUnitText(3) = "Btu/in²"
        Me.cboToUnit.Items.Add("calorie (intl) per square centimeter,  cal/cm²")
        sToUnitText(4) = "cal/cm²"
        Me.cboToUnit.Items.Add("calorie (15°C) per square centimeter,  cal/cm²")
        sToUnitText(5) = "cal/cm²"
        Me.cboToUnit.Items.Add("calorie (therm) per square centimeter,  cal/cm²")
        sToUnitText(6) = "cal/cm²"
        Me.cboToUnit.Items.Add("joule per square meter,  J/m²")
        sToUnitText(7) = "J/m²"
        Me.cboToUnit.Items.Add("joule per square centimeter, J/cm²")
        sToUnitText(8) = "J/cm²"
        Me.cboToUnit.Items.Add("joule per square millimeter, J/mm²")
        sToUnitText(9) = "J/mm²"
        Me.cboToUnit.Items.Add("langley")
        sToUnitText(10) = "langley"
        Me.cboToUnit.Items.Add("therm (intl) per square kilometer,  therm/km²")
        sToUnitText(11) = "therm/km²"
        Me.cboToUnit.Items.Add("therm (U.S.) per square kilometer,  therm/km²")
        sToUnitText(12) = "therm/km²"
        Me.cboToUnit.Items.Add("watt hour per square meter,  W-h/m²")
        sToUnitText(13) = "W-h/m²"
        Me.cboToUnit.Items.Add("watt hour per square centimeter,  W-h/cm²")
        sToUnitText(14) = "W-h/cm²"
        Me.cboToUnit.Items.Add("watt hour per square millimeter,  W-h/mm²")
        sToUnitText(15) = "W-h/mm²"
        Me.cboToUnit.Items.Add("watt second per square meter,  W-s/m²")
        sToUnitText(16) = "W-s/m²"
        Me.cboToUnit.Items.Add("watt second per square centimeter,  W-s/cm²")
        sToUnitText(17) = "W-s/cm²"
        Me.cboToUnit.Items.Add("watt second per square millimeter,  W-s/mm²")
        sToUnitText(18) = "W-s/mm²"

        '----- Heat Density Values -----
        dblConvFact(1) = 0.0000880550918411531D                         'BTU international per ft2
        ' Example of reading a factor: 1 Btu (intl) per ft² is 1 / 0.0000880550918 ≈ 11356.5 J/m².
        dblConvFact(2) = 0.0000881140197228824D                         'BTU therm per ft2
        ' Per square inch factors are the per square foot ones divided by 144, since a square foot
        ' holds 144 square inches.
        dblConvFact(3) = 0.000000611493693341339D                       'BTU international per in2
        dblConvFact(4) = 0.000000611902914742237D                       'BTU therm per in2
        dblConvFact(5) = 0.0000238845896627496D                         'cal per cm2, international
        dblConvFact(6) = 0.0000238902957618615D                         'cal per cm2, at 15 C
        dblConvFact(7) = 0.0000239005736137667D                         'cal per cm2, therm
        ' Joule per square meter is the base unit; the cm² and mm² factors follow from 1 m² being
        ' 10000 cm² and 1000000 mm².
        dblConvFact(8) = 1D                                             'joules per m2
        dblConvFact(9) = 0.0001D                                        'joules per cm2
        dblConvFact(10) = 0.000001D                                     'joules per mm2
        ' The langley factor equals the thermochemical calorie per cm² factor at dblConvFact(7),
        ' so those two units convert one to one.
        dblConvFact(11) = 0.0000239005736137667D                        'langley
        dblConvFact(12) = 0.00947817120313317D                          'therm per km2, international
        dblConvFact(13) = 0.00948043427973349D                          'therm per km2, therm us
        ' A watt hour is 3600 joules, so 1 J/m² is 1/3600 W-h/m²; 3600 J/m² × 0.000277777 gives 1
        ' W-h/m².
        dblConvFact(14) = 0.000277777777777777D                         'W-h per m2
        dblConvFact(15) = 0.0000000277777777777777D                     'W-h per cm2
        dblConvFact(16) = 0.000000000277777777777777D                   'W-h per mm2
        ' A watt second is a joule, so the W-s factors repeat the J/m², J/cm² and J/mm² factors
        ' exactly.
        dblConvFact(17) = 1D                                            'W-s per m2
        dblConvFact(18) = 0.0001D                                       'W-s per cm2
        dblConvFact(19) = 0.000001D                                     'W-s per mm2

    End Sub

#End Region

End Class

' Fills the read-only text box on load with a fixed description of the calculator's display and
' calculation precision, the unit-conversion precision and rounding, the standards bodies the unit
' values follow, and the SI base units.
Partial Public Class frmAccuracy

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub frmAccuracy_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The text is built once per load from literal strings joined with CrLf, so a blank line
        ' between sections is two CrLf pairs and a doubled quote inside a literal shows as one
        ' quote mark.
        txtAccuracy.Text = "ACCURACY:" & ControlChars.CrLf & ControlChars.CrLf & "Calculator" & ControlChars.CrLf & "1) Maximum decimal display is ""16 digits""." & ControlChars.CrLf & "2) Basic calculation precision is ""28 digits""." & ControlChars.CrLf & "3) Trig. and exponent precision is ""15 digits""." & ControlChars.CrLf & "4) Calculator number range is -1E-28 to 1E+28." & ControlChars.CrLf & ControlChars.CrLf & "Unit Conversion" & ControlChars.CrLf & "1) Maximum decimal places display is ""16 digits""." & ControlChars.CrLf & "2) Number precision is ""14 digits""." & ControlChars.CrLf & "3) Rounds UP for decimal digits greater than or equal to (5)." & ControlChars.CrLf & ControlChars.CrLf & "UNIT STANDARDS REFERENCE:" & ControlChars.CrLf & "1)  USA, National Institute of Standards and Technology, NIST" & ControlChars.CrLf & "2)  France, Bureau International des Poids et Mesures, BIPM" & ControlChars.CrLf & "3)  Switzerland, International Standards Organisation, ISO" & ControlChars.CrLf & ControlChars.CrLf & "BASE UNITS:" & ControlChars.CrLf & "Mass (kilogram, kg)" & ControlChars.CrLf & "Length (meter, m)" & ControlChars.CrLf & "Time (second, s)" & ControlChars.CrLf & "Electric Current (ampere, A)" & ControlChars.CrLf & "Thermodynamic Temperature (kelvin, K))" & ControlChars.CrLf & "Amount of Substance (mole, mol)" & ControlChars.CrLf & "Luminous Intensity (candela, cd)" & ControlChars.CrLf

    End Sub
End Class

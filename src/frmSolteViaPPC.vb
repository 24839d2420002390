'reference => Microsoft.WindowsCE.Forms

Partial Public Class frmSolteViaPPC
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Passing disposing through lets the base Form run its own cleanup. Without this call, its
        ' resources would not be released.
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents pnlDecimalPlaces As System.Windows.Forms.Panel
    Friend WithEvents mnuLicense As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAbout As System.Windows.Forms.MenuItem
    Friend WithEvents mnuRegister As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAccuracy As System.Windows.Forms.MenuItem
    Friend WithEvents mnuLicenseRegistered As System.Windows.Forms.MenuItem
    Friend WithEvents mnuLicenseUnregistered As System.Windows.Forms.MenuItem
    Friend WithEvents mnuExit As System.Windows.Forms.MenuItem
    Friend WithEvents btnXexp3 As System.Windows.Forms.Button
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents btnCbrt As System.Windows.Forms.Button
    Friend WithEvents btnAllClear As System.Windows.Forms.Button
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents btnMinusTax As System.Windows.Forms.Button
    Friend WithEvents btnPlusTax As System.Windows.Forms.Button
    Friend WithEvents btnTax As System.Windows.Forms.Button
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents btnSetTaxRate As System.Windows.Forms.Button
    Friend WithEvents ctmCopyPaste As System.Windows.Forms.ContextMenu
    Friend WithEvents lblTaxRate As System.Windows.Forms.Label
    Friend WithEvents btnFnct As System.Windows.Forms.Button
    Friend WithEvents mnuCalcRightDisplay As System.Windows.Forms.MenuItem
    Friend WithEvents pnlTrig As System.Windows.Forms.Panel
    Friend WithEvents pnlPlusTax As System.Windows.Forms.Panel
    Friend WithEvents pnlSetTax As System.Windows.Forms.Panel
    Friend WithEvents pnlNumberPad As System.Windows.Forms.Panel
    Friend WithEvents pnlM1M2 As System.Windows.Forms.Panel
    Friend WithEvents pnlSplitterLine2 As System.Windows.Forms.Panel
    Friend WithEvents pnlBGroundCalcBottom As System.Windows.Forms.Panel
    Friend WithEvents pnlSplitterLine1 As System.Windows.Forms.Panel
    Friend WithEvents pnlBorderCalcBottom As System.Windows.Forms.Panel
    Friend WithEvents pnlBorderCalcRight As System.Windows.Forms.Panel
    Friend WithEvents pnlConvertUnits As System.Windows.Forms.Panel
    Friend WithEvents lblCalcMessage As System.Windows.Forms.Label
    Friend WithEvents pnlBGroundSplitter1 As System.Windows.Forms.Panel
    Friend WithEvents pnlBGroundSplitter3 As System.Windows.Forms.Panel
    Friend WithEvents pnlBGroundSplitter2 As System.Windows.Forms.Panel
    Friend WithEvents pnlAC As System.Windows.Forms.Panel
    Friend WithEvents pnlCalcDisplay As System.Windows.Forms.Panel
    Friend WithEvents pnlSplitterUnits As System.Windows.Forms.Panel
    Friend WithEvents pnlBorderCalcLeft As System.Windows.Forms.Panel
    Friend WithEvents pnlListPad As System.Windows.Forms.Panel
    Friend WithEvents pnlSplitterLine3 As System.Windows.Forms.Panel
    Friend WithEvents mnuTools As System.Windows.Forms.MenuItem
    Friend WithEvents mnuViewDecimalPlaces As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCalcLeftDisplay As System.Windows.Forms.MenuItem
    Friend WithEvents cboUnit1 As System.Windows.Forms.ComboBox
    Friend WithEvents cboUnit2 As System.Windows.Forms.ComboBox
    Friend WithEvents btnRecordUnit2 As System.Windows.Forms.Button
    Friend WithEvents btnRecordUnit1 As System.Windows.Forms.Button
    Friend WithEvents txtUnitNumber1 As System.Windows.Forms.TextBox
    Friend WithEvents txtUnitNumber2 As System.Windows.Forms.TextBox
    Friend WithEvents txtCalcDisplay As System.Windows.Forms.TextBox
    Friend WithEvents lblCalcLeftCornerDot As System.Windows.Forms.Label
    Friend WithEvents pnlBorderCalcTop As System.Windows.Forms.Panel
    Friend WithEvents pnlBGroundCalcRight As System.Windows.Forms.Panel
    Friend WithEvents mnuView As System.Windows.Forms.MenuItem
    Friend WithEvents lblCalcRightCornerDot As System.Windows.Forms.Label
    Friend WithEvents mnuViewListPad As System.Windows.Forms.MenuItem
    Friend WithEvents optFixAuto As System.Windows.Forms.RadioButton
    Friend WithEvents optAuto As System.Windows.Forms.RadioButton
    Friend WithEvents lstListPad As System.Windows.Forms.ListBox
    Friend WithEvents btnListPadReplace As System.Windows.Forms.Button
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents btnListPadRecord As System.Windows.Forms.Button
#End Region

    ''' <summary>
    ''' These four controls are created with the form but are not declared WithEvents, so no Handles
    ''' clause can bind to them; any events on them must be wired with AddHandler.
    ''' </summary>
    Dim txtFromNumber As New TextBox() ' The TextBox control displaying the FromNumber 
    Dim txtToNumber As New TextBox() ' The TextBox control displaying the ToNumber in numeric format.
    Dim cboFromUnit As New ComboBox() ' The ComboBox control displaying the FromUnit
    Dim cboToUnit As New ComboBox() ' The ComboBox conrol displaying the ToUnit

    Private bProgramInitialized As Boolean
    Private bProgramDeActivated As Boolean
    Private bcboUnitUpdate As Boolean

    ''' <summary>
    ''' String fields that are never assigned start as Nothing, not as an empty string, so checks
    ''' must allow for Nothing. Boolean fields start False and Integer and Decimal fields start at
    ''' 0.
    ''' </summary>
    Private sRegion As String
    Private sNoFormatCalcDisplay As String

    Private bAuto As Boolean
    Private bBackSpace As Boolean
    Private sFromCategory As String
    Private bUnitNumber1GotFocus As Boolean
    Private bUnitNumber2GotFocus As Boolean
    Private sZeroString As String
    Private bNumberPad2HasDecimal As Boolean
    Private bINV As Boolean
    Private sTaxRate As String
    Private bActiveCloseParentheses As Boolean
    Private iActiveParentheses As Integer
    Private sParentheses As String
    ''' <summary>
    ''' These three arrays are declared with the same upper bound of 5, giving six slots numbered 0
    ''' through 5, so one index addresses all three. Any index used on them must stay in that range
    ''' or an IndexOutOfRangeException is thrown.
    ''' </summary>
    Private bOpenParentheses(5) As Boolean
    Private sOpenParentheseOperator(5) As String
    ''' <summary>
    ''' Despite the dbl prefix this is Decimal, as are all the dbl fields here. Values past about
    ''' ±7.9E+28 throw an OverflowException and division by zero throws rather than giving Infinity.
    ''' Math trig, power and root functions take Double, so values must be converted to Double and
    ''' back and may lose digits on the way.
    ''' </summary>
    Private dblOpenParentheses(5) As Decimal
    Private sM2 As String
    Private sM1 As String
    Private sLastOperator As String    '  The most recent calculator Operator used.
    Private sDRG As String
    Private bCalcStackClear As Boolean
    Private bPreviousCalc As Boolean        '  Indicator for Repeated Calculator equations. =False if not Previous Calculations, =True if Previous Calculations
    Private bCalcClearDisplay As Boolean
    Private sCalcOperator2 As String        '  Calculators lower math Operator, +, -
    Private sCalcOperator1 As String        '  Calculators most recent math operator before the lower math operator, /, *
    Private sCalcActiveOperator As String   ' The most recent math operator an equation or when the Calculate push button is pressed.
    Private sNumberPad3 As String           '  Calculator input number 3 on the Calculator.  Math opperation value.
    Private sNumberPad2 As String           '  Calculator input number 2 on the Calculator.  Math opperation value.
    Private sNumberPad1 As String           '  Calculator input number 1 on the Calculator.  Math opperation value.
    Private bNumberPadDecimal As Boolean    '  Indicates if the number pad display has a Decimal value. False = No Decimal yet.
    Private sCalcDisplay As String
    ''' <summary>
    ''' An upper bound of 4 gives five slots, 0 through 4.
    ''' </summary>
    Private dblCalcStack(4) As Decimal
    Private bViewCalculator As Boolean
    Private bViewConvertUnits As Boolean
    Private bViewListPad As Boolean
    Private bViewNumberPad As Boolean
    Private sCategory As String
    Private sConvertCat As String               '  Category selected by the user. The selected ConvertCat determines the ConvertPairs and ConvertFact
    ''' <summary>
    ''' An upper bound of 50 gives 51 slots, 0 through 50. sToUnitText, dblConvFact,
    ''' iFromUnitHistory and iToUnitHistory are declared with the same bound, so an index valid in
    ''' one is valid in all; change their sizes together.
    ''' </summary>
    Private sFromUnitText(50) As String         '  String Array: From Unit text shown in the From ComboBox
    Private sToUnitText(50) As String           '  String Array: To Unit text shown in the To ComboBox
    Private dblConvFact(50) As Decimal          '  Decimal Array: Conversion factor associated with each ConvertPair (Unit1,Unit2)
    Private dblFromNumber As Decimal                 '  Decimal variable: Numeric value of the FromNumber TextBox
    Private sFromNumber As String               '  FromNumber type String
    Private dblFromNumberTest As Decimal
    Private dblToNumber As Decimal                   '  Decimal variable: Numeric value of the ToNumber TextBox
    Private dblConvNumerator As Decimal         '  Decimal variable: Used to calculate the Conversion factor between the FromUnit and the ToUnit values.
    Private dblConvDenominator As Decimal       '  Decimal variable: Used to calculate the Conversion factor between the FromUnit and the ToUnit values.
    Private dblConvFactCalc As Decimal          '  Decimal variable: Conversion factor between the FromUnit and ToUnit values.
    Private sToNumber As String 'ToNumber Text
    Dim saveText As String
    Dim saveSelStart As Integer
    Dim saveSelLength As Integer

    ''' <summary>
    ''' Starts at 0 until something assigns it.
    ''' </summary>
    Private iDecimal As Integer                 '  integer variable: Number of Decimal Places to be displayed in NumberString
    Dim bFixAuto As Boolean                     '  Auto Format Number in Fix Number Format
    Dim bFix As Boolean
    Dim bSci As Boolean                         '   Scientific Format option
    Dim bCalculate As Boolean

    ''' <summary>
    ''' An upper bound of 20 gives 21 slots, 0 through 20.
    ''' </summary>
    Dim sNumberRecord(20) As String             ' String array for number to be recieved or recorded
    Dim dblTryParseFromNumber1 As Decimal
    Dim dblTryParseFromNumber2 As Decimal


    Dim bValidateInput As Boolean               '  Validate if the user input character is a valid number
    Dim sConvertCatHistory As String
    Dim iFromUnitHistory(50) As Integer
    Dim iToUnitHistory(50) As Integer

    ''' <summary>
    ''' Being Private, this event can only be raised and subscribed to from inside this class.
    ''' RaiseEvent does nothing when no handler is attached.
    ''' </summary>
    Private Event FormatInputNumber As FormatInputNumberEventHandler
    Private Delegate Sub FormatInputNumberEventHandler()

End Class

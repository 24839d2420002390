Partial Public Class frmSolteViaPPC
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.ctmCopy = New System.Windows.Forms.ContextMenu
        Me.ctmCopyPaste = New System.Windows.Forms.ContextMenu
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.mnuTools = New System.Windows.Forms.MenuItem
        Me.mnuRegister = New System.Windows.Forms.MenuItem
        Me.mnuLicense = New System.Windows.Forms.MenuItem
        Me.mnuLicenseRegistered = New System.Windows.Forms.MenuItem
        Me.mnuLicenseUnregistered = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.mnuResetAll = New System.Windows.Forms.MenuItem
        Me.mnuClearListPad = New System.Windows.Forms.MenuItem
        Me.MenuItem7 = New System.Windows.Forms.MenuItem
        Me.mnuAccuracy = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.mnuAbout = New System.Windows.Forms.MenuItem
        Me.MenuItem6 = New System.Windows.Forms.MenuItem
        Me.mnuExit = New System.Windows.Forms.MenuItem
        Me.mnuView = New System.Windows.Forms.MenuItem
        Me.mnuCalcLeftDisplay = New System.Windows.Forms.MenuItem
        Me.mnuCalcRightDisplay = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.mnuViewDecimalPlaces = New System.Windows.Forms.MenuItem
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.mnuViewListPad = New System.Windows.Forms.MenuItem
        Me.pnlNumberPad = New System.Windows.Forms.Panel
        Me.btnComma = New System.Windows.Forms.Button
        Me.btnClear = New System.Windows.Forms.Button
        Me.btnPlus = New System.Windows.Forms.Button
        Me.btnEquals = New System.Windows.Forms.Button
        Me.btnPeriod = New System.Windows.Forms.Button
        Me.btn0 = New System.Windows.Forms.Button
        Me.btnMinus = New System.Windows.Forms.Button
        Me.btn3 = New System.Windows.Forms.Button
        Me.btn2 = New System.Windows.Forms.Button
        Me.btn1 = New System.Windows.Forms.Button
        Me.btnBS = New System.Windows.Forms.Button
        Me.btnCHS = New System.Windows.Forms.Button
        Me.btnClearEntry = New System.Windows.Forms.Button
        Me.btnMultiply = New System.Windows.Forms.Button
        Me.btnDivide = New System.Windows.Forms.Button
        Me.btn4 = New System.Windows.Forms.Button
        Me.btn9 = New System.Windows.Forms.Button
        Me.btn5 = New System.Windows.Forms.Button
        Me.btn8 = New System.Windows.Forms.Button
        Me.btn6 = New System.Windows.Forms.Button
        Me.btn7 = New System.Windows.Forms.Button
        Me.optFixAuto = New System.Windows.Forms.RadioButton
        Me.optSci = New System.Windows.Forms.RadioButton
        Me.btnListPadReplace = New System.Windows.Forms.Button
        Me.btnUpDecimal = New System.Windows.Forms.Button
        Me.btnDownDecimal = New System.Windows.Forms.Button
        Me.lstListPad = New System.Windows.Forms.ListBox
        Me.pnlM1M2 = New System.Windows.Forms.Panel
        Me.btnM2Plus = New System.Windows.Forms.Button
        Me.btnM2S = New System.Windows.Forms.Button
        Me.btnM2R = New System.Windows.Forms.Button
        Me.btnM2C = New System.Windows.Forms.Button
        Me.btnM1C = New System.Windows.Forms.Button
        Me.btnM1R = New System.Windows.Forms.Button
        Me.btnM1S = New System.Windows.Forms.Button
        Me.btnM1Plus = New System.Windows.Forms.Button
        Me.btnInverse = New System.Windows.Forms.Button
        Me.btnFnct = New System.Windows.Forms.Button
        Me.btnPercent = New System.Windows.Forms.Button
        Me.btnPI = New System.Windows.Forms.Button
        Me.pnlConvertUnits = New System.Windows.Forms.Panel
        Me.btnRecordUnit2 = New System.Windows.Forms.Button
        Me.btnRecordUnit1 = New System.Windows.Forms.Button
        Me.cboUnit1 = New System.Windows.Forms.ComboBox
        Me.cboUnit2 = New System.Windows.Forms.ComboBox
        Me.pnlSplitterUnits = New System.Windows.Forms.Panel
        Me.txtUnitNumber1 = New System.Windows.Forms.TextBox
        Me.txtUnitNumber2 = New System.Windows.Forms.TextBox
        Me.pnlCategory = New System.Windows.Forms.Panel
        Me.cboCategory = New System.Windows.Forms.ComboBox
        Me.pnlBGroundSplitter1 = New System.Windows.Forms.Panel
        Me.pnlSplitterLine1 = New System.Windows.Forms.Panel
        Me.pnlSplitterLine3 = New System.Windows.Forms.Panel
        Me.pnlConvertCat = New System.Windows.Forms.Panel
        Me.cboConvertCat = New System.Windows.Forms.ComboBox
        Me.pnlBGroundCalcRight = New System.Windows.Forms.Panel
        Me.lblM1 = New System.Windows.Forms.Label
        Me.lblM2 = New System.Windows.Forms.Label
        Me.lblDRG = New System.Windows.Forms.Label
        Me.pnlTrig = New System.Windows.Forms.Panel
        Me.btnDRG = New System.Windows.Forms.Button
        Me.btnTan = New System.Windows.Forms.Button
        Me.btnCos = New System.Windows.Forms.Button
        Me.btnSin = New System.Windows.Forms.Button
        Me.btnINV = New System.Windows.Forms.Button
        Me.pnlSqrt = New System.Windows.Forms.Panel
        Me.btnSqrt = New System.Windows.Forms.Button
        Me.btnXexp2 = New System.Windows.Forms.Button
        Me.btnXexpY = New System.Windows.Forms.Button
        Me.btnXexp3 = New System.Windows.Forms.Button
        Me.btnCbrt = New System.Windows.Forms.Button
        Me.pnlPlusTax = New System.Windows.Forms.Panel
        Me.btnMinusTax = New System.Windows.Forms.Button
        Me.btnPlusTax = New System.Windows.Forms.Button
        Me.pnlSetTax = New System.Windows.Forms.Panel
        Me.btnTax = New System.Windows.Forms.Button
        Me.btnSetTaxRate = New System.Windows.Forms.Button
        Me.pnlBGroundSplitter3 = New System.Windows.Forms.Panel
        Me.pnlBGroundSplitter2 = New System.Windows.Forms.Panel
        Me.pnlSplitterLine2 = New System.Windows.Forms.Panel
        Me.pnlBGroundCalcBottom = New System.Windows.Forms.Panel
        Me.pnlBorderCalcLeft = New System.Windows.Forms.Panel
        Me.pnlBorderCalcTop = New System.Windows.Forms.Panel
        Me.pnlBorderCalcBottom = New System.Windows.Forms.Panel
        Me.pnlBorderCalcRight = New System.Windows.Forms.Panel
        Me.lblCalcMessage = New System.Windows.Forms.Label
        Me.pnlAC = New System.Windows.Forms.Panel
        Me.btnAllClear = New System.Windows.Forms.Button
        Me.lblTaxRate = New System.Windows.Forms.Label
        Me.pnlListPad = New System.Windows.Forms.Panel
        Me.btnListPadRecord = New System.Windows.Forms.Button
        Me.pnlCalcVersion = New System.Windows.Forms.Panel
        Me.lblCalcVersion2 = New System.Windows.Forms.Label
        Me.lblCalcVersion1 = New System.Windows.Forms.Label
        Me.pnlCalcDisplay = New System.Windows.Forms.Panel
        Me.lblCalcBackgroundClear = New System.Windows.Forms.Label
        Me.lblCalcLeftCornerDot = New System.Windows.Forms.Label
        Me.lblCalcRightCornerDot = New System.Windows.Forms.Label
        Me.txtCalcDisplay = New System.Windows.Forms.TextBox
        Me.pnlDecimalPlaces = New System.Windows.Forms.Panel
        Me.pnlDecimalRadio = New System.Windows.Forms.Panel
        Me.optAuto = New System.Windows.Forms.RadioButton
        Me.btnDecimalClose = New System.Windows.Forms.Button
        Me.pnlBGroundCalcLeft = New System.Windows.Forms.Panel
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.Add(Me.mnuTools)
        Me.MainMenu1.MenuItems.Add(Me.mnuView)
        '
        'mnuTools
        '
        Me.mnuTools.MenuItems.Add(Me.mnuRegister)
        Me.mnuTools.MenuItems.Add(Me.mnuLicense)
        Me.mnuTools.MenuItems.Add(Me.MenuItem3)
        Me.mnuTools.MenuItems.Add(Me.mnuResetAll)
        Me.mnuTools.MenuItems.Add(Me.mnuClearListPad)
        Me.mnuTools.MenuItems.Add(Me.MenuItem7)
        Me.mnuTools.MenuItems.Add(Me.mnuAccuracy)
        Me.mnuTools.MenuItems.Add(Me.MenuItem4)
        Me.mnuTools.MenuItems.Add(Me.mnuAbout)
        Me.mnuTools.MenuItems.Add(Me.MenuItem6)
        Me.mnuTools.MenuItems.Add(Me.mnuExit)
        Me.mnuTools.Text = "Tools"
        '
        'mnuRegister
        '
        Me.mnuRegister.Text = "Register..."
        '
        'mnuLicense
        '
        Me.mnuLicense.MenuItems.Add(Me.mnuLicenseRegistered)
        Me.mnuLicense.MenuItems.Add(Me.mnuLicenseUnregistered)
        Me.mnuLicense.Text = "License"
        '
        'mnuLicenseRegistered
        '
        Me.mnuLicenseRegistered.Text = "Registered..."
        '
        'mnuLicenseUnregistered
        '
        Me.mnuLicenseUnregistered.Text = "Unregistered..."
        '
        'MenuItem3
        '
        Me.MenuItem3.Text = "-"
        '
        'mnuResetAll
        '
        Me.mnuResetAll.Text = "Reset All"
        '
        'mnuClearListPad
        '
        Me.mnuClearListPad.Text = "Clear List Pad"
        '
        'MenuItem7
        '
        Me.MenuItem7.Text = "-"
        '
        'mnuAccuracy
        '
        Me.mnuAccuracy.Text = "Accuracy..."
        '
        'MenuItem4
        '
        Me.MenuItem4.Text = "-"
        '
        'mnuAbout
        '
        Me.mnuAbout.Text = "About..."
        '
        'MenuItem6
        '
        Me.MenuItem6.Text = "-"
        '
        'mnuExit
        '
        Me.mnuExit.Text = "Exit"
        '
        'mnuView
        '
        Me.mnuView.MenuItems.Add(Me.mnuCalcLeftDisplay)
        Me.mnuView.MenuItems.Add(Me.mnuCalcRightDisplay)
        Me.mnuView.MenuItems.Add(Me.MenuItem2)
        Me.mnuView.MenuItems.Add(Me.mnuViewDecimalPlaces)
        Me.mnuView.MenuItems.Add(Me.MenuItem1)
        Me.mnuView.MenuItems.Add(Me.mnuViewListPad)
        Me.mnuView.Text = "View"
        '
        'mnuCalcLeftDisplay
        '
        Me.mnuCalcLeftDisplay.Text = "Calc Left Display"
        '
        'mnuCalcRightDisplay
        '
        Me.mnuCalcRightDisplay.Checked = True
        Me.mnuCalcRightDisplay.Text = "Calc Right Display"
        '
        'MenuItem2
        '
        Me.MenuItem2.Text = "-"
        '
        'mnuViewDecimalPlaces
        '
        Me.mnuViewDecimalPlaces.Text = "Decimal Places"
        '
        'MenuItem1
        '
        Me.MenuItem1.Text = "-"
        '
        'mnuViewListPad
        '
        Me.mnuViewListPad.Text = "List Pad"
        '
        'pnlNumberPad
        '
        Me.pnlNumberPad.BackColor = System.Drawing.Color.ForestGreen
        Me.pnlNumberPad.Controls.Add(Me.btnComma)
        Me.pnlNumberPad.Controls.Add(Me.btnClear)
        Me.pnlNumberPad.Controls.Add(Me.btnPlus)
        Me.pnlNumberPad.Controls.Add(Me.btnEquals)
        Me.pnlNumberPad.Controls.Add(Me.btnPeriod)
        Me.pnlNumberPad.Controls.Add(Me.btn0)
        Me.pnlNumberPad.Controls.Add(Me.btnMinus)
        Me.pnlNumberPad.Controls.Add(Me.btn3)
        Me.pnlNumberPad.Controls.Add(Me.btn2)
        Me.pnlNumberPad.Controls.Add(Me.btn1)
        Me.pnlNumberPad.Controls.Add(Me.btnBS)
        Me.pnlNumberPad.Controls.Add(Me.btnCHS)
        Me.pnlNumberPad.Controls.Add(Me.btnClearEntry)
        Me.pnlNumberPad.Controls.Add(Me.btnMultiply)
        Me.pnlNumberPad.Controls.Add(Me.btnDivide)
        Me.pnlNumberPad.Controls.Add(Me.btn4)
        Me.pnlNumberPad.Controls.Add(Me.btn9)
        Me.pnlNumberPad.Controls.Add(Me.btn5)
        Me.pnlNumberPad.Controls.Add(Me.btn8)
        Me.pnlNumberPad.Controls.Add(Me.btn6)
        Me.pnlNumberPad.Controls.Add(Me.btn7)
        Me.pnlNumberPad.Location = New System.Drawing.Point(76, 138)
        Me.pnlNumberPad.Size = New System.Drawing.Size(164, 130)
        '
        'btnComma
        '
        Me.btnComma.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.btnComma.Location = New System.Drawing.Point(66, 98)
        Me.btnComma.Size = New System.Drawing.Size(30, 30)
        Me.btnComma.Text = ","
        '
        'btnClear
        '
        Me.btnClear.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.btnClear.Location = New System.Drawing.Point(130, 66)
        Me.btnClear.Size = New System.Drawing.Size(30, 30)
        Me.btnClear.Text = "C"
        '
        'btnPlus
        '
        Me.btnPlus.Location = New System.Drawing.Point(98, 98)
        Me.btnPlus.Size = New System.Drawing.Size(30, 30)
        Me.btnPlus.Text = "+"
        '
        'btnEquals
        '
        Me.btnEquals.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.btnEquals.Location = New System.Drawing.Point(130, 98)
        Me.btnEquals.Size = New System.Drawing.Size(30, 30)
        Me.btnEquals.Text = "="
        '
        'btnPeriod
        '
        Me.btnPeriod.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.btnPeriod.Location = New System.Drawing.Point(66, 98)
        Me.btnPeriod.Size = New System.Drawing.Size(30, 30)
        Me.btnPeriod.Text = "."
        '
        'btn0
        '
        Me.btn0.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular)
        Me.btn0.Location = New System.Drawing.Point(2, 98)
        Me.btn0.Size = New System.Drawing.Size(30, 30)
        Me.btn0.Text = "0"
        '
        'btnMinus
        '
        Me.btnMinus.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular)
        Me.btnMinus.Location = New System.Drawing.Point(98, 66)
        Me.btnMinus.Size = New System.Drawing.Size(30, 30)
        Me.btnMinus.Text = "-"
        '
        'btn3
        '
        Me.btn3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular)
        Me.btn3.Location = New System.Drawing.Point(66, 66)
        Me.btn3.Size = New System.Drawing.Size(30, 30)
        Me.btn3.Text = "3"
        '
        'btn2
        '
        Me.btn2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular)
        Me.btn2.Location = New System.Drawing.Point(34, 66)
        Me.btn2.Size = New System.Drawing.Size(30, 30)
        Me.btn2.Text = "2"
        '
        'btn1
        '
        Me.btn1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular)
        Me.btn1.Location = New System.Drawing.Point(2, 66)
        Me.btn1.Size = New System.Drawing.Size(30, 30)
        Me.btn1.Text = "1"
        '
        'btnBS
        '
        Me.btnBS.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.btnBS.Location = New System.Drawing.Point(130, 2)
        Me.btnBS.Size = New System.Drawing.Size(30, 30)
        Me.btnBS.Text = "BSP"
        '
        'btnCHS
        '
        Me.btnCHS.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular)
        Me.btnCHS.Location = New System.Drawing.Point(34, 98)
        Me.btnCHS.Size = New System.Drawing.Size(30, 30)
        Me.btnCHS.Text = "+/-"
        '
        'btnClearEntry
        '
        Me.btnClearEntry.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.btnClearEntry.Location = New System.Drawing.Point(130, 34)
        Me.btnClearEntry.Size = New System.Drawing.Size(30, 30)
        Me.btnClearEntry.Text = "CE"
        '
        'btnMultiply
        '
        Me.btnMultiply.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular)
        Me.btnMultiply.Location = New System.Drawing.Point(98, 34)
        Me.btnMultiply.Size = New System.Drawing.Size(30, 30)
        Me.btnMultiply.Text = "*"
        '
        'btnDivide
        '
        Me.btnDivide.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.btnDivide.Location = New System.Drawing.Point(98, 2)
        Me.btnDivide.Size = New System.Drawing.Size(30, 30)
        Me.btnDivide.Text = "/"
        '
        'btn4
        '
        Me.btn4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular)
        Me.btn4.Location = New System.Drawing.Point(2, 34)
        Me.btn4.Size = New System.Drawing.Size(30, 30)
        Me.btn4.Text = "4"
        '
        'btn9
        '
        Me.btn9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular)
        Me.btn9.Location = New System.Drawing.Point(66, 2)
        Me.btn9.Size = New System.Drawing.Size(30, 30)
        Me.btn9.Text = "9"
        '
        'btn5
        '
        Me.btn5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular)
        Me.btn5.Location = New System.Drawing.Point(34, 34)
        Me.btn5.Size = New System.Drawing.Size(30, 30)
        Me.btn5.Text = "5"
        '
        'btn8
        '
        Me.btn8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular)
        Me.btn8.Location = New System.Drawing.Point(34, 2)
        Me.btn8.Size = New System.Drawing.Size(30, 30)
        Me.btn8.Text = "8"
        '
        'btn6
        '
        Me.btn6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular)
        Me.btn6.Location = New System.Drawing.Point(66, 34)
        Me.btn6.Size = New System.Drawing.Size(30, 30)
        Me.btn6.Text = "6"
        '
        'btn7
        '
        Me.btn7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular)
        Me.btn7.Location = New System.Drawing.Point(2, 2)
        Me.btn7.Size = New System.Drawing.Size(30, 30)
        Me.btn7.Text = "7"
        '
        'optFixAuto
        '
        Me.optFixAuto.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.optFixAuto.Location = New System.Drawing.Point(4, 26)
        Me.optFixAuto.Size = New System.Drawing.Size(53, 16)
        Me.optFixAuto.Text = "Fix"
        '
        'optSci
        '
        Me.optSci.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.optSci.Location = New System.Drawing.Point(4, 46)
        Me.optSci.Size = New System.Drawing.Size(54, 16)
        Me.optSci.Text = "Sci"
        '
        'btnListPadReplace
        '
        Me.btnListPadReplace.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.btnListPadReplace.Location = New System.Drawing.Point(3, 91)
        Me.btnListPadReplace.Size = New System.Drawing.Size(62, 18)
        Me.btnListPadReplace.Text = "Replace"
        '
        'btnUpDecimal
        '
        Me.btnUpDecimal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular)
        Me.btnUpDecimal.Location = New System.Drawing.Point(35, 26)
        Me.btnUpDecimal.Size = New System.Drawing.Size(30, 30)
        Me.btnUpDecimal.Text = ">"
        '
        'btnDownDecimal
        '
        Me.btnDownDecimal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular)
        Me.btnDownDecimal.Location = New System.Drawing.Point(3, 26)
        Me.btnDownDecimal.Size = New System.Drawing.Size(30, 30)
        Me.btnDownDecimal.Text = "<"
        '
        'lstListPad
        '
        Me.lstListPad.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular)
        Me.lstListPad.Location = New System.Drawing.Point(0, 4)
        Me.lstListPad.Size = New System.Drawing.Size(68, 86)
        '
        'pnlM1M2
        '
        Me.pnlM1M2.BackColor = System.Drawing.Color.ForestGreen
        Me.pnlM1M2.Controls.Add(Me.btnM2Plus)
        Me.pnlM1M2.Controls.Add(Me.btnM2S)
        Me.pnlM1M2.Controls.Add(Me.btnM2R)
        Me.pnlM1M2.Controls.Add(Me.btnM2C)
        Me.pnlM1M2.Controls.Add(Me.btnM1C)
        Me.pnlM1M2.Controls.Add(Me.btnM1R)
        Me.pnlM1M2.Controls.Add(Me.btnM1S)
        Me.pnlM1M2.Controls.Add(Me.btnM1Plus)
        Me.pnlM1M2.Location = New System.Drawing.Point(0, 138)
        Me.pnlM1M2.Size = New System.Drawing.Size(68, 130)
        '
        'btnM2Plus
        '
        Me.btnM2Plus.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.btnM2Plus.Location = New System.Drawing.Point(36, 98)
        Me.btnM2Plus.Size = New System.Drawing.Size(30, 30)
        Me.btnM2Plus.Text = "M2+"
        '
        'btnM2S
        '
        Me.btnM2S.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.btnM2S.Location = New System.Drawing.Point(36, 66)
        Me.btnM2S.Size = New System.Drawing.Size(30, 30)
        Me.btnM2S.Text = "M2S"
        '
        'btnM2R
        '
        Me.btnM2R.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.btnM2R.Location = New System.Drawing.Point(36, 34)
        Me.btnM2R.Size = New System.Drawing.Size(30, 30)
        Me.btnM2R.Text = "M2R"
        '
        'btnM2C
        '
        Me.btnM2C.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.btnM2C.Location = New System.Drawing.Point(36, 2)
        Me.btnM2C.Size = New System.Drawing.Size(30, 30)
        Me.btnM2C.Text = "M2C"
        '
        'btnM1C
        '
        Me.btnM1C.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.btnM1C.Location = New System.Drawing.Point(4, 2)
        Me.btnM1C.Size = New System.Drawing.Size(30, 30)
        Me.btnM1C.Text = "M1C"
        '
        'btnM1R
        '
        Me.btnM1R.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.btnM1R.Location = New System.Drawing.Point(4, 34)
        Me.btnM1R.Size = New System.Drawing.Size(30, 30)
        Me.btnM1R.Text = "M1R"
        '
        'btnM1S
        '
        Me.btnM1S.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.btnM1S.Location = New System.Drawing.Point(4, 66)
        Me.btnM1S.Size = New System.Drawing.Size(30, 30)
        Me.btnM1S.Text = "M1S"
        '
        'btnM1Plus
        '
        Me.btnM1Plus.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.btnM1Plus.Location = New System.Drawing.Point(4, 98)
        Me.btnM1Plus.Size = New System.Drawing.Size(30, 30)
        Me.btnM1Plus.Text = "M1+"
        '
        'btnInverse
        '
        Me.btnInverse.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular)
        Me.btnInverse.Location = New System.Drawing.Point(34, 2)
        Me.btnInverse.Size = New System.Drawing.Size(30, 30)
        Me.btnInverse.Text = "1/x"
        '
        'btnFnct
        '
        Me.btnFnct.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular)
        Me.btnFnct.Location = New System.Drawing.Point(98, 2)
        Me.btnFnct.Size = New System.Drawing.Size(30, 30)
        Me.btnFnct.Text = "Fnct"
        '
        'btnPercent
        '
        Me.btnPercent.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular)
        Me.btnPercent.Location = New System.Drawing.Point(66, 2)
        Me.btnPercent.Size = New System.Drawing.Size(30, 30)
        Me.btnPercent.Text = "%"
        '
        'btnPI
        '
        Me.btnPI.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.btnPI.Location = New System.Drawing.Point(2, 2)
        Me.btnPI.Size = New System.Drawing.Size(30, 30)
        Me.btnPI.Text = "Pi"
        '
        'pnlConvertUnits
        '
        Me.pnlConvertUnits.BackColor = System.Drawing.Color.ForestGreen
        Me.pnlConvertUnits.Controls.Add(Me.btnRecordUnit2)
        Me.pnlConvertUnits.Controls.Add(Me.btnRecordUnit1)
        Me.pnlConvertUnits.Controls.Add(Me.cboUnit1)
        Me.pnlConvertUnits.Controls.Add(Me.cboUnit2)
        Me.pnlConvertUnits.Controls.Add(Me.pnlSplitterUnits)
        Me.pnlConvertUnits.Controls.Add(Me.txtUnitNumber1)
        Me.pnlConvertUnits.Controls.Add(Me.txtUnitNumber2)
        Me.pnlConvertUnits.Location = New System.Drawing.Point(254, 36)
        Me.pnlConvertUnits.Size = New System.Drawing.Size(240, 112)
        '
        'btnRecordUnit2
        '
        Me.btnRecordUnit2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.btnRecordUnit2.Location = New System.Drawing.Point(158, 60)
        Me.btnRecordUnit2.Size = New System.Drawing.Size(78, 20)
        Me.btnRecordUnit2.Text = "To     "
        '
        'btnRecordUnit1
        '
        Me.btnRecordUnit1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.btnRecordUnit1.Location = New System.Drawing.Point(158, 2)
        Me.btnRecordUnit1.Size = New System.Drawing.Size(78, 20)
        Me.btnRecordUnit1.Text = "From"
        '
        'cboUnit1
        '
        Me.cboUnit1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.cboUnit1.Location = New System.Drawing.Point(4, 28)
        Me.cboUnit1.Size = New System.Drawing.Size(232, 21)
        '
        'cboUnit2
        '
        Me.cboUnit2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.cboUnit2.Location = New System.Drawing.Point(4, 86)
        Me.cboUnit2.Size = New System.Drawing.Size(232, 21)
        '
        'pnlSplitterUnits
        '
        Me.pnlSplitterUnits.BackColor = System.Drawing.Color.Silver
        Me.pnlSplitterUnits.Location = New System.Drawing.Point(6, 54)
        Me.pnlSplitterUnits.Size = New System.Drawing.Size(228, 2)
        '
        'txtUnitNumber1
        '
        Me.txtUnitNumber1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular)
        Me.txtUnitNumber1.Location = New System.Drawing.Point(4, 2)
        Me.txtUnitNumber1.Multiline = True
        Me.txtUnitNumber1.Size = New System.Drawing.Size(152, 20)
        Me.txtUnitNumber1.Text = "UnitNumber1"
        Me.txtUnitNumber1.WordWrap = False
        '
        'txtUnitNumber2
        '
        Me.txtUnitNumber2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular)
        Me.txtUnitNumber2.Location = New System.Drawing.Point(4, 60)
        Me.txtUnitNumber2.Multiline = True
        Me.txtUnitNumber2.Size = New System.Drawing.Size(152, 20)
        Me.txtUnitNumber2.Text = "UnitNumber2"
        Me.txtUnitNumber2.WordWrap = False
        '
        'pnlCategory
        '
        Me.pnlCategory.BackColor = System.Drawing.Color.ForestGreen
        Me.pnlCategory.Controls.Add(Me.cboCategory)
        Me.pnlCategory.Size = New System.Drawing.Size(84, 26)
        '
        'cboCategory
        '
        Me.cboCategory.Location = New System.Drawing.Point(4, 3)
        Me.cboCategory.Size = New System.Drawing.Size(76, 22)
        '
        'pnlBGroundSplitter1
        '
        Me.pnlBGroundSplitter1.BackColor = System.Drawing.Color.ForestGreen
        Me.pnlBGroundSplitter1.Controls.Add(Me.pnlSplitterLine1)
        Me.pnlBGroundSplitter1.Location = New System.Drawing.Point(68, 72)
        Me.pnlBGroundSplitter1.Size = New System.Drawing.Size(8, 34)
        '
        'pnlSplitterLine1
        '
        Me.pnlSplitterLine1.BackColor = System.Drawing.Color.Silver
        Me.pnlSplitterLine1.Location = New System.Drawing.Point(3, 4)
        Me.pnlSplitterLine1.Size = New System.Drawing.Size(2, 26)
        '
        'pnlSplitterLine3
        '
        Me.pnlSplitterLine3.BackColor = System.Drawing.Color.Silver
        Me.pnlSplitterLine3.Location = New System.Drawing.Point(3, 4)
        Me.pnlSplitterLine3.Size = New System.Drawing.Size(2, 122)
        '
        'pnlConvertCat
        '
        Me.pnlConvertCat.BackColor = System.Drawing.Color.ForestGreen
        Me.pnlConvertCat.Controls.Add(Me.cboConvertCat)
        Me.pnlConvertCat.Location = New System.Drawing.Point(255, 5)
        Me.pnlConvertCat.Size = New System.Drawing.Size(156, 26)
        '
        'cboConvertCat
        '
        Me.cboConvertCat.Location = New System.Drawing.Point(2, 3)
        Me.cboConvertCat.Size = New System.Drawing.Size(152, 22)
        '
        'pnlBGroundCalcRight
        '
        Me.pnlBGroundCalcRight.BackColor = System.Drawing.Color.ForestGreen
        Me.pnlBGroundCalcRight.Location = New System.Drawing.Point(236, 26)
        Me.pnlBGroundCalcRight.Size = New System.Drawing.Size(4, 42)
        '
        'lblM1
        '
        Me.lblM1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.lblM1.Location = New System.Drawing.Point(192, 2)
        Me.lblM1.Size = New System.Drawing.Size(16, 12)
        Me.lblM1.Text = "M1"
        Me.lblM1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblM2
        '
        Me.lblM2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.lblM2.Location = New System.Drawing.Point(210, 2)
        Me.lblM2.Size = New System.Drawing.Size(16, 12)
        Me.lblM2.Text = "M2"
        Me.lblM2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblDRG
        '
        Me.lblDRG.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.lblDRG.Location = New System.Drawing.Point(88, 2)
        Me.lblDRG.Size = New System.Drawing.Size(30, 12)
        Me.lblDRG.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'pnlTrig
        '
        Me.pnlTrig.BackColor = System.Drawing.Color.ForestGreen
        Me.pnlTrig.Controls.Add(Me.btnDRG)
        Me.pnlTrig.Controls.Add(Me.btnTan)
        Me.pnlTrig.Controls.Add(Me.btnCos)
        Me.pnlTrig.Controls.Add(Me.btnSin)
        Me.pnlTrig.Controls.Add(Me.btnINV)
        Me.pnlTrig.Location = New System.Drawing.Point(259, 164)
        Me.pnlTrig.Size = New System.Drawing.Size(164, 34)
        '
        'btnDRG
        '
        Me.btnDRG.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.btnDRG.Location = New System.Drawing.Point(130, 2)
        Me.btnDRG.Size = New System.Drawing.Size(30, 30)
        Me.btnDRG.Text = "DRG"
        '
        'btnTan
        '
        Me.btnTan.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.btnTan.Location = New System.Drawing.Point(98, 2)
        Me.btnTan.Size = New System.Drawing.Size(30, 30)
        Me.btnTan.Text = "tan"
        '
        'btnCos
        '
        Me.btnCos.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.btnCos.Location = New System.Drawing.Point(66, 2)
        Me.btnCos.Size = New System.Drawing.Size(30, 30)
        Me.btnCos.Text = "cos"
        '
        'btnSin
        '
        Me.btnSin.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.btnSin.Location = New System.Drawing.Point(34, 2)
        Me.btnSin.Size = New System.Drawing.Size(30, 30)
        Me.btnSin.Text = "sin"
        '
        'btnINV
        '
        Me.btnINV.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.btnINV.Location = New System.Drawing.Point(2, 2)
        Me.btnINV.Size = New System.Drawing.Size(30, 30)
        Me.btnINV.Text = "INV"
        '
        'pnlSqrt
        '
        Me.pnlSqrt.BackColor = System.Drawing.Color.ForestGreen
        Me.pnlSqrt.Controls.Add(Me.btnSqrt)
        Me.pnlSqrt.Controls.Add(Me.btnXexp2)
        Me.pnlSqrt.Controls.Add(Me.btnXexpY)
        Me.pnlSqrt.Controls.Add(Me.btnXexp3)
        Me.pnlSqrt.Controls.Add(Me.btnCbrt)
        Me.pnlSqrt.Location = New System.Drawing.Point(76, 72)
        Me.pnlSqrt.Size = New System.Drawing.Size(164, 34)
        '
        'btnSqrt
        '
        Me.btnSqrt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular)
        Me.btnSqrt.Location = New System.Drawing.Point(130, 2)
        Me.btnSqrt.Size = New System.Drawing.Size(30, 30)
        Me.btnSqrt.Text = "sqrt"
        '
        'btnXexp2
        '
        Me.btnXexp2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular)
        Me.btnXexp2.Location = New System.Drawing.Point(98, 2)
        Me.btnXexp2.Size = New System.Drawing.Size(30, 30)
        Me.btnXexp2.Text = "x^2"
        '
        'btnXexpY
        '
        Me.btnXexpY.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular)
        Me.btnXexpY.Location = New System.Drawing.Point(2, 2)
        Me.btnXexpY.Size = New System.Drawing.Size(30, 30)
        Me.btnXexpY.Text = "x^y"
        '
        'btnXexp3
        '
        Me.btnXexp3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular)
        Me.btnXexp3.Location = New System.Drawing.Point(34, 2)
        Me.btnXexp3.Size = New System.Drawing.Size(30, 30)
        Me.btnXexp3.Text = "x^3"
        '
        'btnCbrt
        '
        Me.btnCbrt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular)
        Me.btnCbrt.Location = New System.Drawing.Point(66, 2)
        Me.btnCbrt.Size = New System.Drawing.Size(30, 30)
        Me.btnCbrt.Text = "cbrt"
        '
        'pnlPlusTax
        '
        Me.pnlPlusTax.BackColor = System.Drawing.Color.ForestGreen
        Me.pnlPlusTax.Controls.Add(Me.btnMinusTax)
        Me.pnlPlusTax.Controls.Add(Me.btnPlusTax)
        Me.pnlPlusTax.Location = New System.Drawing.Point(0, 72)
        Me.pnlPlusTax.Size = New System.Drawing.Size(68, 34)
        '
        'btnMinusTax
        '
        Me.btnMinusTax.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.btnMinusTax.Location = New System.Drawing.Point(36, 2)
        Me.btnMinusTax.Size = New System.Drawing.Size(30, 30)
        Me.btnMinusTax.Text = "-tax"
        '
        'btnPlusTax
        '
        Me.btnPlusTax.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.btnPlusTax.Location = New System.Drawing.Point(4, 2)
        Me.btnPlusTax.Size = New System.Drawing.Size(30, 30)
        Me.btnPlusTax.Text = "+tax"
        '
        'pnlSetTax
        '
        Me.pnlSetTax.BackColor = System.Drawing.Color.ForestGreen
        Me.pnlSetTax.Controls.Add(Me.btnTax)
        Me.pnlSetTax.Controls.Add(Me.btnSetTaxRate)
        Me.pnlSetTax.Location = New System.Drawing.Point(0, 104)
        Me.pnlSetTax.Size = New System.Drawing.Size(68, 34)
        '
        'btnTax
        '
        Me.btnTax.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.btnTax.Location = New System.Drawing.Point(36, 2)
        Me.btnTax.Size = New System.Drawing.Size(30, 30)
        Me.btnTax.Text = "tax"
        '
        'btnSetTaxRate
        '
        Me.btnSetTaxRate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.btnSetTaxRate.Location = New System.Drawing.Point(4, 2)
        Me.btnSetTaxRate.Size = New System.Drawing.Size(30, 30)
        Me.btnSetTaxRate.Text = "Mtax"
        '
        'pnlBGroundSplitter3
        '
        Me.pnlBGroundSplitter3.BackColor = System.Drawing.Color.ForestGreen
        Me.pnlBGroundSplitter3.Controls.Add(Me.pnlSplitterLine3)
        Me.pnlBGroundSplitter3.Location = New System.Drawing.Point(68, 138)
        Me.pnlBGroundSplitter3.Size = New System.Drawing.Size(8, 130)
        '
        'pnlBGroundSplitter2
        '
        Me.pnlBGroundSplitter2.BackColor = System.Drawing.Color.ForestGreen
        Me.pnlBGroundSplitter2.Controls.Add(Me.pnlSplitterLine2)
        Me.pnlBGroundSplitter2.Location = New System.Drawing.Point(68, 104)
        Me.pnlBGroundSplitter2.Size = New System.Drawing.Size(8, 34)
        '
        'pnlSplitterLine2
        '
        Me.pnlSplitterLine2.BackColor = System.Drawing.Color.Silver
        Me.pnlSplitterLine2.Location = New System.Drawing.Point(3, 4)
        Me.pnlSplitterLine2.Size = New System.Drawing.Size(2, 26)
        '
        'pnlBGroundCalcBottom
        '
        Me.pnlBGroundCalcBottom.BackColor = System.Drawing.Color.ForestGreen
        Me.pnlBGroundCalcBottom.Location = New System.Drawing.Point(0, 68)
        Me.pnlBGroundCalcBottom.Size = New System.Drawing.Size(240, 4)
        '
        'pnlBorderCalcLeft
        '
        Me.pnlBorderCalcLeft.BackColor = System.Drawing.Color.LightGray
        Me.pnlBorderCalcLeft.Location = New System.Drawing.Point(0, 2)
        Me.pnlBorderCalcLeft.Size = New System.Drawing.Size(2, 38)
        '
        'pnlBorderCalcTop
        '
        Me.pnlBorderCalcTop.BackColor = System.Drawing.Color.LightGray
        Me.pnlBorderCalcTop.Location = New System.Drawing.Point(2, 0)
        Me.pnlBorderCalcTop.Size = New System.Drawing.Size(228, 2)
        '
        'pnlBorderCalcBottom
        '
        Me.pnlBorderCalcBottom.BackColor = System.Drawing.Color.LightGray
        Me.pnlBorderCalcBottom.Location = New System.Drawing.Point(2, 40)
        Me.pnlBorderCalcBottom.Size = New System.Drawing.Size(228, 2)
        '
        'pnlBorderCalcRight
        '
        Me.pnlBorderCalcRight.BackColor = System.Drawing.Color.LightGray
        Me.pnlBorderCalcRight.Location = New System.Drawing.Point(230, 2)
        Me.pnlBorderCalcRight.Size = New System.Drawing.Size(2, 38)
        '
        'lblCalcMessage
        '
        Me.lblCalcMessage.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.lblCalcMessage.Location = New System.Drawing.Point(4, 2)
        Me.lblCalcMessage.Size = New System.Drawing.Size(80, 12)
        '
        'pnlAC
        '
        Me.pnlAC.BackColor = System.Drawing.Color.ForestGreen
        Me.pnlAC.Controls.Add(Me.btnAllClear)
        Me.pnlAC.Controls.Add(Me.btnPI)
        Me.pnlAC.Controls.Add(Me.btnInverse)
        Me.pnlAC.Controls.Add(Me.btnPercent)
        Me.pnlAC.Controls.Add(Me.btnFnct)
        Me.pnlAC.Location = New System.Drawing.Point(76, 104)
        Me.pnlAC.Size = New System.Drawing.Size(164, 34)
        '
        'btnAllClear
        '
        Me.btnAllClear.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.btnAllClear.Location = New System.Drawing.Point(130, 2)
        Me.btnAllClear.Size = New System.Drawing.Size(30, 30)
        Me.btnAllClear.Text = "AC"
        '
        'lblTaxRate
        '
        Me.lblTaxRate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.lblTaxRate.Location = New System.Drawing.Point(128, 2)
        Me.lblTaxRate.Size = New System.Drawing.Size(80, 12)
        '
        'pnlListPad
        '
        Me.pnlListPad.BackColor = System.Drawing.Color.ForestGreen
        Me.pnlListPad.Controls.Add(Me.btnListPadRecord)
        Me.pnlListPad.Controls.Add(Me.lstListPad)
        Me.pnlListPad.Controls.Add(Me.btnListPadReplace)
        Me.pnlListPad.Location = New System.Drawing.Point(79, 276)
        Me.pnlListPad.Size = New System.Drawing.Size(68, 130)
        '
        'btnListPadRecord
        '
        Me.btnListPadRecord.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.btnListPadRecord.Location = New System.Drawing.Point(3, 110)
        Me.btnListPadRecord.Size = New System.Drawing.Size(62, 18)
        Me.btnListPadRecord.Text = "Record"
        '
        'pnlCalcVersion
        '
        Me.pnlCalcVersion.BackColor = System.Drawing.Color.ForestGreen
        Me.pnlCalcVersion.Controls.Add(Me.lblCalcVersion2)
        Me.pnlCalcVersion.Controls.Add(Me.lblCalcVersion1)
        Me.pnlCalcVersion.Location = New System.Drawing.Point(84, 0)
        Me.pnlCalcVersion.Size = New System.Drawing.Size(156, 26)
        '
        'lblCalcVersion2
        '
        Me.lblCalcVersion2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.lblCalcVersion2.ForeColor = System.Drawing.SystemColors.Window
        Me.lblCalcVersion2.Location = New System.Drawing.Point(2, 12)
        Me.lblCalcVersion2.Size = New System.Drawing.Size(150, 12)
        Me.lblCalcVersion2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblCalcVersion1
        '
        Me.lblCalcVersion1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular)
        Me.lblCalcVersion1.ForeColor = System.Drawing.SystemColors.Window
        Me.lblCalcVersion1.Location = New System.Drawing.Point(2, 0)
        Me.lblCalcVersion1.Size = New System.Drawing.Size(150, 14)
        Me.lblCalcVersion1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'pnlCalcDisplay
        '
        Me.pnlCalcDisplay.Controls.Add(Me.lblCalcMessage)
        Me.pnlCalcDisplay.Controls.Add(Me.lblDRG)
        Me.pnlCalcDisplay.Controls.Add(Me.lblTaxRate)
        Me.pnlCalcDisplay.Controls.Add(Me.lblM1)
        Me.pnlCalcDisplay.Controls.Add(Me.lblM2)
        Me.pnlCalcDisplay.Controls.Add(Me.pnlBorderCalcTop)
        Me.pnlCalcDisplay.Controls.Add(Me.pnlBorderCalcLeft)
        Me.pnlCalcDisplay.Controls.Add(Me.pnlBorderCalcRight)
        Me.pnlCalcDisplay.Controls.Add(Me.pnlBorderCalcBottom)
        Me.pnlCalcDisplay.Controls.Add(Me.lblCalcBackgroundClear)
        Me.pnlCalcDisplay.Controls.Add(Me.lblCalcLeftCornerDot)
        Me.pnlCalcDisplay.Controls.Add(Me.lblCalcRightCornerDot)
        Me.pnlCalcDisplay.Controls.Add(Me.txtCalcDisplay)
        Me.pnlCalcDisplay.Location = New System.Drawing.Point(4, 26)
        Me.pnlCalcDisplay.Size = New System.Drawing.Size(232, 42)
        '
        'lblCalcBackgroundClear
        '
        Me.lblCalcBackgroundClear.Location = New System.Drawing.Point(1, 1)
        Me.lblCalcBackgroundClear.Size = New System.Drawing.Size(230, 16)
        '
        'lblCalcLeftCornerDot
        '
        Me.lblCalcLeftCornerDot.Location = New System.Drawing.Point(0, 40)
        Me.lblCalcLeftCornerDot.Size = New System.Drawing.Size(2, 2)
        '
        'lblCalcRightCornerDot
        '
        Me.lblCalcRightCornerDot.Location = New System.Drawing.Point(230, 40)
        Me.lblCalcRightCornerDot.Size = New System.Drawing.Size(2, 2)
        '
        'txtCalcDisplay
        '
        Me.txtCalcDisplay.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular)
        Me.txtCalcDisplay.Location = New System.Drawing.Point(1, 13)
        Me.txtCalcDisplay.Multiline = True
        Me.txtCalcDisplay.Size = New System.Drawing.Size(230, 32)
        Me.txtCalcDisplay.Text = "123456789012345678"
        Me.txtCalcDisplay.WordWrap = False
        '
        'pnlDecimalPlaces
        '
        Me.pnlDecimalPlaces.BackColor = System.Drawing.Color.ForestGreen
        Me.pnlDecimalPlaces.Controls.Add(Me.pnlDecimalRadio)
        Me.pnlDecimalPlaces.Controls.Add(Me.btnDownDecimal)
        Me.pnlDecimalPlaces.Controls.Add(Me.btnUpDecimal)
        Me.pnlDecimalPlaces.Controls.Add(Me.btnDecimalClose)
        Me.pnlDecimalPlaces.Location = New System.Drawing.Point(1, 276)
        Me.pnlDecimalPlaces.Size = New System.Drawing.Size(68, 130)
        '
        'pnlDecimalRadio
        '
        Me.pnlDecimalRadio.BackColor = System.Drawing.Color.White
        Me.pnlDecimalRadio.Controls.Add(Me.optAuto)
        Me.pnlDecimalRadio.Controls.Add(Me.optFixAuto)
        Me.pnlDecimalRadio.Controls.Add(Me.optSci)
        Me.pnlDecimalRadio.Location = New System.Drawing.Point(4, 58)
        Me.pnlDecimalRadio.Size = New System.Drawing.Size(61, 68)
        '
        'optAuto
        '
        Me.optAuto.Checked = True
        Me.optAuto.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.optAuto.Location = New System.Drawing.Point(4, 6)
        Me.optAuto.Size = New System.Drawing.Size(53, 16)
        Me.optAuto.Text = "Auto"
        '
        'btnDecimalClose
        '
        Me.btnDecimalClose.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.btnDecimalClose.Location = New System.Drawing.Point(6, 4)
        Me.btnDecimalClose.Size = New System.Drawing.Size(56, 18)
        Me.btnDecimalClose.Text = "Decimal"
        '
        'pnlBGroundCalcLeft
        '
        Me.pnlBGroundCalcLeft.BackColor = System.Drawing.Color.ForestGreen
        Me.pnlBGroundCalcLeft.Location = New System.Drawing.Point(0, 26)
        Me.pnlBGroundCalcLeft.Size = New System.Drawing.Size(4, 42)
        '
        'frmSolteViaPPC
        '
        Me.ClientSize = New System.Drawing.Size(566, 424)
        Me.Controls.Add(Me.pnlDecimalPlaces)
        Me.Controls.Add(Me.pnlCalcDisplay)
        Me.Controls.Add(Me.pnlCalcVersion)
        Me.Controls.Add(Me.pnlListPad)
        Me.Controls.Add(Me.pnlAC)
        Me.Controls.Add(Me.pnlBGroundCalcBottom)
        Me.Controls.Add(Me.pnlPlusTax)
        Me.Controls.Add(Me.pnlTrig)
        Me.Controls.Add(Me.pnlBGroundCalcLeft)
        Me.Controls.Add(Me.pnlConvertCat)
        Me.Controls.Add(Me.pnlBGroundSplitter1)
        Me.Controls.Add(Me.pnlCategory)
        Me.Controls.Add(Me.pnlConvertUnits)
        Me.Controls.Add(Me.pnlM1M2)
        Me.Controls.Add(Me.pnlNumberPad)
        Me.Controls.Add(Me.pnlBGroundCalcRight)
        Me.Controls.Add(Me.pnlSqrt)
        Me.Controls.Add(Me.pnlSetTax)
        Me.Controls.Add(Me.pnlBGroundSplitter3)
        Me.Controls.Add(Me.pnlBGroundSplitter2)
        Me.Menu = Me.MainMenu1
        Me.Text = "SolteVia"

    End Sub
#End Region

End Class

Option Strict Off
Option Explicit On

Partial Class frmSolteViaPPC
    Inherits System.Windows.Forms.Form

    Friend WithEvents ctmCopy As System.Windows.Forms.ContextMenu
    Friend WithEvents optSci As System.Windows.Forms.RadioButton
    Friend WithEvents btnUpDecimal As System.Windows.Forms.Button
    Friend WithEvents btnDownDecimal As System.Windows.Forms.Button
    Friend WithEvents btn7 As System.Windows.Forms.Button
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents btnPlus As System.Windows.Forms.Button
    Friend WithEvents btnEquals As System.Windows.Forms.Button
    Friend WithEvents btnPeriod As System.Windows.Forms.Button
    Friend WithEvents btn0 As System.Windows.Forms.Button
    Friend WithEvents btnMinus As System.Windows.Forms.Button
    Friend WithEvents btn3 As System.Windows.Forms.Button
    Friend WithEvents btn2 As System.Windows.Forms.Button
    Friend WithEvents btn1 As System.Windows.Forms.Button
    Friend WithEvents btnBS As System.Windows.Forms.Button
    Friend WithEvents btnClearEntry As System.Windows.Forms.Button
    Friend WithEvents btnMultiply As System.Windows.Forms.Button
    Friend WithEvents btnDivide As System.Windows.Forms.Button
    Friend WithEvents btn4 As System.Windows.Forms.Button
    Friend WithEvents btn9 As System.Windows.Forms.Button
    Friend WithEvents btn5 As System.Windows.Forms.Button
    Friend WithEvents btn8 As System.Windows.Forms.Button
    Friend WithEvents btn6 As System.Windows.Forms.Button
    Friend WithEvents btnInverse As System.Windows.Forms.Button
    Friend WithEvents btnPercent As System.Windows.Forms.Button
    Friend WithEvents btnPI As System.Windows.Forms.Button
    Friend WithEvents cboCategory As System.Windows.Forms.ComboBox
    Friend WithEvents cboConvertCat As System.Windows.Forms.ComboBox
    Friend WithEvents pnlConvertCat As System.Windows.Forms.Panel
    Friend WithEvents pnlCategory As System.Windows.Forms.Panel
    Friend WithEvents btnCHS As System.Windows.Forms.Button
    Friend WithEvents lblM1 As System.Windows.Forms.Label
    Friend WithEvents lblM2 As System.Windows.Forms.Label
    Friend WithEvents lblDRG As System.Windows.Forms.Label
    Friend WithEvents pnlSqrt As System.Windows.Forms.Panel
    Friend WithEvents btnDRG As System.Windows.Forms.Button
    Friend WithEvents btnTan As System.Windows.Forms.Button
    Friend WithEvents btnCos As System.Windows.Forms.Button
    Friend WithEvents btnSin As System.Windows.Forms.Button
    Friend WithEvents btnINV As System.Windows.Forms.Button
    Friend WithEvents btnSqrt As System.Windows.Forms.Button
    Friend WithEvents btnXexp2 As System.Windows.Forms.Button
    Friend WithEvents btnXexpY As System.Windows.Forms.Button
    Friend WithEvents btnM1C As System.Windows.Forms.Button
    Friend WithEvents btnM1R As System.Windows.Forms.Button
    Friend WithEvents btnM1S As System.Windows.Forms.Button
    Friend WithEvents btnM1Plus As System.Windows.Forms.Button
    Friend WithEvents btnM2C As System.Windows.Forms.Button
    Friend WithEvents btnM2R As System.Windows.Forms.Button
    Friend WithEvents btnM2S As System.Windows.Forms.Button
    Friend WithEvents btnM2Plus As System.Windows.Forms.Button
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents lblCalcBackgroundClear As System.Windows.Forms.Label
    Friend WithEvents pnlDecimalRadio As System.Windows.Forms.Panel
    Friend WithEvents pnlCalcVersion As System.Windows.Forms.Panel
    Friend WithEvents btnComma As System.Windows.Forms.Button
    Friend WithEvents pnlBGroundCalcLeft As System.Windows.Forms.Panel
    Friend WithEvents btnDecimalClose As System.Windows.Forms.Button
    Friend WithEvents mnuResetAll As System.Windows.Forms.MenuItem
    Friend WithEvents mnuClearListPad As System.Windows.Forms.MenuItem
    Friend WithEvents lblCalcVersion1 As System.Windows.Forms.Label
    Friend WithEvents lblCalcVersion2 As System.Windows.Forms.Label
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
End Class

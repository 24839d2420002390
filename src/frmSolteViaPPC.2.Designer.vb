Option Strict Off
Option Explicit On

Partial Public Class frmSolteViaPPC
	Inherits System.Windows.Forms.Form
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

Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win
Imports C1.Win.C1TrueDBGrid

Partial Public Class FmMain
	Inherits System.Windows.Forms.Form

End Class

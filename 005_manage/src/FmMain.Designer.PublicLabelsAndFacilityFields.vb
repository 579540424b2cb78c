' Declares the main form's labels, text boxes and one button as public WithEvents fields, so any
' code holding the form can reach them and event handlers can attach with Handles clauses.
Imports Microsoft.VisualBasic

Imports C1.Win.C1TrueDBGrid

Imports System
Imports System.Windows.Forms
Imports VB = Microsoft.VisualBasic 'Provides support for Visual Basic statements and functions.
Imports System.IO 'Provides support for reading and writing to files. 
Imports ActiveReports


Partial Public Class FmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each field stays Nothing until a control is assigned to it; because of WithEvents,
    ''' reassigning a field moves its Handles-based handlers from the old control to the new one.
    ''' </summary>
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label13 As System.Windows.Forms.Label
    Public WithEvents Label14 As System.Windows.Forms.Label
    Public WithEvents Label15 As System.Windows.Forms.Label
    Public WithEvents Label16 As System.Windows.Forms.Label
    Public WithEvents Label17 As System.Windows.Forms.Label
    Public WithEvents Label18 As System.Windows.Forms.Label
    Public WithEvents Label19 As System.Windows.Forms.Label
    Public WithEvents Label20 As System.Windows.Forms.Label
    Public WithEvents Label23 As System.Windows.Forms.Label
    ''' <summary>
    ''' Being public, any code holding the form can read or overwrite these text boxes' Text
    ''' directly.
    ''' </summary>
    Public WithEvents EnFacilityInfo As System.Windows.Forms.TextBox
    Public WithEvents Label75 As System.Windows.Forms.Label
    ''' <summary>
    ''' A method declaring Handles PBLogos.Click runs whenever this button is clicked.
    ''' </summary>
    Public WithEvents PBLogos As System.Windows.Forms.Button
    Public WithEvents EnFax As System.Windows.Forms.TextBox
    Public WithEvents Label76 As System.Windows.Forms.Label
    Public WithEvents EnZip As System.Windows.Forms.TextBox
    Public WithEvents Label77 As System.Windows.Forms.Label
    Public WithEvents EnState As System.Windows.Forms.TextBox
    Public WithEvents Label78 As System.Windows.Forms.Label
    Public WithEvents EnWebsite As System.Windows.Forms.TextBox

End Class

' Declares the per-form state fields and the controls of a Windows Forms form; the class is
' partial, so its members merge with the other parts of FCALC1 at compile time. The controls are
' grouped by tab page, from weight inputs and a trajectory tab with a grid through angle inputs to
' a tab with atmosphere radio buttons and material combo boxes.
Option Explicit On
Imports System.Math
Imports System.Xml.Serialization

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FCALC1
    Inherits System.Windows.Forms.Form

#Region "Deklarationen"
    Private _beta As Boolean
    ''' <summary>
    ''' Holds a cBal instance; the shown code never creates it, so it stays Nothing until another
    ''' part of the class assigns it.
    ''' </summary>
    Private _bal As cBal
    Private _load As Boolean
    Private _bc As Double
    Private _maximiert As Boolean
    Private _manualchange As Boolean
    Private _configpfad As String
    Private _lasttab As Integer
    ''' <summary>
    ''' Typed by cDaten.drucktyp, so only values of that cDaten member type can be stored here.
    ''' </summary>
    Private _drucktyp As cDaten.drucktyp
    ''' <summary>
    ''' Typed by cDaten.charttyp in the same way as the field above.
    ''' </summary>
    Private _charttyp As cDaten.charttyp

#End Region

    ''' <summary>
    ''' Container for the form's non-visual components, in the usual Windows Forms designer pattern.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every control field is Friend, so code in the same assembly can reach it. WithEvents lets
    ''' methods attach through Handles clauses, and assigning a new control to the field moves those
    ''' handlers to the new instance.
    ''' </summary>
    Friend WithEvents lgeschossgewicht As Label
    Friend WithEvents lgeschossgewicht_grs As Label
    Friend WithEvents txtgeschossgewicht_gn As TextBox
    Friend WithEvents lgeschossgewicht_g As Label
    Friend WithEvents txtgeschossgewicht_g As TextBox
    Friend WithEvents tabmain As TabControl
    Friend WithEvents tabpKurveGrafisch As TabPage
    Friend WithEvents pnlflugbahn As Panel
    Friend WithEvents lvisierlinieeh As Label
    Friend WithEvents lfleckschusseh As Label
    Friend WithEvents lvisierlinie As Label
    Friend WithEvents lfleckschuss As Label
    Friend WithEvents txtvisierlinie As TextBox
    Friend WithEvents txtfleckschuss As TextBox
    Friend WithEvents lmaxentfernungeh As Label
    Friend WithEvents lmaxentfernung As Label
    Friend WithEvents txtmaxentfernung As TextBox
    Friend WithEvents dgvFlugbahn As DataGridView
    Friend WithEvents lbeta As Label
    Friend WithEvents cwinkel As CheckBox
    Friend WithEvents pnlWinkel As Panel
    Friend WithEvents lWinkelMesspunkt2 As Label
    Friend WithEvents lWinkelMesspunkt As Label
    Friend WithEvents txtWinkelMesspunkt As TextBox
    Friend WithEvents Label23 As Label
    Friend WithEvents lwinkel As Label
    Friend WithEvents txtWinkel As TextBox
    Friend WithEvents lWinkelSchussHeader As Label
    Friend WithEvents txtWinkelSchuss As Label
    Friend WithEvents txtWinkelSchussAbfall As Label
    Friend WithEvents lWinkelSchuss As Label
    Friend WithEvents tabpDrall As TabPage
    Friend WithEvents pnldrall As Panel
    Friend WithEvents lGeschossLaenge_in As Label
    Friend WithEvents txtGeschossLaenge_in As TextBox
    Friend WithEvents lGeschossLaenge_mm As Label
    Friend WithEvents txtGeschossLaenge_mm As TextBox
    Friend WithEvents lGeschossLaenge As Label
    Friend WithEvents lgeschossdiameter As Label
    Friend WithEvents lDrallLaengein As Label
    Friend WithEvents txtDrallLaengezoll As TextBox
    Friend WithEvents ldrall As Label
    Friend WithEvents gbatmoDrall As GroupBox
    Friend WithEvents rbatmoKeineDrall As RadioButton
    Friend WithEvents rbatmoFreiDrall As RadioButton
    Friend WithEvents rbatmoMetrodrall As RadioButton
    Friend WithEvents pnlmetroDrall As Panel
    Friend WithEvents Label26 As Label
    Friend WithEvents Label27 As Label
    Friend WithEvents txtluftdruckDrall As TextBox
    Friend WithEvents txttempDrall As TextBox
    Friend WithEvents lluftdruckDrall As Label
    Friend WithEvents ltempDrall As Label
    Friend WithEvents rbatmoICAODrall As RadioButton
    Friend WithEvents cgeschossmaterial As ComboBox
    Friend WithEvents lsgdrall As Label
    Friend WithEvents csgdrall As ComboBox

End Class

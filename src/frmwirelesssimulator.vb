' Declares the controls of a Windows Forms form as fields, along with a few private state values
' and window-message constants. Each control field is declared WithEvents, so its events can be
' handled through Handles clauses in the partial class. The controls fall into groups: a wireless
' panel with an all-access-points grid and filter links, a monitor panel, and a table layout with
' summary labels, text boxes and a picture box.
Imports System
Imports System.Resources
Imports System.Net.Sockets
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmwirelesssimulator
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Container for the form's non-visual components. It has no New, so it stays Nothing until
    ''' something assigns it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer


    Friend WithEvents lblappolicies1 As System.Windows.Forms.Label
    Friend WithEvents lblappolicies12 As System.Windows.Forms.Label

    Friend WithEvents panelwireless As System.Windows.Forms.Panel
    Friend WithEvents lblwirelessglobalassignment As System.Windows.Forms.Label
    Friend WithEvents lblwirelessgn As System.Windows.Forms.Label
    Friend WithEvents lblwirelessan As System.Windows.Forms.Label
    Friend WithEvents txtwirelesstimers As System.Windows.Forms.TextBox
    Friend WithEvents lblwirelessentries As System.Windows.Forms.Label
    ''' <summary>
    ''' The twelve text-box column fields that follow are separate fields, so each column can be
    ''' reached by name. This declaration does not set which grid owns them.
    ''' </summary>
    Friend WithEvents dgwirelssallaps As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblwirelessnumofaps As System.Windows.Forms.Label
    ''' <summary>
    ''' These are LinkLabels rather than plain Labels, so they raise LinkClicked when clicked.
    ''' </summary>
    Friend WithEvents lblwirelessclearfilter As System.Windows.Forms.LinkLabel
    Friend WithEvents lblwirelesschangefilter As System.Windows.Forms.LinkLabel
    Friend WithEvents lblwirelesscurfilter As System.Windows.Forms.Label
    Friend WithEvents lblwirelessallaps As System.Windows.Forms.Label

    Friend WithEvents panelmonitormain As System.Windows.Forms.Panel

    Friend WithEvents tblcontent As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents panelnav4 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblcontrollersummary As System.Windows.Forms.Label
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents piccontroller As System.Windows.Forms.PictureBox

#Region " Windows API "
    ''' <summary>
    ''' Dim at class level makes these fields Private. The Booleans start as False and the Strings
    ''' as Nothing until code assigns them.
    ''' </summary>
    Dim expandFlag As Boolean
    Dim expandManualFlag As Boolean
    Dim strwlanmode As String
    Dim straaaservertype As String

    Const SC_RESTORE As Integer = 0
    ''' <summary>
    ''' WM_SIZE is the Win32 message sent after a window's size changes. SIZE_MINIMIZED and
    ''' SIZE_MAXIMIZED are the wParam values it carries for those cases, so a wParam of 2 means the
    ''' window was maximized.
    ''' </summary>
    Const WM_SIZE As Integer = &H5
    Const SIZE_MINIMIZED As Integer = 1
    Const SIZE_MAXIMIZED As Integer = 2

#End Region
End Class

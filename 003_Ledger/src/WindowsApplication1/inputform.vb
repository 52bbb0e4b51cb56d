' Declares the controls of a ledger data-entry window as fields, and holds two integer fields of
' per-window state. The constructor builds the controls through InitializeComponent, and Dispose
' releases the component container before the base form cleans up. Option Strict Off allows late
' binding and implicit narrowing conversions anywhere in this class.
Option Strict Off
Option Explicit On
Imports System
Imports VB = Microsoft.VisualBasic
Imports RareFind.DigitalDocumentCreation

Namespace WindowsApplication1
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class inputform
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every control field below stays Nothing until InitializeComponent assigns it, so code must
    ''' not touch them before this call finishes.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only on an explicit Dispose, not during finalization, and only
        ' when it was actually created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in every case, so the form's handle and child controls are released
        ' even when the container is Nothing.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses elsewhere in this partial class bind to these controls, and
    ''' assigning a new reference moves those handlers to it. Friend access exposes each control to
    ''' the whole assembly.
    ''' </summary>
    Friend WithEvents deposlabel As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents personlabel As System.Windows.Forms.Label
    Friend WithEvents TaxLabel As System.Windows.Forms.Label
    Friend WithEvents helpbox As System.Windows.Forms.Label
    Friend WithEvents lastlabel As System.Windows.Forms.Label
    Friend WithEvents reconpanel As System.Windows.Forms.Panel
    Friend WithEvents depospanel As System.Windows.Forms.Panel
    Friend WithEvents mainpanel As System.Windows.Forms.Panel
    Friend WithEvents recyesbut As System.Windows.Forms.CheckBox
    Friend WithEvents banklist As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents bank2box As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents fundspanel As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.Label
    Friend WithEvents okbut As System.Windows.Forms.Button
    Friend WithEvents fundsbut As System.Windows.Forms.Button
    Friend WithEvents catbut As System.Windows.Forms.Button
    Friend WithEvents exitinbut As System.Windows.Forms.Button
    Friend WithEvents okfundsbut As System.Windows.Forms.Button
    Friend WithEvents exitfundsbut As System.Windows.Forms.Button
    Friend WithEvents topPanel As System.Windows.Forms.Panel
    Friend WithEvents topbutpanel As System.Windows.Forms.Panel
    Friend WithEvents texitbut As System.Windows.Forms.Button
    Friend WithEvents Tminbut As System.Windows.Forms.Button
    Friend WithEvents topLabel As System.Windows.Forms.Label
    Friend WithEvents botPanel As System.Windows.Forms.Panel
    Friend WithEvents helpBut As System.Windows.Forms.Button
    Friend WithEvents topdatePanel As System.Windows.Forms.Panel
    Friend WithEvents dateMdnbut As System.Windows.Forms.Button
    Friend WithEvents dateMupbut As System.Windows.Forms.Button
    Friend WithEvents datelabel As System.Windows.Forms.Label
    Friend WithEvents savenamebut As System.Windows.Forms.Button
    Friend WithEvents depnotelabel As System.Windows.Forms.Label

    ''' <summary>
    ''' Integer fields start at 0, so every new form begins in the "not already in" state.
    ''' </summary>
    Private savename As Integer 'flag variable 0=rescord not already in 1=set in name list and in date field

    ''' <summary>
    ''' Holds 0 until an account number is stored.
    ''' </summary>
    Private crdch As Integer 'last credit charge account number entered
End Class
End Namespace

' Declares the designer-maintained half of Form1, a Windows Forms window: a Win32 binding, the
' class-level fields its other code shares as state, the constructor, the Dispose override and the
' WithEvents control references. Construction runs InitializeComponent to build the controls, and
' disposal releases the components container before the base form. The fields hold their defaults
' (Nothing, 0, False) until other code of the class sets them.
Imports System.Security.AccessControl
Imports System.Data.OleDb
Imports System.Threading
Imports System.Drawing.Imaging
Imports Microsoft.Win32
Imports System.Diagnostics.SymbolStore
Imports System.Runtime.InteropServices
Imports System.Threading.Thread


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Binds the kernel32 working-set function so any member of this class can call it; Win32
    ''' reports failure with a zero return.
    ''' </summary>
    Private Declare Function SetProcessWorkingSetSize Lib "kernel32.dll" (ByVal process As IntPtr, ByVal minimumWorkingSetSize As Integer, ByVal maximumWorkingSetSize As Integer) As Integer
    ''' <summary>
    ''' Dim at class level makes these fields Private, so only this class reads or writes them.
    ''' </summary>
    Dim GameProf As String
    Dim Gamecfg As String
    Dim cfgReader As String
    Dim strEntry As String
    Dim batchCount As Integer
    Dim globalchange As Boolean
    Dim pathToCrysis As String
    ''' <summary>
    ''' Public, unlike its neighbours, so code outside the class can read or set it.
    ''' </summary>
    Public pathToMain As String
    Dim Fullpath As String
    Dim OSType As String
    Dim strDemo As String
    Dim TOD As String
    Dim NumRuns As String
    Dim PauseFlag As Boolean
    Dim StopFlag As Boolean
    Dim GlobalSettings As String
    Dim strDemorun As String
    Private strPathtoCFG As String
    Private LogFile As String
    Private iVsynch As Integer
    Private Globaltemp As String
    Private bGamecfg As Boolean
    ''' <summary>
    ''' VB array bounds are upper limits, so this holds 21 rows (0 to 20) by 3 columns (0 to 2), 63
    ''' strings, all Nothing at first.
    ''' </summary>
    Dim timedemos(20, 2) As String
    Dim MapName As String
    Dim DXVer As String
    Dim Hres As String
    Dim Vres As String
    Dim isRetail As Boolean
    Dim CrysisVersion As String
    Dim userprof As String

    ''' <summary>
    ''' Controls exist only after InitializeComponent returns, so any setup that touches them must
    ''' follow this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only on an explicit Dispose, not during finalization, when
            ' managed objects may already be gone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placed in Finally so the base form is disposed even if releasing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses attach to these controls; assigning a new instance moves the
    ''' handlers to it.
    ''' </summary>
    Friend WithEvents chkX64 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' A Forms timer raises Tick on the UI thread, so its handler may touch controls directly.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents chkWindow As System.Windows.Forms.CheckBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents btnPause As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TweakingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnSavecfg As System.Windows.Forms.Button
    Friend WithEvents btnOpenCfg As System.Windows.Forms.Button
    Friend WithEvents cmbglobal As System.Windows.Forms.ComboBox
    Friend WithEvents txtSS As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents ScreenshotsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnViewSS As System.Windows.Forms.Button
    Friend WithEvents SetGamePathToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel

End Class

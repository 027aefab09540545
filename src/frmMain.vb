' Declares the main window's menu items, buttons, group boxes and labels as WithEvents fields so
' event handlers can attach to them through Handles clauses, along with a few form-level state
' fields and a Windows printing API import. The controls fall into areas for import and export,
' help, loan categories, an add/update/delete mode choice, and reports. With Option Strict Off the
' class allows late binding and implicit narrowing conversions, while Option Explicit On still
' requires every variable to be declared. The DesignerGenerated attribute marks the class as
' maintained by the Windows Forms designer, so hand edits to these declarations can be overwritten
' when the designer regenerates them.
Option Strict Off
Option Explicit On
Imports Microsoft.Win32
Imports System.Runtime.InteropServices

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Container for designer components that are not controls; it stays Nothing until something
    ''' assigns it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    Friend WithEvents miCreditAdd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miCreditUpdate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miCreditDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miHome As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miHomeAdd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miHomeUpdate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miHomeDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miOtherSec As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miOtherSecAdd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miOtherSecUpdate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miOtherSecDel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miOtherUnsec As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' panelMain and the group boxes act as parent containers, so moving a control between them
    ''' changes its layout and, for radio buttons, the set within which they are exclusive.
    ''' </summary>
    Friend WithEvents panelMain As System.Windows.Forms.Panel
    Friend WithEvents grpImport As System.Windows.Forms.GroupBox
    Friend WithEvents btnBatchEdit As System.Windows.Forms.Button
    Friend WithEvents btnExport As System.Windows.Forms.Button
    Friend WithEvents btnImport As System.Windows.Forms.Button
    Friend WithEvents grpHelp As System.Windows.Forms.GroupBox
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents grpLoans As System.Windows.Forms.GroupBox
    Friend WithEvents lblOptional As System.Windows.Forms.Label
    Friend WithEvents btnUnsecured As System.Windows.Forms.Button
    Friend WithEvents btnSecured As System.Windows.Forms.Button
    Friend WithEvents btnCredit As System.Windows.Forms.Button
    Friend WithEvents btnHome As System.Windows.Forms.Button
    Friend WithEvents btnMotor As System.Windows.Forms.Button
    Friend WithEvents lblConsumerLoans As System.Windows.Forms.Label
    Friend WithEvents btnAssessment As System.Windows.Forms.Button
    Friend WithEvents btnTransmittal As System.Windows.Forms.Button
    Friend WithEvents lblSubmission As System.Windows.Forms.Label
    Friend WithEvents btnMisc As System.Windows.Forms.Button
    Friend WithEvents btnOther As System.Windows.Forms.Button
    Friend WithEvents btnConsortium As System.Windows.Forms.Button
    Friend WithEvents btnCommunity As System.Windows.Forms.Button
    Friend WithEvents btnFarm As System.Windows.Forms.Button
    Friend WithEvents lblLoans As System.Windows.Forms.Label
    Friend WithEvents btnBusiness As System.Windows.Forms.Button
    Friend WithEvents grpUseMode As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Radio buttons that share grpUseMode as parent check exclusively by default, so at most one
    ''' of delete, update and add is checked at a time.
    ''' </summary>
    Friend WithEvents optDelete As System.Windows.Forms.RadioButton
    Friend WithEvents optUpdate As System.Windows.Forms.RadioButton
    Friend WithEvents optAdd As System.Windows.Forms.RadioButton
    Friend WithEvents grpReports As System.Windows.Forms.GroupBox
    Friend WithEvents btnRevenueRpt As System.Windows.Forms.Button
    Friend WithEvents btnSubStatusRpt As System.Windows.Forms.Button
    Friend WithEvents btnBorrowerReport As System.Windows.Forms.Button
    Friend WithEvents btnTractIncomeReport As System.Windows.Forms.Button
    Friend WithEvents btnAsmtRpt As System.Windows.Forms.Button
    Friend WithEvents btnCompSumReport As System.Windows.Forms.Button
    Friend WithEvents btnSubListRpt As System.Windows.Forms.Button
    Friend WithEvents btnIRS As System.Windows.Forms.Button
    Friend WithEvents btnDataRpt As System.Windows.Forms.Button
    Friend WithEvents btnErrorRpt As System.Windows.Forms.Button
    Friend WithEvents lblReports As System.Windows.Forms.Label
    Friend WithEvents txtInfo As System.Windows.Forms.TextBox
    Friend WithEvents BatchMSAMDChangeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblSortOrder As System.Windows.Forms.Label
    Friend WithEvents lblRecNum As System.Windows.Forms.Label
    ''' <summary>
    ''' A PrintDialog reports the printer the user picks through its PrinterSettings and does not
    ''' change the system default printer by itself.
    ''' </summary>
    Friend WithEvents printSetup As System.Windows.Forms.PrintDialog
    Friend WithEvents miExportPostal As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miExportEmail As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miOtherPurposes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miHomeOffice As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miImportExternal As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A HelpProvider adds help properties such as HelpKeyword and HelpString to the other controls
    ''' on the form.
    ''' </summary>
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents miImportBranch As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents miWebService As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewErrorLogToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Protected Friend makes loanType and tempMode reachable from anywhere in the assembly and
    ''' from derived forms, so other forms can read or set them directly.
    ''' </summary>
    Protected Friend loanType As String
    Protected Friend tempMode As Integer
    Private origRegKeyState As Integer
    ''' <summary>
    ''' A RegistryKey wraps an operating system handle and should be closed or disposed once it is
    ''' no longer needed.
    ''' </summary>
    Private regKey As RegistryKey

    ''' <summary>
    ''' Starts as False until some code sets it.
    ''' </summary>
    Private resetCRL As Boolean
    ''' <summary>
    ''' CharSet.Auto binds to the Unicode entry point on current Windows, and SetLastError lets
    ''' Marshal.GetLastWin32Error read the failure code after a False result. VBByRefStr passes the
    ''' VB String by reference as a writable native buffer, and the function is Shared because it
    ''' uses no form state.
    ''' </summary>
    <DllImport("winspool.drv", CharSet:=CharSet.Auto, SetLastError:=True)>
    Private Shared Function SetDefaultPrinter(
    <MarshalAs(UnmanagedType.VBByRefStr)> ByRef name As String) _
    As Boolean
    End Function


End Class

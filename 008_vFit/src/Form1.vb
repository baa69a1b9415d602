' Declares the designer half of the main form: its labels, round buttons, the calibration warning
' panel with its checkbox, and Win32 imports for window dragging, reparenting and working-set
' trimming. It also holds user details, session, shot and weather fields that the form's other
' partial code shares, and disposes the component container when the form closes.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Threading
Imports C1.Win.C1FlexGrid
Imports System
Imports System.Runtime
Imports System.Runtime.InteropServices
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Collections.Generic
Imports System.Data.OleDb
Imports Microsoft
Imports cFileIni
Imports cSideView
Imports cAnalysis
Imports cImpact
Imports cReports
Imports Microsoft.VisualBasic
Imports Microsoft.VisualBasic.PowerPacks
Imports CustomPanelControl
Imports WindowsControlLibrary1
Imports vBFM_Dial.Dial
Imports VectorData
Imports ZBobb

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents butOKFirmMsg As WindowsControlLibrary1.RoundButton
    Friend WithEvents panCalibrationWarning As CustomPanelControl.CustomPanel
    Friend WithEvents butOkCalibrateWarning As WindowsControlLibrary1.RoundButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents chkCalibrationDONTShow As System.Windows.Forms.CheckBox
    Friend WithEvents Label10 As System.Windows.Forms.Label

#Region "Windows Drag Functions"
    ''' <summary>
    ''' ReleaseCapture followed by sending WM_NCLBUTTONDOWN with HTCAPTION makes Windows treat a
    ''' mouse press on the client area as a press on the title bar, so the form moves with the
    ''' mouse.
    ''' </summary>
    Friend Declare Function ReleaseCapture Lib "user32" () As Integer
    Friend Declare Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hwnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByRef lParam As Integer) As Integer
    Friend Const WM_NCLBUTTONDOWN As Integer = &HA1 'code for left click
    Friend Const HTCAPTION As Integer = 2 'applies to the title bar
#End Region
#Region "Windows Declarations"
    ''' <summary>
    ''' Passing IntPtr.Zero as the new parent makes the child window a top-level window again.
    ''' </summary>
    Public Declare Function SetParent Lib "user32" (ByVal hWndChild As IntPtr, ByVal hWndNewParent As IntPtr) As IntPtr
    ''' <summary>
    ''' With -1 for both sizes, Windows trims as many pages as it can from the given process's
    ''' working set.
    ''' </summary>
    Private Declare Function SetProcessWorkingSetSize Lib "kernel32.dll" (ByVal process As IntPtr, ByVal minimumWorkingSetSize As Integer, ByVal maximumWorkingSetSize As Integer) As Integer
#End Region
#Region "Public Variables for the Module"
    Friend uName As String
    Friend uSessionID As Integer
    Friend uAddr As String
    Friend uCity As String
    Friend uState As String
    Friend uZip As String
    Friend uPhone As String
    Friend uEmail As String
    ''' <summary>
    ''' Declared without bounds, so the array is Nothing until it is ReDim'd.
    ''' </summary>
    Friend sShotData() As shotData
    Private CurrWeather As Weather
    Private DoReportDef As Integer
    Private ShowUIDef As Integer
    Private Error_Reporting_Key As String
    Friend frmRpt As frmReports
#End Region

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components is only created when the designer adds components that need disposing, so
            ' it may be Nothing.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Sits in Finally so the base form releases its handle even if disposing a component
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class

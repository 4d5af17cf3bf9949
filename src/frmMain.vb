' Declares part of a Windows Forms main window: toolbar buttons and separators, a two-page tab
' control holding a five-column list view, status-bar labels, and the state fields the form keeps.
' No methods are defined here. Each field is only declared, so it starts at its type's default
' until assigned: Nothing for objects, arrays and lists, zero for numbers, and False for the
' Boolean.
Imports System.IO
Imports System.Diagnostics.Process
Imports System.Text
Imports System.Text.RegularExpressions
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets event handlers bind to these controls through Handles clauses, and Friend
    ''' makes them visible anywhere in the assembly.
    ''' </summary>
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnClearEmails As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Save_button As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents setting_button As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TabControl2 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' The five ColumnHeader fields declared below are the header objects for this list view's
    ''' columns.
    ''' </summary>
    Friend WithEvents lstPhoneList As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader28 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader29 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader30 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader32 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ToolStripStatusLabel7 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblTotalNumbers As System.Windows.Forms.ToolStripStatusLabel

    'This segment Define all variable
    Private arrMain() As String ' Word file Array
    Private removeDuplicate As Boolean
    ''' <summary>
    ''' Declared As Object, so member calls on it and the fields below are late-bound and resolved
    ''' only at run time, which requires Option Strict Off.
    ''' </summary>
    Private oWord As Object
    Private fullExtension As String
    Private oExcel As Object
    Private oPPT As Object
    Private oPDF As Object
    Private oPub As Object
    Private m_SortingColumn As ColumnHeader
    ''' <summary>
    ''' Class-level Dim fields are Private, and these Double totals start at zero.
    ''' </summary>
    Dim delWords As Double
    Dim delLines As Double
    Dim delPages As Double
    Dim delChars As Double
    Dim delCharsSp As Double
    Dim delAmount As Double
    Dim gatheredText As String
    Dim LineP As String
    Dim PageP As String
    Dim CharsSpP As String
    Dim CharsP As String
    Dim totWord As Double
    Dim totLine As Double
    Dim totPage As Double
    Dim totChar As Double
    Dim totChars As Double
    ''' <summary>
    ''' Holds String keys and values; calling Add with a key already present throws, so callers must
    ''' check before adding.
    ''' </summary>
    Private AllUniqueEmailLst As Dictionary(Of String, String)
    Private G_Lvi As ListViewItem ' Grobal ListView Item
    Private oWordTemp As Object
    Private procName() As Process ' Find Running Prosses
    Private procCount As Integer ' Running Prosses Counter
    Private strFileNames() As String
    Dim frmP As frmProcess
    Dim matchs As MatchCollection

    Dim emails() As String
    Dim emailArr() As String
    Dim s As String
    Dim saveDelimiter As String
    Dim savePath As String
    Private sw As StreamWriter
    Dim fileInputString As String
    Private rowText As String
    Dim stb As StringBuilder
    Private lstList As ListView
    ''' <summary>
    ''' Shared, so one list serves every frmMain instance and other classes can reach it as
    ''' frmMain.strStart.
    ''' </summary>
    Public Shared strStart As List(Of String)
    Public Shared strEnd As List(Of String)
    Public Shared strContain As List(Of String)
    Public Shared strDigit As List(Of Integer)
    ''' <summary>
    ''' These four lists have the same element types as the four above, but they are separate Shared
    ''' lists.
    ''' </summary>
    Public Shared RstrStart As List(Of String)
    Public Shared RstrEnd As List(Of String)
    Public Shared RstrContain As List(Of String)
    Public Shared RstrDigit As List(Of Integer)
    Private counter As Integer
End Class

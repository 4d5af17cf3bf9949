' Holds the main form's mutable state: flags, running totals and per-file counters for emails and
' numbers, lookup collections, ListViewItem buffers and a frmprocessing instance created with the
' form. The constructor builds the designer controls, and Dispose releases the designer's
' component container before base disposal.
Imports System.ComponentModel

Imports System.Security.Permissions

Partial Public Class frmMain
    Inherits Form

    Dim chkEmailFound As Boolean = False
    Dim chkOffice As Boolean = False

    Dim errChk As Boolean = False
    ''' <summary>
    ''' Friend rather than Dim, so this flag can be read and set from anywhere in the assembly, not
    ''' only inside frmMain.
    ''' </summary>
    Friend stopPro As Boolean = False
    ''' <summary>
    ''' Dictionary.Add throws on a repeated key, so duplicates must be checked before adding here.
    ''' </summary>
    Dim UniqueNumbersList As New Dictionary(Of String, String)
    Dim AllEmailLst As New List(Of String)
    Dim AllNumbersList As New List(Of String)
    Dim AlldupEmailsCount As Long = 0
    Dim allEmailCount As Long = 0

    Dim uniqueEmails_perFile As Long = 0
    Dim dupEmails_perFile As Long = 0
    ''' <summary>
    ''' Object-typed counters start as a boxed Integer 0, and arithmetic on them uses late binding.
    ''' </summary>
    Dim AllEmails_perFile As Object = 0
    Dim FileToProcess As String = ""
    Dim FileExtenstion As String = ""
    Dim statusCurrent As String = "Loading Files..."
    Dim oneFile As Boolean = False
    ''' <summary>
    ''' These four counters start at 1, not 0.
    ''' </summary>
    Dim fileCounter As Int32 = 1
    Dim emailCounter As Int32 = 1
    Dim totalEmails As Int32 = 1
    Dim totalFiles As Int32 = 1
    Dim NumOfRow As Object = 0
    Dim AllUniqEmail As Object = 0
    Dim Allnumbers_perFile As Object = 0

    Dim CountOfNumber As Int32 = 0
    Dim CountOfEmail As Int32 = 0
    Dim matchEmailCount As Object = 0
    Dim matchNumCount As Object = 0
    Dim uniqEmailCount As Object = 0
    Dim dupEmailcount As Object = 0

    Dim ItemsArrTempFull As New List(Of ListViewItem)

    Dim ItemsArrTemp As New List(Of ListViewItem)

    Dim AlldupNumbersCount As Long = 0
    Dim NumbersCount_perFile As Long = 0
    Dim dupNumbersCount_perFile As Long = 0
    Public progOption As Boolean = False
    Dim file_count As Int32 = 0
    Dim allemail_list As Int32 = 0
    Dim collectedEmail As String = ""
    Dim itemsCount1 As Integer = 0
    Dim itemsCount2 As Integer = 0
    Dim iList As New List(Of ListViewItem)

    ''' <summary>
    ''' Field initializers run before the constructor body, so this instance exists before
    ''' InitializeComponent builds the controls.
    ''' </summary>
    Dim frmpro As New frmprocessing
    Dim filteredRow As Int32 = 0
    Dim bufferedRows As Int32 = 0
    Dim stopBool As Boolean = False
    Dim c As Int32 = 0
    Dim itemsCount As Int32 = 0
    Dim a As Int32 = 0

    Dim filterButton As Boolean = False

    Dim emailArrIndex As Int32 = 0
    Dim i As Int32 = 0
    Dim emailToAdd As String = ""
    Dim item_count As Int32 = 0
    Dim listedNumber As String = ""

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Clean up any resources being used.
    ''' </summary>
    ''' <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes the base Dispose run even if components.Dispose throws.
        Try
            ' components stays Nothing when the designer created no components, so the check
            ' avoids a null call.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class

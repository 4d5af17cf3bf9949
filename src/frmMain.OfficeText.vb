' Pulls text out of Office documents through COM automation and passes it to extractEmails to be
' scanned. Word text is gathered from the active document and scanned once, Excel text is scanned
' one worksheet at a time, and PowerPoint slides are passed one by one to countPowerPointFiles.
' The routines share the gatheredText field, the oWord, oExcel and oPPT application objects, and
' the G_Lvi list row, whose fourth column (SubItems(3)) shows progress or errors. The Word and
' Excel routines read the active document or workbook, so one must already be open.
Imports System.IO
Imports GetAllFiles
Imports System.Runtime.InteropServices
Imports System.Management

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form


#Region "Extract Files"
    ''' <summary>
    ''' All text of the open document is gathered into gatheredText and passed to extractEmails
    ''' once: the main text, then each ticked part. Each part is prefixed with a space so it cannot
    ''' run into the text before it.
    ''' </summary>
    Private Sub countWordFiles()
        With oWord.ActiveDocument
            gatheredText = .Content.Text
            If chkComment.Checked = True Then
                For n As Integer = 1 To .Comments.Count
                    gatheredText = gatheredText & " " & .Comments(n).Range.Text
                Next
            End If
            If chkFootNote.Checked = True Then
                For n As Integer = 1 To .Footnotes.Count
                    gatheredText = gatheredText & " " & .Footnotes(n).Range.Text
                Next
            End If
            If chkEndNote.Checked = True Then
                For n As Integer = 1 To .Endnotes.Count
                    gatheredText = gatheredText & " " & .Endnotes(n).Range.Text
                Next
            End If
            ' Headers and footers are read section by section, so a document with three sections
            ' adds up to three sets of each.
            For sec As Integer = 1 To .Sections.Count
                If chkHeader.Checked = True Then
                    For n As Integer = 1 To .Sections(sec).Headers.Count
                        gatheredText = gatheredText & " " & .Sections(sec).Headers(n).Range.Text
                    Next
                End If
                If chkFooter.Checked = True Then
                    For n As Integer = 1 To .Sections(sec).Footers.Count
                        gatheredText = gatheredText & " " & .Sections(sec).Footers(n).Range.Text
                    Next
                End If
            Next
            If chkTextFrame.Checked = True Then
                For n As Integer = 1 To .Shapes.Count
                    If .Shapes(n).TextFrame.HasText Then gatheredText = gatheredText & " " & .Shapes(n).TextFrame.TextRange.Text
                Next
            End If
        End With

        SetText(lstFiles, G_Lvi.SubItems(3), "Searching Document...")

        extractEmails(gatheredText)
    End Sub

    ''' <summary>
    ''' Each worksheet is saved as a text file named after the sheet, read back, given its shape
    ''' text when chkTextFrame is ticked, passed to extractEmails, and then deleted.
    ''' </summary>
    Private Sub countExcelFiles()
        Dim x As Integer
        Dim tmpFolder As String
        ' Exported sheet files go to the shared common application data folder rather than to a
        ' per-user location.
        tmpFolder = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData)


        Dim tempFile As String
        tempFile = tmpFolder & "\temp1.txt"
        For x = 1 To oExcel.ActiveWorkbook.Sheets.Count
            ' gatheredText is reset for each sheet, so text from one sheet is never scanned again
            ' with the next.
            gatheredText = ""
            Dim sheetFolder As String
            sheetFolder = tmpFolder & "\"
            Dim sheetFile As String
            sheetFile = sheetFolder & oExcel.Sheets(x).Name & ".txt"
            ' Format 42 is passed as a raw number. The same sheet is then saved again to
            ' temp1.txt, which is overwritten on every pass and never read here.
            oExcel.Sheets(x).SaveAs(Filename:=sheetFile, FileFormat:=42, CreateBackup:=False)
            oExcel.Sheets(x).SaveAs(Filename:=tempFile, FileFormat:=42, CreateBackup:=False)

            Try
                ' If the read fails, gatheredText stays empty, so only this sheet's shape text, if
                ' any, is scanned.
                gatheredText = File.ReadAllText(sheetFile)
            Catch ex As Exception

            End Try
            If chkTextFrame.Checked = True Then
                For Each shp In oExcel.Sheets(x).Shapes
                    ' Shapes are read by numeric type. Types 1 and 17 give their own TextFrame
                    ' characters, type 24 gives the TextEffect text of each group item, and type
                    ' 21 gives each group item's TextFrame characters. Other types add nothing.
                    If shp.Type = 1 Or shp.Type = 17 Then gatheredText = gatheredText & " " & shp.TextFrame.Characters.Text
                    If shp.Type = 24 Then
                        For j = 1 To shp.GroupItems.Count
                            gatheredText = gatheredText & " " & shp.GroupItems.Item(j).TextEffect.Text
                        Next
                    End If
                    If shp.Type = 21 Then
                        For j = 1 To shp.GroupItems.Count
                            gatheredText = gatheredText & " " & shp.GroupItems.Item(j).TextFrame.Characters.Text
                        Next
                    End If
                Next
            End If

            SetText(lstFiles, G_Lvi.SubItems(3), "Searching Sheet..." & x)

            extractEmails(gatheredText)
            ' Only the per-sheet file is deleted here; temp1.txt stays in the folder.
            IO.File.Delete(sheetFile)
        Next
    End Sub

    ''' <summary>
    ''' Opens FileToProcess in PowerPoint and passes each slide to countPowerPointFiles, then the
    ''' master slides as well when chkOtherSlides is ticked.
    ''' </summary>
    Private Sub openPowerPointFiles()
        Dim Inc As Integer
        Dim MyPP As Object = Nothing
        ' Counters are reset before the file is opened, so they count only this file.
        resetCounters()

        Try
            ' The PowerPoint application is created once and reused for later files.
            If oPPT Is Nothing Then
                oPPT = CreateObject("Powerpoint.Application")
            End If
            MyPP = oPPT.Presentations.Open(FileToProcess, -1, 0, 0)
            With MyPP
                For Inc = 1 To .Slides.Count
                    ' Each slide has its own Try, so a slide that fails is skipped and the
                    ' remaining slides are still processed.
                    Try
                        countPowerPointFiles(.Slides(Inc))
                    Catch ex As Exception

                    End Try

                Next


                If chkOtherSlides.Checked = True Then
                    Try
                        countPowerPointFiles(.SlideMaster)

                    Catch ex As Exception

                    End Try
                    Try
                        countPowerPointFiles(.NotesMaster)
                    Catch ex As Exception

                    End Try
                    Try
                        countPowerPointFiles(.HandoutMaster)
                    Catch ex As Exception

                    End Try
                    Try
                        ' The title master is read only when the presentation has one.
                        If .HasTitleMaster Then
                            countPowerPointFiles(.TitleMaster)
                        End If
                    Catch ex As Exception

                    End Try

                End If

            End With
            releaseObjects()
            MyPP = Nothing


        Catch ex As Exception
            ' If PowerPoint cannot start or the file cannot be opened, the exception message goes
            ' into the status column and errChk is set.
            SetText(lstFiles, G_Lvi.SubItems(3), ex.Message)
            errChk = True
        End Try
    End Sub


#End Region

#Region "Button Actions"

#End Region

End Class

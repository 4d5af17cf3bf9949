''' <summary>Filtering the email list and the phone list.</summary>
Public Class FilterTests
    ''' <summary>
    ''' xUnit makes a new instance for each test, so each test gets its own Samples and writes
    ''' contacts.txt into a fresh temporary folder.
    ''' </summary>
    Private ReadOnly samples As New Samples
    Private main As frmMain

    ''' <summary>The program with the addresses and numbers of one file extracted.</summary>
    Private Sub StartExtracted()
        main = Ui.StartProgram()
        ' This click opens the file dialog, the first dialog in every run of this class, which is
        ' why Listing() always heads the reply lists.
        Click(main, "btnAddFiles")
    End Sub

    ''' <summary>
    ''' Four addresses, two under .org, and four comma-separated numbers that differ in how they
    ''' start, how they end and in length (16, 12, 13 and 5 characters).
    ''' </summary>
    Private Function Listing() As Action(Of Form)
        Return Ui.ChooseFiles(samples.Text("contacts.txt", "ann@alpha.com bob@beta.org cat@alpha.org dan@gamma.net " &
                                           "+44 20 7946 0958, 555-0199-123, 0800 123 4567, 12345"))
    End Function

    Private Function FilterEmails(ByVal contains As String, ByVal notContains As String) As Action(Of Form)
        Return Ui.Use(Of frmFilter)(Sub(dialog)
                                        dialog.txtContains.Text = contains
                                        dialog.txtNotContains.Text = notContains
                                        dialog.btnFilter.PerformClick()
                                    End Sub)
    End Function

    ''' <summary>
    ''' These are three ways to open the filter. With the email tab selected, each must bring up
    ''' frmFilter, or the cast in Ui.Use fails and the list stays unfiltered.
    ''' </summary>
    <Theory>
    <InlineData("filter_button")>
    <InlineData("mnuReportOption")>
    <InlineData("tlsFilterEmails")>
    Public Sub FilterEmailListKeepsWhatHoldsAContainsWordAndNoExcludedOne(ByVal button As String)
        Ui.Run(Sub()
                   StartExtracted()
                   main.TabControl2.SelectedIndex = 0
                   Click(main, button)
               End Sub, Listing(), FilterEmails("ALPHA gamma", ".org"))
        Assert.Equal({"ann@alpha.com", "dan@gamma.net"}, Column(main.lstEmailList, 1))
        ' This is the caption of the progress window, which Ui notes even if the window closes at
        ' once.
        Assert.Contains("Pocessing..", Ui.Shown)
        ' After its dialogs close, filtering must hand control back to the main window.
        Assert.True(main.Enabled, "The main window is left disabled")
    End Sub

    <Fact>
    Public Sub RemoveFilterListsEveryAddressAndEmptiesTheBoxes()
        Ui.Run(Sub()
                   StartExtracted()
                   Click(main, "filter_button")
               End Sub, Listing(), Ui.Use(Of frmFilter)(Sub(dialog)
                                                            dialog.txtContains.Text = "beta"
                                                            dialog.btnRemoveFilter.PerformClick()
                                                        End Sub))
        Assert.Equal({"ann@alpha.com", "bob@beta.org", "cat@alpha.org", "dan@gamma.net"}, Column(main.lstEmailList, 1))
        ' The box is read through the default frmFilter instance that My.Forms hands out, after
        ' the dialog has closed.
        Assert.Equal("", Global.Email_Extractor_Files_5.My.MyProject.Forms.frmFilter.txtContains.Text)
        Assert.True(main.Enabled, "The main window is left disabled")
    End Sub

    ''' <summary>Fills the phone filter's boxes by name ("keep_t_startwith=+44") and applies them.</summary>
    Private Function FilterNumbers(ByVal boxes As String) As Action(Of Form)
        Return Ui.Use(Of filters)(Sub(dialog)
                                      ' Each "name=value" pair sets one box. Values may hold
                                      ' commas, as in "+44,08", but no spaces or "=", because
                                      ' spaces split the pairs and only the text after the first
                                      ' "=" is used.
                                      For Each box In boxes.Split({" "c}, StringSplitOptions.RemoveEmptyEntries)
                                          CType(Member(dialog, box.Split("="c)(0)), TextBox).Text = box.Split("="c)(1)
                                      Next
                                      Click(dialog, "filterpanel_button")
                                  End Sub)
    End Function

    ''' <summary>
    ''' Commas list alternatives, and all rules must hold at once: "+44,08" keeps two numbers, while
    ''' "start with 9" plus "end with 45" keeps none, because 12345 ends in 45 but starts with 1.
    ''' The digitnumber rows count every character, dashes and spaces included: "555-0199-123" is 12
    ''' long, so "5,12" removes it and 12345. With the phone tab selected, mnuReportOption and
    ''' tlsFilterEmails open this phone filter.
    ''' </summary>
    <Theory>
    <InlineData("ToolStripButton1", "keep_t_startwith=+44,08", "+44 20 7946 0958|0800 123 4567")>
    <InlineData("mnuReportOption", "keep_t_digitnumber=5", "12345")>
    <InlineData("tlsFilterEmails", "keep_t_endwith=123", "555-0199-123")>
    <InlineData("ToolStripButton1", "rem_t_numbercontains=555 rem_t_startwith=+", "0800 123 4567|12345")>
    <InlineData("ToolStripButton1", "rem_t_endwith=4567 keep_t_numbercontains=0", "+44 20 7946 0958|555-0199-123")>
    <InlineData("ToolStripButton1", "rem_t_digitnumber=5,12", "+44 20 7946 0958|0800 123 4567")>
    <InlineData("ToolStripButton1", "rem_t_numbercontains=0,5 keep_t_startwith=+44", "")>
    <InlineData("ToolStripButton1", "keep_t_startwith=9 keep_t_endwith=45", "")>
    <InlineData("ToolStripButton1", "rem_t_startwith=+ keep_t_digitnumber=5,12", "555-0199-123|12345")>
    <InlineData("ToolStripButton1", "rem_t_startwith=0 keep_t_numbercontains=20,555", "+44 20 7946 0958|555-0199-123")>
    <InlineData("ToolStripButton1", "rem_t_endwith=45 keep_t_startwith=+44,555", "+44 20 7946 0958|555-0199-123")>
    <InlineData("ToolStripButton1", "rem_t_startwith=+ keep_t_endwith=123,45", "555-0199-123|12345")>
    <InlineData("ToolStripButton1", "keep_t_numbercontains=0,5", "+44 20 7946 0958|555-0199-123|0800 123 4567|12345")>
    Public Sub FilterPhoneListKeepsAndRemovesNumbersByTheirRules(ByVal button As String, ByVal boxes As String, ByVal expected As String)
        Ui.Run(Sub()
                   StartExtracted()
                   main.TabControl2.SelectedIndex = 1
                   Click(main, button)
               End Sub, Listing(), FilterNumbers(boxes))
        ' Splitting "" with RemoveEmptyEntries gives an empty array, so the rows where nothing
        ' survives expect an empty list.
        Assert.Equal(expected.Split({"|"c}, StringSplitOptions.RemoveEmptyEntries), Column(main.lstPhoneList, 1))
        Assert.Contains("Pocessing..", Ui.Shown)
    End Sub

    <Fact>
    Public Sub RemoveFilterBringsEveryNumberBack()
        Ui.Run(Sub()
                   StartExtracted()
                   ' The same button is clicked twice. The first opening keeps only 12345; the
                   ' second clicks Button1, which must restore all four numbers in their first
                   ' order.
                   Click(main, "ToolStripButton1")
                   Click(main, "ToolStripButton1")
               End Sub, Listing(), FilterNumbers("keep_t_digitnumber=5"), Ui.Use(Of filters)(Sub(dialog) Click(dialog, "Button1")))
        Assert.Equal({"+44 20 7946 0958", "555-0199-123", "0800 123 4567", "12345"}, Column(main.lstPhoneList, 1))
    End Sub

    <Fact>
    Public Sub AnEmptyPhoneFilterSaysThereIsNothingToFilter()
        Ui.Run(Sub()
                   StartExtracted()
                   Click(main, "ToolStripButton1")
               End Sub, Listing(), Ui.Use(Of filters)(Sub(dialog)
                                                          ' With nothing typed, the program shows a message
                                                          ' box, answered by the third reply, before
                                                          ' close_button shuts the filter.
                                                          Click(dialog, "filterpanel_button")
                                                          Click(dialog, "close_button")
                                                      End Sub), Ui.Press(DialogResult.OK))
        Assert.Contains("Not any item for Filter Phone Number", Ui.Shown)
        Assert.Equal(4, main.lstPhoneList.Items.Count)
    End Sub
End Class

''' <summary>
''' The Reporting tab and the export's rules: per-user counts per rule, totals, declines,
''' details and the date range; the CSV's quoting.
''' </summary>
Public Class ReportingTests
    Inherits PageFixture

    ''' <summary>
    ''' Each test instance gets its own temporary folder. The constructor creates it, and Dispose
    ''' deletes it with its contents.
    ''' </summary>
    Private ReadOnly m_folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "SafeguardSendTests" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        IO.Directory.CreateDirectory(m_folder)
    End Sub

    <Fact>
    Public Sub BrowseApplyExportAndClearTheLog()
        StoreRules("first", "second")
        Dim t_page As UC1 = OpenPage()
        Dim t_today As String = Date.Today.ToString("yyyy-MM-dd")

        t_page.vsIndexTab1.SelectedTab = t_page.C1DockingTabPage4
        t_page.FolderBrowserDialog1.SelectedPath = m_folder
        Dim t_errors As List(Of String) = Answering(AddressOf t_page.BtnBrowse.PerformClick, Sub(dialog) Press(dialog, "OK"))
        Assert.Empty(t_errors)
        ' Browse is expected to append a backslash to the chosen folder. Apply then stores the log
        ' directory and CSV path that the export reads.
        Assert.Equal(m_folder & "\", t_page.TxtReportingLogDirectory.Text)
        t_page.TxtReportingCSVFilePath.Text = IO.Path.Combine(m_folder, "report.csv")
        Page.Apply()

        Dim t_log As String = IO.Path.Combine(m_folder, "SafeguardSendReporting.log")
        IO.File.WriteAllLines(t_log, {
            t_today & ";UserName=ann;Email=ann@acme.com;Rule 1;Details=to x@y.com;Violation=True;Declined=False",
            t_today & ";UserName=ann;Email=ann@acme.com;Rule 2;Details=secret;Violation=True;Declined=True",
            t_today & ";UserName=bob;Email=bob@acme.com;Rule 2;Details=big, file;Violation=False;Declined=False",
            Date.Today.AddMonths(-2).ToString("yyyy-MM-dd") & ";UserName=cy;Email=cy@acme.com;Rule 1;Details=old;Violation=True;Declined=True",
            Date.Today.AddDays(1).ToString("yyyy-MM-dd") & ";UserName=dee;Email=dee@acme.com;Rule 1;Details=later;Violation=True;Declined=True"})
        ' Of the five lines, the ones dated two months back and tomorrow are expected to be left
        ' out of the export.
        t_page.BtnExportData.PerformClick()

        Assert.Equal("Export Done", t_page.lblStat.Text)
        ' Only Violation=True counts. Ann has one violation for each rule, a total of 2, and one
        ' of them was declined. Bob's only line is not a violation, so all his counts are 0, but
        ' his details still appear, quoted because of the comma. A user's details are joined with
        ' a space.
        Assert.Equal({
            "UserName,Email,Rule1TotalViolations,Rule2TotalViolations,RulesTotalViolations,RulesTotalViolationsDeclines,ViolationDetails",
            "ann,ann@acme.com,1,1,2,1,to x@y.com secret",
            "bob,bob@acme.com,0,0,0,0,""big, file"""}, IO.File.ReadAllLines(IO.Path.Combine(m_folder, "report.csv")))

        ' A line the export can't read ends in an error box, and the log is closed again.
        IO.File.WriteAllLines(t_log, {t_today & ";UserName=ann"})
        ' A line cut off after UserName yields exactly one message. Opening the log without
        ' sharing would then throw if the export still held it open.
        Assert.Single(Answering(AddressOf t_page.BtnExportData.PerformClick))
        Using t_stream As New IO.FileStream(t_log, IO.FileMode.Open, IO.FileAccess.ReadWrite, IO.FileShare.None)
        End Using

        t_page.BtnClearLog.PerformClick()
        Assert.False(IO.File.Exists(t_log))
    End Sub

    <Fact>
    Public Sub WriteCsvQuotesOnlyFieldsWithACommaAndDoublesTheirQuotes()
        ' A field is quoted only when it has a comma, and then its quotes are doubled, so a,"b"
        ' becomes "a,""b""". Without a comma, quotes stay single.
        Assert.Equal("""a,b""", UC1.WriteCSV("a,b"))
        Assert.Equal("""a,""""b""""""", UC1.WriteCSV("a,""b"""))
        Assert.Equal("say ""x""", UC1.WriteCSV("say ""x"""))
    End Sub

    <Fact>
    Public Sub IsInDateRangeHoldsBothBounds()
        Dim t_page As UC1 = OpenPage()
        Dim t_start As Date = #2026-03-01 14:30:00#
        Dim t_end As Date = #2026-03-31 08:00:00#

        ' The bounds compare by day alone. A time before the start's time on the start day counts,
        ' and so does one after the end's time on the end day. The days either side don't count.
        Assert.True(t_page.IsInDateRange(#2026-03-01 09:00:00#, t_start, t_end))
        Assert.True(t_page.IsInDateRange(#2026-03-31 23:00:00#, t_start, t_end))
        Assert.False(t_page.IsInDateRange(#2026-02-28 23:59:00#, t_start, t_end))
        Assert.False(t_page.IsInDateRange(#2026-04-01#, t_start, t_end))
    End Sub

    Public Overrides Sub Dispose()
        MyBase.Dispose()
        ' The base fixture's cleanup runs before the test folder is removed.
        IO.Directory.Delete(m_folder, True)
    End Sub

End Class

Imports System.IO
Imports System.Net
Imports System.Net.Http
Imports Xunit

<Collection("Site")>
Public Class SearchTests

    ''' <summary>
    ''' The March range takes in TB0001 to TB0004 but not TB0005, which is dated 01/04. Bill dates
    ''' fall two days apart before the batch. For example, TB0001 is dated 01/03 with 2 bills, so it
    ''' runs from 25/02 to 27/02.
    ''' </summary>
    <Fact>
    Public Sub SearchListsTheBatchesOfTheDateRangeNumberedFromOne()
        Dim page As New PageSession()
        page.Open()
        Dim html As String = page.PostBack("btnSearch0", "FDate", "01/03/2001", "TDate", "31/03/2001")
        Dim rows As List(Of String()) = PageSession.GridRows(html)
        Assert.Equal({"1", "TB0001", "01/03/2001", "Zephyr North TPA", "Quillon Assurance", "Marlowe Textiles", "2", "25/02/2001", "27/02/2001", "Pending"}, rows(0))
        Assert.Equal({"2", "TB0002", "12/03/2001", "Zephyr South TPA", "Quillon Assurance", "Marlowe Foods", "3", "06/03/2001", "10/03/2001", "Sent"}, rows(1))
        Assert.Equal({"3", "TB0003", "19/03/2001", "Zephyr North TPA", "Quillon Mutual", "Marlowe Foods", "1", "17/03/2001", "17/03/2001", "Acknowledged"}, rows(2))
        Assert.Equal({"4", "TB0004", "31/03/2001", "Zephyr South TPA", "Quillon Mutual", "Marlowe Textiles", "2", "27/03/2001", "29/03/2001", "Sent"}, rows(3))
        Assert.Equal(4, rows.Count)
        ' The query's Class column becomes the row's CSS class, here for status A.
        Assert.Contains("class=""StatusAcknowledged""", html)
        Assert.Contains("$(document).ready(function() {   SetDatatable();});", html)
    End Sub

    <Fact>
    Public Sub ChoosingAStatusSearchesAgainForThatStatus()
        Dim page As New PageSession()
        page.Open()
        ' Making the drop-down the event target runs the search again. The "S" given here replaces
        ' the default "All", so only the Sent batches remain, numbered again from 1.
        Dim html As String = page.PostBack("DropDownList1", "FDate", "01/03/2001", "TDate", "31/03/2001", "DropDownList1", "S")
        Assert.Equal({"TB0002", "TB0004"}, PageSession.BatchNumbers(html))
        Assert.Equal({"1", "2"}, PageSession.GridRows(html).Select(Function(r) r(0)))
    End Sub

    <Fact>
    Public Sub ClearEmptiesTheGridAndSetsTheCurrentMonth()
        Dim page As New PageSession()
        page.Open()
        ' The search runs first, so Clear has a filled grid and filled fields to empty.
        Assert.NotEmpty(PageSession.BatchNumbers(page.PostBack("btnSearch0", "FDate", "01/03/2001", "TDate", "31/03/2001", "Div_TPAName", "Zephyr North TPA", "txtInsurance", "Quillon", "txtBatchNo", "TB0001")))
        Dim html As String = page.PostBack("btnClear", "FDate", "01/03/2001", "TDate", "31/03/2001", "Div_TPAName", "Zephyr North TPA", "txtInsurance", "Quillon", "txtBatchNo", "TB0001")
        ' Clear sets the first day of the current month and the last day, found as the first of
        ' next month minus one day.
        Dim first As New Date(Today.Year, Today.Month, 1)
        Assert.Equal(first.ToString("dd/MM/yyyy"), PageSession.FieldValue(html, "FDate"))
        Assert.Equal(first.AddMonths(1).AddDays(-1).ToString("dd/MM/yyyy"), PageSession.FieldValue(html, "TDate"))
        For Each field As String In {"Div_TPAName", "txtInsurance", "txtBatchNo"}
            Assert.Equal("", PageSession.FieldValue(html, field))
        Next
        Assert.Empty(PageSession.GridRows(html))
    End Sub

    ''' <summary>
    ''' The dates use dd/MM/yyyy. 31/02 is not a real date, and 2001-03-31 is in the wrong format,
    ''' so each gets its own warning and no search runs.
    ''' </summary>
    <Theory>
    <InlineData("01/03/2001", "", "Please enter To date")>
    <InlineData("", "31/03/2001", "Please enter From date")>
    <InlineData("31/03/2001", "01/03/2001", "From date should not be greater than To date")>
    <InlineData("31/02/2001", "31/03/2001", "Please enter a valid From date")>
    <InlineData("01/03/2001", "2001-03-31", "Please enter a valid To date")>
    Public Sub DatesThatDoNotMakeARangeGiveTheirWarning(ByVal fromDate As String, ByVal toDate As String, ByVal warning As String)
        Dim page As New PageSession()
        page.Open()
        Dim html As String = page.PostBack("btnSearch0", "FDate", fromDate, "TDate", toDate)
        Assert.Contains(PageSession.Warning(warning), html)
        Assert.Empty(PageSession.GridRows(html))
    End Sub

    ''' <summary>
    ''' The hidden code fields narrow the search, not the visible name boxes. For example, TTPA2
    ''' owns TB0002 and TB0004. The result must list exactly these batches.
    ''' </summary>
    <Theory>
    <InlineData("hidTPACode", "TTPA2", "TB0002 TB0004")>
    <InlineData("hidInsCode", "TINS2", "TB0003 TB0004")>
    <InlineData("hidcustCode", "TCU2", "TB0002 TB0003")>
    <InlineData("txtBatchNo", "TB0003", "TB0003")>
    Public Sub EachCodeAndTheBatchNumberNarrowTheSearch(ByVal field As String, ByVal value As String, ByVal batches As String)
        Dim page As New PageSession()
        page.Open()
        Assert.Equal(batches.Split(" "c), PageSession.BatchNumbers(page.PostBack("btnSearch0", field, value)))
    End Sub

    <Fact>
    Public Sub NoMatchShowsThatThereAreNoBatches()
        Dim page As New PageSession()
        page.Open()
        ' TB0005 exists but lies outside the March range, so nothing matches.
        Dim html As String = page.PostBack("btnSearch0", "FDate", "01/03/2001", "TDate", "31/03/2001", "txtBatchNo", "TB0005")
        Assert.Contains("<div class='cssNoContent'>There is no Batches.</div>", html)
        Assert.Empty(PageSession.GridRows(html))
    End Sub

    <Fact>
    Public Sub AFailedQueryIsReportedAndLogged()
        Dim page As New PageSession()
        page.Open()
        Dim logBefore As String = If(File.Exists(TestRows.LogFile), File.ReadAllText(TestRows.LogFile), "")
        Dim html As String
        ' Renaming the bills table makes the query fail with PostgreSQL error 42P01. The Finally
        ' block restores the table even if the post throws, so later tests still find it.
        TestRows.Execute("ALTER TABLE INS_SUBMISSION_BILL RENAME TO INS_SUBMISSION_BILL_OFF")
        Try
            html = page.PostBack("btnSearch0", "FDate", "01/03/2001", "TDate", "31/03/2001")
        Finally
            TestRows.Execute("ALTER TABLE INS_SUBMISSION_BILL_OFF RENAME TO INS_SUBMISSION_BILL")
        End Try
        Assert.Contains("ShowError('Error','Failed to Load Batch Details');", html)
        ' Only the text written to the log during this post is checked.
        Dim logged As String = File.ReadAllText(TestRows.LogFile).Substring(logBefore.Length)
        Assert.Contains("Method : btnSearch0_ServerClick , Exception: 42P01: relation ""ins_submission_bill"" does not exist", logged)
        ' The log file lies under the site root, but asking for it over HTTP must give 404.
        Assert.Equal(HttpStatusCode.NotFound, New HttpClient().GetAsync(New Uri(New Uri(PageSession.PageUrl), TestRows.LogFile.Substring(TestRows.SiteRoot.Length))).Result.StatusCode)
    End Sub
End Class

Imports System.IO
Imports System.Net
Imports System.Net.Http
Imports System.Text.RegularExpressions
Imports System.Xml.Linq
Imports Npgsql
Imports Xunit

' The running site (scripts/start.sh), driven as a browser drives it: a GET, then postbacks with its view state.
Public Class PageSession
    ''' <summary>
    ''' Every test drives this one page on the locally started site.
    ''' </summary>
    Public Const PageUrl As String = "http://127.0.0.1:8080/Insurance/BatchProcessing.aspx"
    ''' <summary>
    ''' Controls inside the master page's content placeholder post under these names. FieldPrefix
    ''' lets the tests name fields without it.
    ''' </summary>
    Public Const FieldPrefix As String = "ctl00$DoctorContentPlaceHolder$"

    ''' <summary>
    ''' The cookie container keeps the session cookie, so later postbacks do not arrive on a new
    ''' session. Redirects are reported, not followed.
    ''' </summary>
    Private ReadOnly client As New HttpClient(New HttpClientHandler With {.AllowAutoRedirect = False, .CookieContainer = New CookieContainer()})
    ''' <summary>
    ''' Each postback sends the view state of the last response.
    ''' </summary>
    Private viewState As String

    Public Function Open() As String
        Return Remember(client.GetStringAsync(PageUrl).Result)
    End Function

    ' Posts the form with the given event target; fields are named without the prefix. Status is All unless given.
    Public Function PostBack(ByVal target As String, ByVal ParamArray fields As String()) As String
        ' The reply becomes the current page, so its view state is used for the next postback.
        Return Remember(Post(client, viewState, target, fields).Content.ReadAsStringAsync().Result)
    End Function

    Public Shared Function Post(ByVal client As HttpClient, ByVal viewState As String, ByVal target As String, ByVal fields As String()) As HttpResponseMessage
        ' "All" is set before the given fields, so a DropDownList1 pair in fields replaces it.
        ' Fields come as name, value pairs. An odd count fails on the missing value.
        Dim form As New Dictionary(Of String, String) From {{"__VIEWSTATE", viewState}, {"__EVENTTARGET", FieldPrefix & target}, {"__EVENTARGUMENT", ""}, {FieldPrefix & "DropDownList1", "All"}}
        For i As Integer = 0 To fields.Length - 1 Step 2
            form(FieldPrefix & fields(i)) = fields(i + 1)
        Next
        Return client.PostAsync(PageUrl, New FormUrlEncodedContent(form)).Result
    End Function

    Private Function Remember(ByVal html As String) As String
        ' If the response has no view state field, this stores "".
        viewState = Regex.Match(html, "id=""__VIEWSTATE"" value=""([^""]*)""").Groups(1).Value
        Return html
    End Function

    ' The grid's rows, each as its cells' text: Sl#, batch #, batch date, TPA, insurer, customer, bills, from, to, status.
    Public Shared Function GridRows(ByVal html As String) As List(Of String())
        Dim rows As New List(Of String())
        For Each row As Match In Regex.Matches(html, "<tr[^>]*>(.*?)</tr>", RegexOptions.Singleline)
            Dim cells = Regex.Matches(row.Groups(1).Value, "<td[^>]*>(.*?)</td>", RegexOptions.Singleline).Cast(Of Match)().
                Select(Function(c) Regex.Replace(c.Groups(1).Value, "<[^>]+>", "").Trim()).ToArray()
            ' The first cell is dropped and the next ten are kept, so r(0) is the Sl# and r(1) is
            ' the batch number.
            If row.Value.Contains("_Label1_") Then rows.Add(cells.Skip(1).Take(10).ToArray())
        Next
        Return rows
    End Function

    Public Shared Function BatchNumbers(ByVal html As String) As String()
        Return GridRows(html).Select(Function(r) r(1)).ToArray()
    End Function

    Public Shared Function FieldValue(ByVal html As String, ByVal id As String) As String
        ' The input is found by its client id. A missing input or value attribute gives "".
        Dim input As String = Regex.Match(html, "<input[^>]*id=""ctl00_DoctorContentPlaceHolder_" & id & """[^>]*>").Value
        Return Regex.Match(input, "value=""([^""]*)""").Groups(1).Value
    End Function

    Public Shared Function Warning(ByVal text As String) As String
        ' The closing ");" is left out, so Contains matches however the page ends the call.
        Return "ShowError('Warning','" & text & "')"
    End Function
End Class

' The test's own TPAs, insurers, customers and batches (March and April 2001), made before the tests and removed after.
Public Class TestRows
    Implements IDisposable

    ''' <summary>
    ''' Four levels up from the test output folder, then src: the site's folder holding web.config.
    ''' </summary>
    Public Shared ReadOnly SiteRoot As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "src"))
    Private Shared ReadOnly Config As XDocument = XDocument.Load(Path.Combine(SiteRoot, "web.config"))
    ''' <summary>
    ''' Setting reads the first appSettings entry. Its first two characters are dropped before the
    ''' rest is joined to SiteRoot, so the test can read the log from disk.
    ''' </summary>
    Public Shared ReadOnly LogFile As String = Path.Combine(SiteRoot, Setting("appSettings", "value").Substring(2))

    Public Sub New()
        ' Rows left from an earlier run are removed first, so the inserts do not collide.
        Dispose()
        Execute("INSERT INTO INS_TPA VALUES (@p0, @p1), (@p2, @p3)", "TTPA1", "Zephyr North TPA", "TTPA2", "Zephyr South TPA")
        Execute("INSERT INTO INS_COMPANY VALUES (@p0, @p1), (@p2, @p3)", "TINS1", "Quillon Assurance", "TINS2", "Quillon Mutual")
        Execute("INSERT INTO CUSTOMER VALUES (@p0, @p1), (@p2, @p3)", "TCU1", "Marlowe Textiles", "TCU2", "Marlowe Foods")
        ' TB0001 to TB0004 fall in March, and TB0005 on 1 April lies outside March searches.
        AddBatch("TB0001", #3/1/2001#, "TTPA1", "TINS1", "TCU1", "N", 2)
        AddBatch("TB0002", #3/12/2001#, "TTPA2", "TINS1", "TCU2", "S", 3)
        AddBatch("TB0003", #3/19/2001#, "TTPA1", "TINS2", "TCU2", "A", 1)
        AddBatch("TB0004", #3/31/2001#, "TTPA2", "TINS2", "TCU1", "S", 2)
        AddBatch("TB0005", #4/1/2001#, "TTPA1", "TINS1", "TCU1", "N", 1)
    End Sub

    ' A batch with its bills, dated every second day before the batch date.
    Private Sub AddBatch(ByVal batchNo As String, ByVal batchDate As Date, ByVal tpa As String, ByVal insurer As String, ByVal customer As String, ByVal status As String, ByVal bills As Integer)
        Execute("INSERT INTO INS_SUBMISSION VALUES (@p0, @p1, @p2, @p3, @p4, @p5)", batchNo, batchDate, tpa, insurer, customer, status)
        For bill As Integer = 1 To bills
            ' Bill n is named batch-n and dated 2n days before the batch. For example, the 3 bills
            ' of TB0002 (12/03) are dated 10/03, 08/03 and 06/03.
            Execute("INSERT INTO INS_SUBMISSION_BILL VALUES (@p0, @p1, @p2)", batchNo, batchNo & "-" & bill, batchDate.AddDays(-2 * bill))
        Next
    End Sub

    ''' <summary>
    ''' The batches are removed before the TPA, insurer and customer rows whose codes they hold.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Execute("DELETE FROM INS_SUBMISSION WHERE INC_TPCODE IN (@p0, @p1)", "TTPA1", "TTPA2")
        Execute("DELETE FROM INS_TPA WHERE TPA_CODE IN (@p0, @p1)", "TTPA1", "TTPA2")
        Execute("DELETE FROM INS_COMPANY WHERE INC_INCODE IN (@p0, @p1)", "TINS1", "TINS2")
        Execute("DELETE FROM CUSTOMER WHERE CU_CODE IN (@p0, @p1)", "TCU1", "TCU2")
    End Sub

    Public Shared Sub Execute(ByVal sql As String, ByVal ParamArray values As Object())
        Using connection As New NpgsqlConnection(Setting("connectionStrings", "connectionString"))
            connection.Open()
            Using command As New NpgsqlCommand(sql, connection)
                For i As Integer = 0 To values.Length - 1
                    command.Parameters.AddWithValue("p" & i, values(i))
                Next
                command.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    Private Shared Function Setting(ByVal section As String, ByVal attribute As String) As String
        ' Only the first add element of the section is read.
        Return Config.Root.Element(section).Element("add").Attribute(attribute).Value
    End Function
End Class

''' <summary>
''' xUnit creates one TestRows before the collection's first test and disposes it after the last.
''' </summary>
<CollectionDefinition("Site")>
Public Class SiteCollection
    Implements ICollectionFixture(Of TestRows)
End Class

Imports System.Net
Imports System.Net.Http
Imports Xunit

<Collection("Site")>
Public Class PageTests

    ''' <summary>
    ''' On the first GET the search form is shown, but the grid is not rendered until a search runs.
    ''' </summary>
    <Fact>
    Public Sub OpensWithTheSearchFormAndAnEmptyGrid()
        Dim html As String = New PageSession().Open()
        Assert.Contains("Insurance Claims", html)
        For Each label As String In {"TPA Name", "Insurance", "Customer", "Batch #", "&nbsp;From", "To", "Status"}
            Assert.Contains("cursor: default;"">" & label & "</span>", html)
        Next
        For Each field As String In {"Div_TPAName", "txtInsurance", "txtCustomer", "txtBatchNo", "FDate", "TDate", "DropDownList1"}
            Assert.Contains("id=""ctl00_DoctorContentPlaceHolder_" & field & """", html)
        Next
        Assert.Contains("value=""Search [Alt+R]""", html)
        Assert.Contains("value=""Clear [Alt+C]""", html)
        Assert.Contains("DatePickerDesign();hide();", html)
        Assert.DoesNotContain("grdBatch""", html)
    End Sub

    <Fact>
    Public Sub PostBackOnAnExpiredSessionIsSentToAFreshLoad()
        ' With UseCookies off, no session cookie is sent, so the POST arrives on a new session.
        ' With AllowAutoRedirect off, the 302 can be checked instead of followed.
        Dim client As New HttpClient(New HttpClientHandler With {.AllowAutoRedirect = False, .UseCookies = False})
        ' The empty view state and new session match the case GenFunction.CheckSession handles:
        ' the response redirects to the page's own path.
        Dim response As HttpResponseMessage = PageSession.Post(client, "", "btnSearch0", {"FDate", "01/03/2001", "TDate", "31/03/2001"})
        Assert.Equal(HttpStatusCode.Found, response.StatusCode)
        Assert.Equal("/Insurance/BatchProcessing.aspx", response.Headers.Location.OriginalString)
    End Sub
End Class

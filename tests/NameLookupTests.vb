Imports System.Net.Http
Imports Xunit

''' <summary>
''' The Site collection shares one TestRows fixture, so its rows exist. Tests in one collection do
''' not run at the same time.
''' </summary>
<Collection("Site")>
Public Class NameLookupTests
    Private Shared ReadOnly Client As New HttpClient()

    Private Shared Function Lookup(ByVal list As String, ByVal term As String) As String
        Return Client.GetStringAsync("http://127.0.0.1:8080/Insurance/NameLookup.ashx?list=" & list & "&term=" & term).Result
    End Function

    ''' <summary>
    ''' The examples show that matching ignores case and finds text mid-word, and that names come
    ''' back sorted. "zephyr" matches both test TPAs.
    ''' </summary>
    <Theory>
    <InlineData("tpa", "zephyr", "[{""label"":""Zephyr North TPA"",""value"":""TTPA1""},{""label"":""Zephyr South TPA"",""value"":""TTPA2""}]")>
    <InlineData("insurance", "LLON MUT", "[{""label"":""Quillon Mutual"",""value"":""TINS2""}]")>
    <InlineData("customer", "marlowe f", "[{""label"":""Marlowe Foods"",""value"":""TCU2""}]")>
    Public Sub APartOfANameGivesTheMatchingNamesWithTheirCodes(ByVal list As String, ByVal term As String, ByVal expected As String)
        Assert.Equal(expected, Lookup(list, term))
    End Sub

    <Fact>
    Public Sub TextThatMatchesNoNameGivesAnEmptyList()
        ' When no name matches, the serialized empty list is "[]", not an error.
        Assert.Equal("[]", Lookup("tpa", "no such tpa"))
    End Sub
End Class

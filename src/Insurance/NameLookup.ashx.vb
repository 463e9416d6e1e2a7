Imports System.Web
Imports System.Web.Script.Serialization

' Answers the page's name boxes: ?list=tpa|insurance|customer&term=TEXT gives the names that contain the text,
' as JSON label (name) / value (code) pairs.
Public Class Insurance_NameLookup
    Implements IHttpHandler

    Public Sub ProcessRequest(ByVal context As HttpContext) Implements IHttpHandler.ProcessRequest
        Dim names As DataTable = New Cylaza.Mediware.CAS.Domain.InsuranceBLL().GetNameList(context.Request("list"), context.Request("term"))
        Dim items As New List(Of Dictionary(Of String, String))
        For Each row As DataRow In names.Rows
            items.Add(New Dictionary(Of String, String) From {{"label", row("NAME").ToString()}, {"value", row("CODE").ToString()}})
        Next
        context.Response.ContentType = "application/json"
        context.Response.Write(New JavaScriptSerializer().Serialize(items))
    End Sub

    Public ReadOnly Property IsReusable As Boolean Implements IHttpHandler.IsReusable
        Get
            Return True
        End Get
    End Property
End Class

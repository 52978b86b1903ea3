''' <summary>
''' Stand-in for the larger system's result print preview (ResultPrintPreview.aspx), a report this
''' project does not hold. It lists the rows that the screen put in Session("PrintData").
''' </summary>
Public Class ResultPrintPreview
    Implements IHttpHandler, System.Web.SessionState.IReadOnlySessionState

    Public ReadOnly Property IsReusable As Boolean Implements IHttpHandler.IsReusable
        Get
            Return True
        End Get
    End Property

    Public Sub ProcessRequest(ByVal context As HttpContext) Implements IHttpHandler.ProcessRequest
        Dim data As DataTable = TryCast(context.Session("PrintData"), DataTable)
        Dim html As New System.Text.StringBuilder("<html><head><title>Result Print Preview</title></head><body><h3>Result Print Preview</h3>")
        If data Is Nothing Then
            html.Append("<p>Nothing to print.</p>")
        Else
            html.Append("<table id=""tblPrintData"" border=""1""><tr>")
            For Each column As DataColumn In data.Columns
                html.Append("<th>" & HttpUtility.HtmlEncode(column.ColumnName) & "</th>")
            Next
            For Each row As DataRow In data.Rows
                html.Append("</tr><tr>" & String.Concat(row.ItemArray.Select(Function(v) "<td>" & HttpUtility.HtmlEncode(v.ToString()) & "</td>")))
            Next
            html.Append("</tr></table>")
        End If
        context.Response.ContentType = "text/html"
        context.Response.Write(html.Append("</body></html>").ToString())
    End Sub

End Class

Imports System.Web
Imports System.Web.Script.Serialization
Imports Cylaza.Mediware.CAS.Core

'/OP/lookup.ashx?type=religion&term=hin: the matching code and name pairs of a master as JSON, for the screen's autocomplete.
Public Class OP_lookup
    Implements IHttpHandler

    Public ReadOnly Property IsReusable As Boolean Implements IHttpHandler.IsReusable
        Get
            ' The handler keeps no state in fields, so one instance can serve any number of
            ' requests.
            Return True
        End Get
    End Property

    Public Sub ProcessRequest(ByVal context As HttpContext) Implements IHttpHandler.ProcessRequest
        ' A missing type or term arrives as Nothing and is sent as NULL, which makes the WHERE
        ' match nothing and the answer "[]".
        Dim rows As DataTable = New SettingsBLL().GetMaster(context.Request.QueryString("type"), context.Request.QueryString("term"))
        ' The anonymous members become the JSON keys, e.g. [{"code":"RL1","name":"Hindu"}].
        Dim pairs = rows.Rows.Cast(Of DataRow)().Select(Function(r) New With {.code = r("code"), .name = r("name")})
        context.Response.ContentType = "application/json"
        context.Response.Write(New JavaScriptSerializer().Serialize(pairs.ToArray()))
    End Sub
End Class

Imports System.Net
Imports System.Net.Http
Imports System.Text.RegularExpressions

'Drives the screen over HTTP as the browser does: GET it, then post the form back with its fields' current values.
Public Class PageClient
    Public Const Page As String = Site.Url & "/OP/oldregistration.aspx"
    ''' <summary>
    ''' The cookie container keeps the session cookie from sign-in, so every later request of this
    ''' client shares that session.
    ''' </summary>
    Private ReadOnly http As New HttpClient(New HttpClientHandler With {.CookieContainer = New CookieContainer()})
    Public Property Html As String
    ''' <summary>
    ''' Field name to value, as the browser would post them from the last page read.
    ''' </summary>
    Public ReadOnly Property Fields As New Dictionary(Of String, String)

    'Signs in through the stand-in, which opens the screen.
    Public Shared Function SignIn() As PageClient
        Dim client As New PageClient()
        client.Open(Site.Url & "/Login.aspx?UserCode=U07&HoCode=H02&OpCounter=C03&OPDCode=D04")
        Return client
    End Function

    Public Sub Open(ByVal url As String)
        Read(http.GetAsync(url).Result)
    End Sub

    'Posts the form with these fields set (name, value, name, value, ...).
    Public Sub Post(ByVal ParamArray pairs() As String)
        ' Posts start from a copy of the last read fields, so the overrides affect only this
        ' request; pairs must have an even count.
        Dim form As New Dictionary(Of String, String)(Fields)
        For i As Integer = 0 To pairs.Length - 1 Step 2
            form(pairs(i)) = pairs(i + 1)
        Next
        Read(http.PostAsync(Page, New FormUrlEncodedContent(form)).Result)
    End Sub

    Public Sub Click(ByVal button As String)
        ' A submit button is posted by its name; its presence tells ASP.NET which button was
        ' pressed.
        Post(button, "")
    End Sub

    Public Sub ClickImage(ByVal button As String)
        ' An image button is posted as name.x and name.y click coordinates.
        Post(button & ".x", "5", button & ".y", "5")
    End Sub

    Public ReadOnly Property Url As String

    Private Sub Read(ByVal response As HttpResponseMessage)
        ' The path of the last request after redirects, e.g. /Login.aspx when the session check
        ' sends the client away.
        _Url = response.RequestMessage.RequestUri.AbsolutePath
        Html = response.Content.ReadAsStringAsync().Result
        Fields.Clear()
        For Each input As Match In Regex.Matches(Html, "<input\s[^>]*>")
            Dim type As String = Attribute(input.Value, "type")
            ' Buttons are left out as a browser posts only the clicked one, and so are unticked
            ' checkboxes.
            If type = "submit" OrElse type = "image" OrElse type = "button" OrElse (type = "checkbox" AndAlso Not input.Value.Contains("checked")) Then Continue For
            Fields(Attribute(input.Value, "name")) = Attribute(input.Value, "value")
        Next
        For Each selectList As Match In Regex.Matches(Html, "<select[^>]*name=""([^""]+)""[^>]*>(.*?)</select>", RegexOptions.Singleline)
            Dim options As MatchCollection = Regex.Matches(selectList.Groups(2).Value, "<option[^>]*>")
            ' The selected option, else the first, as a browser submits a list with nothing marked
            ' selected.
            Dim chosen As Match = options.FirstOrDefault(Function(o) o.Value.Contains("selected"), options.FirstOrDefault())
            If chosen IsNot Nothing Then Fields(selectList.Groups(1).Value) = Attribute(chosen.Value, "value")
        Next
    End Sub

    Private Shared Function Attribute(ByVal tag As String, ByVal name As String) As String
        ' Only double-quoted attributes after whitespace are found; a missing one gives "", and
        ' HtmlDecode restores entities such as &#39;.
        Dim found As Match = Regex.Match(tag, "\s" & name & "=""([^""]*)""")
        Return If(found.Success, WebUtility.HtmlDecode(found.Groups(1).Value), "")
    End Function

    'The visit rows' slno|doctor|doco|feedate cells, as the repeater renders them.
    Public Function Rows() As List(Of String)
        Return Regex.Matches(Html, "RptRegistration\$ctl(\d\d)\$hidslno").Select(
            Function(m) String.Join("|", {"hidslno", "hidDoctor", "hidDoCode", "hidfeedate"}.Select(Function(f) Fields("RptRegistration$ctl" & m.Groups(1).Value & "$" & f)))).ToList()
    End Function

    Public Function Footer(ByVal field As String) As String
        ' The footer follows the last row, so with three rows it is ctl04.
        Return "RptRegistration$ctl" & (Rows().Count + 1).ToString("00") & "$" & field
    End Function
End Class

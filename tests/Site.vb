Imports System.IO
Imports System.Net
Imports System.Net.Http
Imports System.Text
Imports System.Text.Json
Imports System.Text.RegularExpressions
Imports Npgsql
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the running site over HTTP as a browser does: signs in through the sign-in stand-in,
''' opens the screen, posts back and calls its page methods. Each test starts from tests/data.sql.
''' </summary>
Public Module Site

    ''' <summary>
    ''' The site must already be running at this fixed local address; the tests do not start it.
    ''' </summary>
    Public Const Root As String = "http://127.0.0.1:8080"
    Public Const Screen As String = Root & "/LabResult/Type7ResultMicrobiology.aspx"
    Public Const UrineCulture As String = Screen & "?BmcSlno=BB100&bmcCnt=1&Mainpro=MICRO&Subpro=URC&namemainproc=Microbiology&TestName=Urine%20Culture"

    ''' <summary>
    ''' Runs any SQL on the test database and returns the first column of the first row as text, or
    ''' an empty string when there is none.
    ''' </summary>
    Public Function Database(ByVal sql As String) As String
        Using connection As New NpgsqlConnection("Host=127.0.0.1;Database=lab;Username=lab;Password=lab")
            connection.Open()
            Return Convert.ToString(New NpgsqlCommand(sql, connection).ExecuteScalar())
        End Using
    End Function

    Public Sub LoadTestData()
        ' data.sql is read from the test output folder and sent as a single command text.
        Database(File.ReadAllText(Path.Combine(AppContext.BaseDirectory, "data.sql")))
    End Sub

    Public Function NewBrowser() As HttpClient
        ' Each client has its own cookie jar, so a session made by signing in lasts for that
        ' client only and is never shared between browsers.
        Return New HttpClient(New HttpClientHandler With {.CookieContainer = New CookieContainer()})
    End Function

    ''' <summary>Signs in through the stand-in, as the larger system's sign-in would.</summary>
    Public Function SignIn(Optional ByVal user As String = "U1", Optional ByVal hospital As String = "H1") As HttpClient
        Dim browser As HttpClient = NewBrowser()
        ' The answer is not used; the sign-in matters only for the session cookie it leaves in the
        ' browser.
        Send(browser, Root & "/SignIn.aspx", SignInForm(user, hospital))
        Return browser
    End Function

    ''' <summary>The sign-in form as a user fills it in.</summary>
    Public Function SignInForm(ByVal user As String, ByVal hospital As String) As HttpContent
        ' OutletCode and lbCode are fixed, and UserName repeats the user code.
        Return New FormUrlEncodedContent(New Dictionary(Of String, String) From {
            {"HoCode", hospital}, {"UserCode", user}, {"UserName", user}, {"OutletCode", "O1"}, {"lbCode", "LB1"}})
    End Function

    Public Function Send(ByVal browser As HttpClient, ByVal url As String, Optional ByVal content As HttpContent = Nothing) As String
        ' A GET is sent when there is no content and a POST otherwise. The call blocks on .Result,
        ' and HttpClient follows redirects, so the status checked is the final page's status.
        Dim response As HttpResponseMessage = If(content Is Nothing, browser.GetAsync(url), browser.PostAsync(url, content)).Result
        Assert.Equal(HttpStatusCode.OK, response.StatusCode)
        Return response.Content.ReadAsStringAsync().Result
    End Function

    ''' <summary>Calls a page method as the screen's script does and answers its "d".</summary>
    Public Function CallMethod(ByVal browser As HttpClient, ByVal name As String, ByVal args As Object) As JsonElement
        ' The anonymous args are serialized by property name, and those names become the method's
        ' parameter names. The reply wraps the return value in "d".
        Dim json As String = Send(browser, Screen & "/" & name, New StringContent(JsonSerializer.Serialize(args), Encoding.UTF8, "application/json"))
        Return JsonDocument.Parse(json).RootElement.GetProperty("d")
    End Function

    ''' <summary>Posts the page back as a click on the server button target does.</summary>
    Public Function PostBack(ByVal browser As HttpClient, ByVal url As String, ByVal page As String, ByVal target As String, Optional ByVal fields As Dictionary(Of String, String) = Nothing) As String
        ' These are the WebForms postback fields; __EVENTTARGET names the control whose click is
        ' simulated.
        Dim form As New Dictionary(Of String, String) From {{"__EVENTTARGET", target}, {"__EVENTARGUMENT", ""}}
        For Each name As String In {"__VIEWSTATE", "__EVENTVALIDATION"}
            ' The hidden state is copied from the last page. If a field is missing, Value gives an
            ' empty string.
            form(name) = Value(page, name)
        Next
        For Each field In If(fields, New Dictionary(Of String, String))
            ' Caller fields are written last, so they can override the defaults above.
            form(field.Key) = field.Value
        Next
        Return Send(browser, url, New FormUrlEncodedContent(form))
    End Function

    ''' <summary>The start tag of the element with the id.</summary>
    Public Function Tag(ByVal page As String, ByVal id As String) As String
        ' Matches the first start tag whose id equals the given text exactly. It gives an empty
        ' string when no tag matches.
        Return Regex.Match(page, "<\w+[^>]*\bid=""" & id & """[^>]*>").Value
    End Function

    Public Function Value(ByVal page As String, ByVal id As String) As String
        ' Only a double-quoted value attribute is read, and entities are decoded, so &amp; becomes
        ' &.
        Return WebUtility.HtmlDecode(Regex.Match(Tag(page, id), "\bvalue=""([^""]*)""").Groups(1).Value)
    End Function

    Public Function InnerText(ByVal page As String, ByVal id As String) As String
        ' Reads the text up to the next "<", so it only suits elements whose content is plain
        ' text; the result is trimmed and decoded.
        Return WebUtility.HtmlDecode(Regex.Match(page, "\bid=""" & id & """[^>]*>([^<]*)<").Groups(1).Value.Trim())
    End Function

    ''' <summary>The value=text pairs of a select's options.</summary>
    Public Function Options(ByVal page As String, ByVal id As String) As String()
        ' Singleline lets .*? cross line breaks, and the lazy match stops at the first </select>.
        Dim list As String = Regex.Match(page, "<select[^>]*\bid=""" & id & """.*?</select>", RegexOptions.Singleline).Value
        Return Regex.Matches(list, "<option[^>]*value=""([^""]*)""[^>]*>([^<]*)<").Select(Function(m) m.Groups(1).Value & "=" & m.Groups(2).Value).ToArray()
    End Function

    ''' <summary>A saved result as the screen sends it, with organisms made by Organism.</summary>
    Public Function Result(ByVal bill As String, ByVal test As String, ByVal ParamArray organisms() As Object) As Object
        ' Property names are serialized as they stand, so they must match the server's field
        ' names.
        Return New With {.BillBookNo = bill, .BillNo = "1", .TestName = test, .TestGroup = "MICRO", .UserCode = "U1", .Specimen = "Urine", .SpecimenVAL = "SP1",
                         .GramStain = "GS1", .Grading = "GD2", .CommonRemarks = "Repeat sample advised.", .DoneBy = "Meera Nair", .DoneByVAL = "LT1", .HideResult = "N", .Organisms = organisms}
    End Function

    Public Function Organism(ByVal slot As Integer, ByVal name As String, ByVal ParamArray antibiotics() As Object) As Object
        ' OrganismNameVAL is set to the name itself.
        Return New With {.Slot = slot, .OrganismName = name, .OrganismNameVAL = name, .GrowthColonyMl = "10^5", .Betalactamase = "BL1", .InducibleClindamycin = "IC1", .Antibiotics = antibiotics}
    End Function

    Public Function Save(ByVal browser As HttpClient, ByVal master As Object, Optional ByVal action As String = "S", Optional ByVal cancelFurther As String = "N", Optional ByVal complete As String = "N", Optional ByVal webKey As String = "Y") As String
        ' The master is wrapped in a one-element array. The defaults are action "S", no cancel,
        ' not complete and web key "Y". GetString throws unless "d" is a string or null.
        Return CallMethod(browser, "saveMicrobiologyResult", New With {.tmpMastDtoItems = {master}, .RequiredAction = action, .CancelFurther = cancelFurther, .CompleteResult = complete, .chkWebKey = webKey}).GetString()
    End Function

End Module

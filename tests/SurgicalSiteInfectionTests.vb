' The SSI page as a browser uses it, over HTTP from the site that start.sh serves (SSI_PORT, default 8088).
Public Class SurgicalSiteInfectionTests

    ''' <summary>
    ''' The site address comes from SSI_PORT when it is set, otherwise port 8088.
    ''' </summary>
    Private Shared ReadOnly Site As String = "http://127.0.0.1:" & If(Environment.GetEnvironmentVariable("SSI_PORT"), "8088")
    ''' <summary>
    ''' Listed in the same order as the form's inputs, because the first test compares the posted
    ''' field order.
    ''' </summary>
    Private Shared ReadOnly Ids As String() = {"txtProcedure", "txtProDate", "txtDur", "txtWhether", "txtDm", "txtHb", "txtObsety", "txtAnemia",
        "txtInfection", "txtstay", "txtCli", "txtRout", "txtObs", "txtAnti", "txtProp", "txtSym"}

    Private Shared Function Download(ByVal path As String) As String
        Using client As New WebClient()
            Return client.DownloadString(Site & path)
        End Using
    End Function

    Private Shared Function Open(ByVal query As String) As String
        Return Download("/NS/SurgicalSiteInfection.aspx?" & query)
    End Function

    ' What the browser posts of the form: each named input but the buttons.
    Private Shared Function FormValues(ByVal html As String) As NameValueCollection
        Dim values As New NameValueCollection()
        ' A name is taken from the input's name attribute, and an input without a value attribute
        ' gives "". Fields starting "__", such as view state, are kept because the postback needs
        ' them; names starting with "btn" are left out so no button appears pressed.
        For Each input As Match In Regex.Matches(html, "<input [^>]*>")
            Dim name = Regex.Match(input.Value, "name=""([^""]+)""").Groups(1).Value
            If name <> "" AndAlso Not name.StartsWith("btn") Then
                values(name) = WebUtility.HtmlDecode(Regex.Match(input.Value, "value=""([^""]*)""").Groups(1).Value)
            End If
        Next
        Return values
    End Function

    ' Opens the page, fills in the fields given and clicks the button as UpdatePanel1's async postback; returns the delta.
    Private Shared Function Click(ByVal query As String, ByVal button As String, ByVal fields As IDictionary(Of String, String)) As String
        Dim values = FormValues(Open(query))
        For Each field In fields
            values(field.Key) = field.Value
        Next
        ' The "panel|control" pair, __ASYNCPOST and the X-MicrosoftAjax header together ask for a
        ' partial render. The response is the UpdatePanel delta text, not a full page.
        values("ScriptManager1") = "UpdatePanel1|" & button
        values("__EVENTTARGET") = button
        values("__ASYNCPOST") = "true"
        Using client As New WebClient()
            client.Headers("X-MicrosoftAjax") = "Delta=true"
            Return Encoding.UTF8.GetString(client.UploadValues(Site & "/NS/SurgicalSiteInfection.aspx?" & query, values))
        End Using
    End Function

    Private Shared Function Filled(ByVal text As String) As Dictionary(Of String, String)
        ' For example, Filled("first")("txtSym") is "first txtSym", and Filled("") gives "
        ' txtSym".
        Return Ids.ToDictionary(Function(id) id, Function(id) text & " " & id)
    End Function

    Private Shared Function NewPatient() As String
        ' A fresh patient number per test keeps records from earlier runs from matching the query.
        Return "pt_no=PT" & Guid.NewGuid().ToString("N")
    End Function

    <Fact>
    Public Sub OpensTheFormWithTheQueryInItsPrintScript()
        Dim page = Open("pt_no=PT77&OPIP=OP&VisitNo=V77&IpNo=I77&DoCode=D77")
        For Each expected In {"Surgical Site Infection (SSI)", "<b>Primary Procedure</b>", "<b>Symptoms</b>", "'PT77'", "'V77'", "'I77'", "'D77'"}
            Assert.Contains(expected, page)
        Next
        ' Besides the names, this checks their order: the sixteen fields, then hidArSlno and
        ' hidSurNo.
        Assert.Equal(Ids.Concat({"hidArSlno", "hidSurNo"}), FormValues(page).AllKeys.Where(Function(name) Not name.StartsWith("__")))
        Assert.Contains("id=""btnSave""", page)
    End Sub

    <Fact>
    Public Sub ServesTheScriptsAndThePickersStylesheetThatTheHeadNames()
        Dim page = Open("pt_no=PT77&OPIP=OP&VisitNo=V77")
        Dim files = Regex.Matches(page, "<script src=""\.\.(/[^""]+)""|href=""\.\.(/CSS/jquery\.datetimepicker\.css)""")
        ' Each match fills only one of its two groups, so joining both gives the path to download.
        Assert.Equal(5, files.Count)
        For Each file As Match In files
            Assert.NotEmpty(Download(file.Groups(1).Value & file.Groups(2).Value))
        Next
        Assert.Contains("$(""#txtProDate"").datetimepicker({ format: 'd/m/Y h:i A' });", page)
    End Sub

    <Fact>
    Public Sub SavesTheFormAndReopensItForThatVisitAlone()
        Dim patient = NewPatient()
        ' With OPIP=IP the visit is IpNo, so reopening with VisitNo=V2 still finds the record,
        ' while IpNo=I2 or a new patient finds none.
        Assert.Contains("alert('Saved Successfully.');", Click(patient & "&OPIP=IP&IpNo=I1&VisitNo=V1", "btnSave", Filled("first")))

        Dim reopened = FormValues(Open(patient & "&OPIP=IP&IpNo=I1&VisitNo=V2"))
        Assert.Equal(Filled("first"), Ids.ToDictionary(Function(id) id, Function(id) reopened(id)))
        Assert.NotEqual("", reopened("hidSurNo"))
        Assert.Equal("", FormValues(Open(patient & "&OPIP=IP&IpNo=I2&VisitNo=V1"))("hidSurNo"))
        Assert.Equal("", FormValues(Open(NewPatient() & "&OPIP=IP&IpNo=I1&VisitNo=V1"))("txtSym"))
    End Sub

    <Fact>
    Public Sub SavingAgainUpdatesTheSameRecord()
        Dim query = NewPatient() & "&OPIP=OP&VisitNo=V1"
        Click(query, "btnSave", Filled("first"))
        Dim number = FormValues(Open(query))("hidSurNo")
        Assert.Contains("alert('Saved Successfully.');", Click(query, "btnSave", Filled("second")))

        Dim reopened = FormValues(Open(query))
        Assert.Equal(number, reopened("hidSurNo"))
        Assert.Equal("second txtProcedure", reopened("txtProcedure"))
    End Sub

    <Fact>
    Public Sub NamesAnEmptyRequiredFieldAndSavesNothing_GlycosylatedAndAnemiaMayBeEmpty()
        Dim query = NewPatient() & "&OPIP=OP&VisitNo=V1"
        Dim form = Filled("first")
        form("txtSym") = " "
        Assert.Contains("alert('Please enter Symptoms.');", Click(query, "btnSave", form))
        ' Validation stopped the save, so reopening finds no key.
        Assert.Equal("", FormValues(Open(query))("hidSurNo"))

        form("txtSym") = "fever"
        form("txtHb") = ""
        form("txtAnemia") = ""
        Assert.Contains("alert('Saved Successfully.');", Click(query, "btnSave", form))
    End Sub

    <Fact>
    Public Sub LoadButtonBringsTheSavedRecordBack()
        Dim query = NewPatient() & "&OPIP=OP&VisitNo=V1"
        Click(query, "btnSave", Filled("first"))
        ' Fields are posted as " txtSym" and the like, and the load button replaces them with the
        ' saved values. FormValues reads the inputs out of the delta text.
        Dim delta = FormValues(Click(query, "btnPILoad", Filled("")))
        Assert.Equal("first txtSym", delta("txtSym"))
    End Sub

End Class

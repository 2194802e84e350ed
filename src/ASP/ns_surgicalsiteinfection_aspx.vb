Imports System.Web.UI
Imports System.Web.UI.HtmlControls

Namespace ASP
    <System.Runtime.CompilerServices.CompilerGlobalScope()>
    Public Class ns_surgicalsiteinfection_aspx
        Inherits Global.NS_SurgicalSiteInfection

        ''' <summary>
        ''' Shared by every instance of the page, so only the first instance reads the string
        ''' resource and builds the dependency list, and later requests reuse both.
        ''' </summary>
        Private Shared __initialized As Boolean
        ''' <summary>
        ''' The page's string resource, set as the page's resource pointer at offset 0 in
        ''' FrameworkInitialize; the head renderer and the literal controls read slices of it by
        ''' offset and length.
        ''' </summary>
        Private Shared __stringResource As Object
        ''' <summary>
        ''' The .aspx and its code file as one wrapped list, added to every instance in
        ''' FrameworkInitialize.
        ''' </summary>
        Private Shared __fileDependencies As Object

        <System.Diagnostics.DebuggerNonUserCode()>
        Public Sub New()
            ' Set on every instance, before the one-time block below runs.
            Me.AppRelativeVirtualPath = "~/NS/SurgicalSiteInfection.aspx"
            ' Only the first instance reaches the body; after it sets the flag, later instances
            ' keep the shared resource and dependency list.
            If Not __initialized Then
                __stringResource = Me.ReadStringResource()
                __fileDependencies = Me.GetWrappedFileDependencies({"~/NS/SurgicalSiteInfection.aspx", "~/NS/SurgicalSiteInfection.aspx.vb"})
                __initialized = True
            End If
            ' ScriptTimeout is counted in seconds, so 30000000 allows about 347 days (30000000 /
            ' 86400). It is assigned again on every instance.
            Me.Server.ScriptTimeout = 30000000
        End Sub

        ''' <summary>
        ''' Returning False turns off wiring of Page_* methods by name. The code-behind's Page_Load
        ''' runs because it declares Handles Me.Load.
        ''' </summary>
        Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
            Get
                Return False
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control2() As HtmlTitle
            ' Gives the head its title, a single literal child.
            Dim title As New HtmlTitle()
            Dim parser As IParserAccessor = title
            parser.AddParsedSubObject(New LiteralControl("Accident Register Cum Wound Certificate"))
            Return title
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control3() As HtmlLink
            Dim link As New HtmlLink()
            ' The path is relative to the page's folder, so from ~/NS/ it resolves to
            ' ~/jqueryui/css/....
            link.Href = "../jqueryui/css/cupertino/jquery-ui-1.10.0.custom.css"
            CType(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            Return link
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control4() As HtmlLink
            Dim link As New HtmlLink()
            link.Href = "../jqueryui/css/cupertino/jquery-ui-1.10.0.custom.css"
            CType(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            Return link
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control5() As HtmlLink
            Dim link As New HtmlLink()
            ' The page's own stylesheet, added with rel and type attributes like the two links
            ' after it.
            link.Href = "../css/EMRStyle.css"
            CType(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(link, IAttributeAccessor).SetAttribute("type", "text/css")
            Return link
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control6() As HtmlLink
            Dim link As New HtmlLink()
            link.Href = "../css/EMRPatientRecord.css"
            CType(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(link, IAttributeAccessor).SetAttribute("type", "text/css")
            Return link
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control7() As HtmlLink
            Dim link As New HtmlLink()
            ' The date-time picker stylesheet used by txtProDate. SurgicalSiteInfectionTests
            ' downloads this exact href.
            link.Href = "../CSS/jquery.datetimepicker.css"
            CType(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(link, IAttributeAccessor).SetAttribute("type", "text/css")
            Return link
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlHead1() As HtmlHead
            ' The head is stored in Me.Head1 so the code-behind can reach it.
            Dim head As New HtmlHead("head")
            Me.Head1 = head
            head.ID = "Head1"
            Dim parser As IParserAccessor = head
            ' The order of these six calls fixes Controls(0) to Controls(5), which __RenderHead1
            ' renders by index. Adding, removing or reordering a child here changes what that
            ' method writes.
            parser.AddParsedSubObject(Me.__BuildControl__control2())
            parser.AddParsedSubObject(Me.__BuildControl__control3())
            parser.AddParsedSubObject(Me.__BuildControl__control4())
            parser.AddParsedSubObject(Me.__BuildControl__control5())
            parser.AddParsedSubObject(Me.__BuildControl__control6())
            parser.AddParsedSubObject(Me.__BuildControl__control7())
            ' With this delegate the head no longer renders its children itself. Only
            ' __RenderHead1's output appears: the six indexed children, then the script text.
            head.SetRenderMethodDelegate(New RenderMethod(AddressOf Me.__RenderHead1))
            Return head
        End Function

        ''' <summary>
        ''' Writes the six head children, then the head's script text. That text is contiguous
        ''' resource slices interleaved with query values, and each value is placed inside a
        ''' single-quoted JavaScript literal. Every value goes through JavaScriptStringEncode, so a
        ''' quote or backslash in the query cannot end the literal early. A query key that is absent
        ''' gives Nothing, which encodes to an empty string.
        ''' </summary>
        Private Sub __RenderHead1(ByVal __w As HtmlTextWriter, ByVal parameterContainer As Control)
            parameterContainer.Controls(0).RenderControl(__w)
            parameterContainer.Controls(1).RenderControl(__w)
            parameterContainer.Controls(2).RenderControl(__w)
            parameterContainer.Controls(3).RenderControl(__w)
            parameterContainer.Controls(4).RenderControl(__w)
            parameterContainer.Controls(5).RenderControl(__w)
            ' Resource slices must stay contiguous. This slice covers bytes 0 to 3937, the next
            ' starts at 3937 with length 285, the last at 4222 with length 3057, and 4222 + 3057 =
            ' 7279 is where the form's first literal in __BuildControl__control9 begins.
            Me.WriteUTF8ResourceString(__w, 0, 3937, True)
            ' OPIP lands in a comparison with "OP" in the browser script. VstIpNo then takes
            ' VisitNo for an out-patient and IpNo otherwise, the same choice AddVisit makes on the
            ' server.
            __w.Write(System.Web.HttpUtility.JavaScriptStringEncode(Me.Request("OPIP")))
            __w.Write("' == ""OP"") {" & vbCrLf & "                    VstIpNo = '")
            __w.Write(System.Web.HttpUtility.JavaScriptStringEncode(Me.Request("VisitNo")))
            __w.Write("';" & vbCrLf & "                }" & vbCrLf & "                else {" & vbCrLf & "                    VstIpNo = '")
            __w.Write(System.Web.HttpUtility.JavaScriptStringEncode(Me.Request("IpNo")))
            ' Points the parent window's #divTreatmentprint at PrintPreview.aspx for the wound
            ' certificate. The query carries type, Pt_No, the chosen VstIpNo, DoCode and OPIP.
            __w.Write("';" & vbCrLf & "                }" & vbCrLf & "                var ArSlno = $(""#hidArSlno"").val();" & vbCrLf & "                window.parent.$(""#divTreatmentprint"").attr(""src"", '../EMR/PrintPreview.aspx?Page=WoundCertificate&type=' + '")
            __w.Write(System.Web.HttpUtility.JavaScriptStringEncode(Me.Request("type")))
            __w.Write("' + '&Pt_No=' + '")
            __w.Write(System.Web.HttpUtility.JavaScriptStringEncode(Me.Request("pt_no")))
            __w.Write("' + '&VisitNo=' + VstIpNo + '&DoCode=' + '")
            __w.Write(System.Web.HttpUtility.JavaScriptStringEncode(Me.Request("DoCode")))
            __w.Write("' + '&OPIP=' + '")
            __w.Write(System.Web.HttpUtility.JavaScriptStringEncode(Me.Request("OPIP")))
            ' The 285-byte slice closes the first print URL and opens a second script block. That
            ' block repeats the OP/IP choice of VstIpNo.
            Me.WriteUTF8ResourceString(__w, 3937, 285, True)
            __w.Write(System.Web.HttpUtility.JavaScriptStringEncode(Me.Request("OPIP")))
            __w.Write("' == ""OP"") {" & vbCrLf & "                    VstIpNo = '")
            __w.Write(System.Web.HttpUtility.JavaScriptStringEncode(Me.Request("VisitNo")))
            __w.Write("';" & vbCrLf & "                }" & vbCrLf & "                else {" & vbCrLf & "                    VstIpNo = '")
            __w.Write(System.Web.HttpUtility.JavaScriptStringEncode(Me.Request("IpNo")))
            ' The second print URL, Page=POLICEINTIMATION, carries only Pt_No, VisitNo and DoCode,
            ' with no type or OPIP.
            __w.Write("';" & vbCrLf & "                }" & vbCrLf & vbCrLf & "                window.parent.$(""#divTreatmentprint"").attr(""src"", '../EMR/PrintPreview.aspx?Page=POLICEINTIMATION&Pt_No=' + '")
            __w.Write(System.Web.HttpUtility.JavaScriptStringEncode(Me.Request("pt_no")))
            __w.Write("' + '&VisitNo=' + VstIpNo + '&DoCode=' + '")
            __w.Write(System.Web.HttpUtility.JavaScriptStringEncode(Me.Request("DoCode")))
            ' The final 3057-byte slice ends the head's markup at offset 7279.
            Me.WriteUTF8ResourceString(__w, 4222, 3057, True)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlScriptManager1() As ScriptManager
            ' The form adds this first, ahead of the UpdateProgress and UpdatePanel, which both
            ' rely on a ScriptManager on the page.
            Dim manager As New ScriptManager()
            Me.ScriptManager1 = manager
            manager.ID = "ScriptManager1"
            Return manager
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control8(ByVal __ctrl As Control)
            Dim parser As IParserAccessor = __ctrl
            ' Builds the panel shown while an async postback is in flight.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                <div class=""divLoadStatus"" style=""top: 40px"">" & vbCrLf & "                    Working...Please Wait..." & vbCrLf & "                </div>" & vbCrLf & "            "))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlupdateProgress1() As UpdateProgress
            Dim progress As New UpdateProgress()
            Me.updateProgress1 = progress
            ' The template is built on demand. When the UpdateProgress instantiates it,
            ' __BuildControl__control8 fills the container it is given.
            progress.ProgressTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control8))
            progress.ID = "updateProgress1"
            Return progress
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtProcedure() As HtmlInputText
            Dim input As New HtmlInputText()
            ' Each input's ID matters beyond the markup. The code-behind drops the first three
            ' characters of the ID to get the table column and parameter name, so txtProcedure
            ' maps to Procedure.
            Me.txtProcedure = input
            input.TemplateControl = Me
            CType(input, IAttributeAccessor).SetAttribute("type", "text")
            input.ID = "txtProcedure"
            CType(input, IAttributeAccessor).SetAttribute("style", "width: 390px;")
            Return input
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtProDate() As HtmlInputText
            Dim input As New HtmlInputText()
            Me.txtProDate = input
            input.TemplateControl = Me
            CType(input, IAttributeAccessor).SetAttribute("type", "text")
            ' The read-only input still posts its value, which the date-time picker fills in.
            ' MaxLength 20 fits the placeholder's pattern: "DD/MM/YYYY HH:MM AM" is 19 characters.
            CType(input, IAttributeAccessor).SetAttribute("readonly", "readonly")
            input.ID = "txtProDate"
            CType(input, IAttributeAccessor).SetAttribute("placeholder", "DD/MM/YYYY HH:MM AM/PM")
            input.MaxLength = 20
            CType(input, IAttributeAccessor).SetAttribute("style", "width: 300px;")
            Return input
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtDur() As HtmlInputText
            Dim input As New HtmlInputText()
            Me.txtDur = input
            input.TemplateControl = Me
            CType(input, IAttributeAccessor).SetAttribute("type", "text")
            input.ID = "txtDur"
            ' MaxLength 50 is enforced only by the browser. btnSave_ServerClick checks for empty
            ' input, not for length.
            input.MaxLength = 50
            CType(input, IAttributeAccessor).SetAttribute("style", "width: 500px;")
            Return input
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtWhether() As HtmlInputText
            Dim input As New HtmlInputText()
            Me.txtWhether = input
            input.TemplateControl = Me
            CType(input, IAttributeAccessor).SetAttribute("type", "text")
            input.ID = "txtWhether"
            input.MaxLength = 50
            CType(input, IAttributeAccessor).SetAttribute("style", "width: 500px;")
            Return input
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtDm() As HtmlInputText
            Dim input As New HtmlInputText()
            Me.txtDm = input
            input.TemplateControl = Me
            CType(input, IAttributeAccessor).SetAttribute("type", "text")
            input.ID = "txtDm"
            input.MaxLength = 50
            CType(input, IAttributeAccessor).SetAttribute("style", "width: 300px;")
            Return input
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtHb() As HtmlInputText
            Dim input As New HtmlInputText()
            ' Shown under the label Glycosylated. This is one of the two fields the save handler
            ' lets stay empty.
            Me.txtHb = input
            input.TemplateControl = Me
            CType(input, IAttributeAccessor).SetAttribute("type", "text")
            input.ID = "txtHb"
            input.MaxLength = 50
            CType(input, IAttributeAccessor).SetAttribute("style", "width: 300px;")
            Return input
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtObsety() As HtmlInputText
            Dim input As New HtmlInputText()
            Me.txtObsety = input
            input.TemplateControl = Me
            CType(input, IAttributeAccessor).SetAttribute("type", "text")
            input.ID = "txtObsety"
            input.MaxLength = 50
            CType(input, IAttributeAccessor).SetAttribute("style", "width: 300px;")
            Return input
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtAnemia() As HtmlInputText
            Dim input As New HtmlInputText()
            ' The second field the save handler lets stay empty.
            Me.txtAnemia = input
            input.TemplateControl = Me
            CType(input, IAttributeAccessor).SetAttribute("type", "text")
            input.ID = "txtAnemia"
            input.MaxLength = 50
            CType(input, IAttributeAccessor).SetAttribute("style", "width: 300px;")
            Return input
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtInfection() As HtmlInputText
            Dim input As New HtmlInputText()
            Me.txtInfection = input
            input.TemplateControl = Me
            CType(input, IAttributeAccessor).SetAttribute("type", "text")
            input.ID = "txtInfection"
            input.MaxLength = 50
            CType(input, IAttributeAccessor).SetAttribute("style", "width: 500px;")
            Return input
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtstay() As HtmlInputText
            Dim input As New HtmlInputText()
            ' The lower-case ID gives the column name "stay".
            Me.txtstay = input
            input.TemplateControl = Me
            CType(input, IAttributeAccessor).SetAttribute("type", "text")
            input.ID = "txtstay"
            input.MaxLength = 50
            CType(input, IAttributeAccessor).SetAttribute("style", "width: 500px")
            Return input
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtCli() As HtmlInputText
            Dim input As New HtmlInputText()
            Me.txtCli = input
            input.TemplateControl = Me
            CType(input, IAttributeAccessor).SetAttribute("type", "text")
            input.ID = "txtCli"
            input.MaxLength = 50
            CType(input, IAttributeAccessor).SetAttribute("style", "width: 500px")
            Return input
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtRout() As HtmlInputText
            Dim input As New HtmlInputText()
            Me.txtRout = input
            input.TemplateControl = Me
            CType(input, IAttributeAccessor).SetAttribute("type", "text")
            input.ID = "txtRout"
            input.MaxLength = 50
            CType(input, IAttributeAccessor).SetAttribute("style", "width: 500px;")
            Return input
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtObs() As HtmlInputText
            Dim input As New HtmlInputText()
            Me.txtObs = input
            input.TemplateControl = Me
            CType(input, IAttributeAccessor).SetAttribute("type", "text")
            input.ID = "txtObs"
            input.MaxLength = 50
            CType(input, IAttributeAccessor).SetAttribute("style", "width: 500px;")
            Return input
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtAnti() As HtmlInputText
            Dim input As New HtmlInputText()
            Me.txtAnti = input
            input.TemplateControl = Me
            CType(input, IAttributeAccessor).SetAttribute("type", "text")
            input.ID = "txtAnti"
            input.MaxLength = 50
            CType(input, IAttributeAccessor).SetAttribute("style", "width: 500px;")
            Return input
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtProp() As HtmlInputText
            Dim input As New HtmlInputText()
            Me.txtProp = input
            input.TemplateControl = Me
            CType(input, IAttributeAccessor).SetAttribute("type", "text")
            input.ID = "txtProp"
            input.MaxLength = 50
            CType(input, IAttributeAccessor).SetAttribute("style", "width: 500px;")
            Return input
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtSym() As HtmlInputText
            Dim input As New HtmlInputText()
            Me.txtSym = input
            input.TemplateControl = Me
            CType(input, IAttributeAccessor).SetAttribute("type", "text")
            input.ID = "txtSym"
            input.MaxLength = 50
            CType(input, IAttributeAccessor).SetAttribute("style", "width: 200px;")
            Return input
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlbtnSave() As HtmlInputButton
            ' The ID btnSave ties this button to the first async trigger and to
            ' btnSave_ServerClick. The class NewButton btnStl only affects styling.
            Dim button As New HtmlInputButton()
            Me.btnSave = button
            button.TemplateControl = Me
            CType(button, IAttributeAccessor).SetAttribute("type", "button")
            button.ID = "btnSave"
            CType(button, IAttributeAccessor).SetAttribute("class", "NewButton btnStl")
            button.Value = "Save"
            Return button
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlbtnPILoad() As HtmlInputButton
            Dim button As New HtmlInputButton()
            ' Hidden by style, so it is pressed only by script or by a post that names it as the
            ' event target. Its ServerClick reloads the saved record.
            Me.btnPILoad = button
            button.TemplateControl = Me
            CType(button, IAttributeAccessor).SetAttribute("type", "button")
            button.ID = "btnPILoad"
            button.Value = "Save"
            CType(button, IAttributeAccessor).SetAttribute("style", "display: none;")
            Return button
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhidArSlno() As HtmlInputHidden
            ' Starts empty. The head script reads it with $("#hidArSlno").val() to build the wound
            ' certificate URL.
            Dim hidden As New HtmlInputHidden()
            Me.hidArSlno = hidden
            hidden.TemplateControl = Me
            CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
            hidden.ID = "hidArSlno"
            hidden.Value = ""
            Return hidden
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhidSurNo() As HtmlInputHidden
            ' Holds the saved record's SurNo. Empty means the next save inserts a row; the save
            ' handler then writes the new key here. Because the field sits inside UpdatePanel1,
            ' the async response carries the new key back to the browser.
            Dim hidden As New HtmlInputHidden()
            Me.hidSurNo = hidden
            hidden.TemplateControl = Me
            CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
            hidden.ID = "hidSurNo"
            hidden.Value = ""
            Return hidden
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control9(ByVal __ctrl As Control)
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(7279, 1114, True))
            parser.AddParsedSubObject(Me.__BuildControltxtProcedure())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(8393, 323, True))
            parser.AddParsedSubObject(Me.__BuildControltxtProDate())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(8716, 11915, True))
            parser.AddParsedSubObject(Me.__BuildControltxtDur())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(20631, 322, True))
            parser.AddParsedSubObject(Me.__BuildControltxtWhether())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(20953, 2440, True))
            parser.AddParsedSubObject(Me.__BuildControltxtDm())
            ' An inline literal supplies the Glycosylated label placed before txtHb.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td><b>Glycosylated</b></td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
            parser.AddParsedSubObject(Me.__BuildControltxtHb())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(23393, 360, True))
            parser.AddParsedSubObject(Me.__BuildControltxtObsety())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td><b>Anemia</b></td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
            parser.AddParsedSubObject(Me.__BuildControltxtAnemia())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(23753, 479, True))
            parser.AddParsedSubObject(Me.__BuildControltxtInfection())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(24232, 333, True))
            parser.AddParsedSubObject(Me.__BuildControltxtstay())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(24565, 340, True))
            parser.AddParsedSubObject(Me.__BuildControltxtCli())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(24905, 354, True))
            parser.AddParsedSubObject(Me.__BuildControltxtRout())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(25259, 338, True))
            parser.AddParsedSubObject(Me.__BuildControltxtObs())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(25597, 349, True))
            parser.AddParsedSubObject(Me.__BuildControltxtAnti())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(25946, 331, True))
            parser.AddParsedSubObject(Me.__BuildControltxtProp())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(26277, 2279, True))
            parser.AddParsedSubObject(Me.__BuildControltxtSym())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(28556, 2496, True))
            ' Buttons and hidden inputs come after the last literal slice, inside the template's
            ' closing div.
            parser.AddParsedSubObject(Me.__BuildControlbtnSave())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
            parser.AddParsedSubObject(Me.__BuildControlbtnPILoad())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
            parser.AddParsedSubObject(Me.__BuildControlhidArSlno())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
            parser.AddParsedSubObject(Me.__BuildControlhidSurNo())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                </div>" & vbCrLf & "            "))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control11() As AsyncPostBackTrigger
            ' Makes btnSave's ServerClick an async postback of the panel rather than a full page
            ' post.
            Dim trigger As New AsyncPostBackTrigger()
            trigger.ControlID = "btnSave"
            trigger.EventName = "ServerClick"
            Return trigger
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control12() As AsyncPostBackTrigger
            ' The same arrangement for the hidden load button.
            Dim trigger As New AsyncPostBackTrigger()
            trigger.ControlID = "btnPILoad"
            trigger.EventName = "ServerClick"
            Return trigger
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control10(ByVal __ctrl As UpdatePanelTriggerCollection)
            __ctrl.Add(Me.__BuildControl__control11())
            __ctrl.Add(Me.__BuildControl__control12())
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlUpdatePanel1() As UpdatePanel
            Dim panel As New UpdatePanel()
            Me.UpdatePanel1 = panel
            ' The content is built when the panel instantiates its template, not here.
            panel.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control9))
            panel.ID = "UpdatePanel1"
            ' Triggers are attached after the ID is set, directly on the panel's own collection.
            Me.__BuildControl__control10(panel.Triggers)
            Return panel
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlform1() As HtmlForm
            ' Children, in order: ScriptManager, progress panel, title div, then UpdatePanel1.
            Dim form As New HtmlForm()
            Me.form1 = form
            form.ID = "form1"
            Dim parser As IParserAccessor = form
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
            parser.AddParsedSubObject(Me.__BuildControlScriptManager1())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
            parser.AddParsedSubObject(Me.__BuildControlupdateProgress1())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        <div class=""TitleDisplay"" style=""float: left;"">" & vbCrLf & "            Surgical Site Infection (SSI)" & vbCrLf & "        </div>" & vbCrLf & "        "))
            parser.AddParsedSubObject(Me.__BuildControlUpdatePanel1())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
            Return form
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControlTree(ByVal __ctrl As ns_surgicalsiteinfection_aspx)
            ' The culture is set before any child control is built.
            Me.InitializeCulture()
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "<!DOCTYPE html>" & vbCrLf & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf))
            parser.AddParsedSubObject(Me.__BuildControlHead1())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "<body>" & vbCrLf & "    "))
            parser.AddParsedSubObject(Me.__BuildControlform1())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Protected Overrides Sub FrameworkInitialize()
            MyBase.FrameworkInitialize()
            Me.SetStringResourcePointer(__stringResource, 0)
            Me.__BuildControlTree(Me)
            Me.AddWrappedFileDependencies(__fileDependencies)
            Me.Request.ValidateInput()
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Public Overrides Function GetTypeHashCode() As Integer
            ' A fixed number standing for this page type, which the framework mixes into its view
            ' state check. Changing it makes view state from pages rendered earlier fail to match.
            Return 973943688
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Public Overrides Sub ProcessRequest(ByVal context As System.Web.HttpContext)
            ' Forwards unchanged to the base page's request processing.
            MyBase.ProcessRequest(context)
        End Sub
    End Class
End Namespace

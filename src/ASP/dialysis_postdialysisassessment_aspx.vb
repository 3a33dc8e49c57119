Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.HtmlControls

Namespace ASP

    <System.Runtime.CompilerServices.CompilerGlobalScope()>
    Partial Public Class dialysis_postdialysisassessment_aspx
        Inherits Global.Dialysis_PostDialysisAssessment
        Implements System.Web.SessionState.IRequiresSessionState

        ''' <summary>
        ''' Shared across every instance of this page class in the application domain, so once it is
        ''' True the load block in New is skipped. A page instance is created for each request, and
        ''' this flag is what stops later requests from reading the resource again.
        ''' </summary>
        Private Shared __initialized As Boolean

        <System.Diagnostics.DebuggerNonUserCode()>
        Public Sub New()
            ' The base page constructor runs first, so the path and shared setup below are applied
            ' to an object whose base state already exists.
            MyBase.New()
            ' This path places the page in ~/Dialysis/, so the relative hrefs in the head links
            ' such as "../css/EMRStyle.css" point one folder up, to ~/css/EMRStyle.css.
            Me.AppRelativeVirtualPath = "~/Dialysis/PostDialysisAssessment.aspx"
            ' The string resource and the file dependency list are held in Shared fields. Only the
            ' first instance loads them, and every later request for this page reuses them.
            If Not __initialized Then
                ' ReadStringResource loads the page's string resource. Every
                ' WriteUTF8ResourceString and CreateResourceBasedLiteralControl call in this class
                ' reads a slice of it by offset and length, so it must be loaded before any
                ' rendering happens.
                __stringResource = Me.ReadStringResource()
                ' In VB the bound 1 is the highest index, so this array holds two entries, indices
                ' 0 and 1, and both are filled below.
                Dim dependencies(1) As String
                ' Both the markup and its code-behind are listed, so a change to either file
                ' invalidates this class.
                dependencies(0) = "~/Dialysis/PostDialysisAssessment.aspx"
                dependencies(1) = "~/Dialysis/PostDialysisAssessment.aspx.vb"
                ' The wrapped dependency list is kept in a Shared field like the resource, so it
                ' is built once, together with the resource.
                __fileDependencies = Me.GetWrappedFileDependencies(dependencies)
                ' The flag is set last, after both shared fields are filled. If a call above
                ' throws, the flag stays False and the next instance tries the load again.
                __initialized = True
            End If
            ' ScriptTimeout is measured in seconds, so 30000000 is about 347 days (30000000 /
            ' 86400 ≈ 347.2). It sits outside the If block, so it is applied on every
            ' construction, not just the first.
            Me.Server.ScriptTimeout = 30000000
        End Sub

        ''' <summary>
        ''' False matches autoeventwireup="false" in the page directive. Page_Load and similar
        ''' handlers run only when wired explicitly with Handles.
        ''' </summary>
        Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
            Get
                Return False
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control3() As HtmlTitle
            Dim title As New HtmlTitle()
            Dim parser As IParserAccessor = title
            ' The title text is a literal child, so it renders between the title tags instead of
            ' being set through a property.
            parser.AddParsedSubObject(New LiteralControl("Post Assessment"))
            Return title
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control4() As HtmlLink
            ' Each call creates a new HtmlLink, so every page instance gets its own head controls
            ' even though the string resource is shared.
            Dim link As New HtmlLink()
            link.Href = "../css/EMRStyle.css"
            ' HtmlLink has no typed property for rel or type, so both are set through
            ' IAttributeAccessor and render as plain attributes on the link tag.
            CType(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(link, IAttributeAccessor).SetAttribute("type", "text/css")
            Return link
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control5() As HtmlLink
            Dim link As New HtmlLink()
            ' This link becomes Controls(2) of the head. The same stylesheet path is added again
            ' by __BuildControl__control7 as Controls(4), and both are rendered.
            link.Href = "../css/EMRPatientRecord.css"
            CType(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(link, IAttributeAccessor).SetAttribute("type", "text/css")
            Return link
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control6() As HtmlLink
            Dim link As New HtmlLink()
            ' This link is Controls(3). It sets only rel and no type attribute, unlike the other
            ' five links.
            link.Href = "../jqueryui/css/cupertino/jquery-ui-1.10.0.custom.css"
            CType(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            Return link
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control7() As HtmlLink
            Dim link As New HtmlLink()
            ' This link is Controls(4) of the head, the second link to EMRPatientRecord.css.
            link.Href = "../css/EMRPatientRecord.css"
            CType(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(link, IAttributeAccessor).SetAttribute("type", "text/css")
            Return link
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control8() As HtmlLink
            Dim link As New HtmlLink()
            ' This link is Controls(5), the last one rendered before the first resource slice is
            ' written.
            link.Href = "../CSS/NSStyle.css"
            CType(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(link, IAttributeAccessor).SetAttribute("type", "text/css")
            Return link
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control9() As HtmlLink
            Dim link As New HtmlLink()
            ' This link is Controls(6). __Render__control2 writes it only after the 457-character
            ' resource slice, so it lands after that markup rather than next to the other links.
            link.Href = "../CSS/jquery.datetimepicker.css"
            CType(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(link, IAttributeAccessor).SetAttribute("type", "text/css")
            Return link
        End Function

        ''' <summary>
        ''' Builds the runat="server" head: the title first, then the six stylesheet links in markup
        ''' order. __Render__control2 depends on that order.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control2() As HtmlHead
            ' The string passed to the HtmlHead constructor is the tag name it renders, so the
            ' output is a plain head element.
            Dim head As New HtmlHead("head")
            Dim title As HtmlTitle = __BuildControl__control3()
            Dim link1, link2, link3, link4, link5, link6 As HtmlLink
            Dim parser As IParserAccessor = head
            ' The title is added first, so it takes index 0. Each AddParsedSubObject call below
            ' appends the next index, 1 through 6.
            parser.AddParsedSubObject(title)
            link1 = __BuildControl__control4()
            parser.AddParsedSubObject(link1)
            link2 = __BuildControl__control5()
            parser.AddParsedSubObject(link2)
            link3 = __BuildControl__control6()
            parser.AddParsedSubObject(link3)
            link4 = __BuildControl__control7()
            parser.AddParsedSubObject(link4)
            link5 = __BuildControl__control8()
            parser.AddParsedSubObject(link5)
            link6 = __BuildControl__control9()
            parser.AddParsedSubObject(link6)
            ' With a render delegate set, the head renders its children only by calling
            ' __Render__control2 instead of looping over them. A child added here but not named in
            ' that method would be built yet never written.
            head.SetRenderMethodDelegate(New RenderMethod(AddressOf __Render__control2))
            Return head
        End Function

        ''' <summary>
        ''' parameterContainer is the head itself, handed in by the render delegate, so Controls
        ''' indexes the head's own children. The output is a fixed sequence of child controls,
        ''' resource slices and per-request values, and each slice depends on the one before it.
        ''' </summary>
        Private Sub __Render__control2(ByVal __w As HtmlTextWriter, ByVal parameterContainer As Control)
            ' Controls(0) to Controls(6) are the title and the six links, in the order
            ' __BuildControl__control2 added them. Adding, removing or reordering a head child
            ' means renumbering these calls.
            parameterContainer.Controls(0).RenderControl(__w)
            parameterContainer.Controls(1).RenderControl(__w)
            parameterContainer.Controls(2).RenderControl(__w)
            parameterContainer.Controls(3).RenderControl(__w)
            parameterContainer.Controls(4).RenderControl(__w)
            parameterContainer.Controls(5).RenderControl(__w)
            ' The offsets read consecutive slices of one shared string resource, each starting
            ' where the last ended: 0+457=457, 457+13758=14215, 14215+15190=29405,
            ' 29405+18631=48036. The content template below continues at 48036, then
            ' 48036+306=48342. Changing any length shifts every later slice.
            Me.WriteUTF8ResourceString(__w, 0, 457, True)
            ' Controls(6) is the jquery.datetimepicker.css link, rendered separately after the
            ' first slice rather than with links 1 to 5.
            parameterContainer.Controls(6).RenderControl(__w)
            ' This slice covers offsets 457 up to 14214, which is 13758 characters. The Pt_No
            ' value written next continues right after its last character.
            Me.WriteUTF8ResourceString(__w, 457, 13758, True)
            ' Request values are JavaScript-encoded because they land inside a single-quoted
            ' script string literal. An unencoded quote or line break would end the string and
            ' break the ready handler.
            __w.Write(HttpUtility.JavaScriptStringEncode(Request("Pt_No")))
            ' This literal closes the first string with "';" and opens the docode string with "'",
            ' so the slices on either side must end and begin inside those quotes.
            __w.Write("';" & vbCrLf & "                var docode = '")
            ' Request(...) looks in the query string, form, cookies and server variables in that
            ' order, so DoCode and Pt_No can come from any of them. A missing key gives Nothing,
            ' and JavaScriptStringEncode turns that into an empty string, so the script variable
            ' becomes ''.
            __w.Write(HttpUtility.JavaScriptStringEncode(Request("DoCode")))
            ' This slice starts where the previous one ended, 14215, and runs 15190 characters, so
            ' the HospitalTime value is written at offset 29405.
            Me.WriteUTF8ResourceString(__w, 14215, 15190, True)
            ' Session("HospitalTime") is written as it stands into the argument passed to
            ' ConvertDateFormat in the head script.
            __w.Write(Session("HospitalTime"))
            ' A Nothing session value makes the Write call above output nothing, so the
            ' ConvertDateFormat argument is left empty. This slice ends at 48036, the offset where
            ' the upd1 content template picks up.
            Me.WriteUTF8ResourceString(__w, 29405, 18631, True)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlScriptManager1() As ScriptManager
            ' Assigning the page's ScriptManager1 member before setting the ID lets page code
            ' reach this instance. A page can hold only one ScriptManager, and the UpdatePanel and
            ' UpdateProgress controls below need it to do partial postbacks.
            Dim ctrl As New ScriptManager()
            ScriptManager1 = ctrl
            ctrl.ID = "ScriptManager1"
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhidMedSlno() As HtmlInputHidden
            ' The builder stores the control in the page's hidMedSlno member, so page code reads
            ' the posted value through that field.
            Dim ctrl As New HtmlInputHidden()
            hidMedSlno = ctrl
            ' HtmlInputHidden already renders type="hidden". The explicit attribute only repeats
            ' what the markup declares.
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidMedSlno"
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control10(ByVal __ctrl As Control)
            Dim parser As IParserAccessor = __ctrl
            ' This literal is the whole progress template: a divLoadStatus div placed 40px from
            ' the top with a wait message. The UpdateProgress shows it while an async postback is
            ' pending and hides it again when the postback completes.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                <div class=""divLoadStatus"" style=""top: 40px"">" & vbCrLf & "                    Working...Please Wait...</div>" & vbCrLf & "            "))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlupdateProgress1() As UpdateProgress
            ' The progress template is held as a builder and instantiated when the control needs
            ' it, so each page gets its own copy of the status div.
            Dim ctrl As New UpdateProgress()
            updateProgress1 = ctrl
            ' No AssociatedUpdatePanelID is set, so this notice appears during an async postback
            ' from either update panel on the page.
            ctrl.ProgressTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control10))
            ctrl.ID = "updateProgress1"
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtDialEndTime() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            txtDialEndTime = ctrl
            ' TemplateControl is set to the page, so the input uses the page's template source
            ' directory, ~/Dialysis/, even though it is created inside a panel template. Every
            ' control builder from here to the end of the class sets it the same way.
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txtDialEndTime"
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControllblstTime() As HtmlGenericControl
            Dim ctrl As New HtmlGenericControl("label")
            ' The builder keeps the label in the lblstTime member. It is styled display:none and
            ' its only child is whitespace, so it renders as an empty, invisible label.
            lblstTime = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "lblstTime"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "display: none")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            "))
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtdialStart() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            txtdialStart = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txtdialStart"
            ' Mandatory is only a CSS class here. The same class appears on txtWeight, and no
            ' server-side validator is attached in this method.
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "Mandatory")
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhiddialStart() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            ' The hidden start-time input sits next to the visible txtdialStart, so both values
            ' are posted back with upd1.
            hiddialStart = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hiddialStart"
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControllblstby() As HtmlGenericControl
            Dim ctrl As New HtmlGenericControl("label")
            ' This label is built the same way as lblstTime: hidden, with only whitespace inside.
            lblstby = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "lblstby"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "display: none")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            "))
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlBtnEndDialysis() As HtmlInputButton
            Dim ctrl As New HtmlInputButton()
            BtnEndDialysis = ctrl
            ctrl.TemplateControl = Me
            ' The ID matches the name page script would use, since an UpdatePanel does not prefix
            ' client ids.
            ctrl.ID = "BtnEndDialysis"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
            ' type="button" means a click does not submit the form by itself, so any postback has
            ' to be started from script.
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "button")
            ' Value on an HtmlInputButton is the caption shown on the button.
            ctrl.Value = "End of Dialysis"
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the content of upd1. The start and end time inputs sit inside a div styled
        ''' display:none, so they are not visible but are still posted back with the panel.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control11(ByVal __ctrl As Control)
            Dim endTimeInput As HtmlInputText
            Dim startTimeLabel As HtmlGenericControl
            Dim startInput As HtmlInputText
            Dim startHidden As HtmlInputHidden
            Dim startByLabel As HtmlGenericControl
            Dim endButton As HtmlInputButton
            Dim parser As IParserAccessor = __ctrl
            ' The surrounding literal markup comes from the shared resource. The offsets here must
            ' stay contiguous with those in __Render__control2.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(48036, 306, True))
            ' The end time input is added before the start fields, so it renders first in the
            ' panel, ahead of the 306-character slice's closing markup.
            endTimeInput = __BuildControltxtDialEndTime()
            parser.AddParsedSubObject(endTimeInput)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            "))
            startTimeLabel = __BuildControllblstTime()
            parser.AddParsedSubObject(startTimeLabel)
            ' The second slice starts at 48342 (48036 + 306) and runs 336 characters to 48678. It
            ' sits between the start time label and txtdialStart, so inserting a control here
            ' means splitting or shifting this slice.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(48342, 336, True))
            startInput = __BuildControltxtdialStart()
            parser.AddParsedSubObject(startInput)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            "))
            startHidden = __BuildControlhiddialStart()
            parser.AddParsedSubObject(startHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            "))
            startByLabel = __BuildControllblstby()
            parser.AddParsedSubObject(startByLabel)
            ' The End of Dialysis button sits after the hidden div in its own floated div, so it
            ' stays visible while the time fields do not.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        </div>" & vbCrLf & "                        <div style=""position: relative; float: left; margin-left: 2%; margin-top: 25px;"">" & vbCrLf & "                            "))
            endButton = __BuildControlBtnEndDialysis()
            parser.AddParsedSubObject(endButton)
            ' This literal closes the floated button div and ends the template with whitespace.
            ' The panel's own tags surround it when it renders.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        </div>" & vbCrLf & "                        " & vbCrLf & "                    "))
        End Sub

        ''' <summary>
        ''' UpdatePanel is not a naming container, so controls inside it keep their plain IDs as
        ''' client ids. Page script can reach them with getElementById using the same name.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlupd1() As UpdatePanel
            Dim ctrl As New UpdatePanel()
            upd1 = ctrl
            ' The content template is also a builder. UpdatePanel instantiates it into its content
            ' container, so the controls above exist only once the panel has created its content.
            ctrl.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control11))
            ctrl.ID = "upd1"
            ' The TypeOf check makes the style optional. If the panel type does not accept
            ' attributes, the line-height style is skipped rather than failing at the cast.
            If TypeOf ctrl Is IAttributeAccessor Then CType(ctrl, IAttributeAccessor).SetAttribute("style", "line-height: 4px;")
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhidDvslno() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            ' hidDvslno is a hidden input outside upd1, so its value is posted with any form
            ' submit.
            hidDvslno = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidDvslno"
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhidPreWeight() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            ' hidPreWeight is another hidden input, stored in its page member for code to read and
            ' write the posted value.
            hidPreWeight = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidPreWeight"
            Return ctrl
        End Function

        ''' <summary>
        ''' Weight is the field the browser focuses first (autofocus) and is marked Mandatory
        ''' through its class. Its onblur passes 3 and 2 to ValidateDecimal, while heparin and iron
        ''' pass 8 and 2.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtWeight() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            txtWeight = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txtWeight"
            ' The weight field passes 3 and 2 to ValidateDecimal. Unlike the heparin, iron, urea
            ' and EPO fields, no MaxLength is set on it.
            CType(ctrl, IAttributeAccessor).SetAttribute("onblur", "return ValidateDecimal(this.id, 3, 2)")
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return validateFloatKeyPress(this,event,2)")
            ' autofocus is a boolean attribute, so it takes effect when present, whatever its
            ' value. The empty string is enough.
            CType(ctrl, IAttributeAccessor).SetAttribute("autofocus", "")
            ' Of the inputs built here, only this field carries limitCh. It also carries
            ' textBotomMargine, as temperature, pulse and respiration do.
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "textBotomMargine limitCh Mandatory")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 22%; text-align: right; margin-left: 68px;")
            Return ctrl
        End Function

        ''' <summary>
        ''' The readonly attribute stops typing in the browser, but unlike a disabled input the
        ''' value is still submitted on postback.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtWeightLoss() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            txtWeightLoss = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txtWeightLoss"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 22%; text-align: right; margin-left: 40px;")
            ' readonly is also a boolean attribute, so the empty value works the same as the
            ' "readonly" value on txtUrrRatio.
            CType(ctrl, IAttributeAccessor).SetAttribute("readonly", "")
            ' The class attribute is set to an empty value, so this field gets none of the classes
            ' the weight field uses.
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "")
            Return ctrl
        End Function

        ''' <summary>
        ''' This button is hidden with display:none, so a user cannot click it. It can only be
        ''' triggered from script.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlbtWeightCalc() As HtmlInputButton
            Dim ctrl As New HtmlInputButton()
            btWeightCalc = ctrl
            ctrl.TemplateControl = Me
            ' type="button" keeps the form from being submitted if script clicks it.
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "button")
            ctrl.ID = "btWeightCalc"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "display: none;")
            Return ctrl
        End Function

        ''' <summary>
        ''' The three SBP/DBP pairs share the same rules: at most 5 characters, and
        ''' validateFloatKeyPress is called with 0 where weight and the dose fields pass 2.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtLBP() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            txtLBP = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txtLBP"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 22%; margin-left: 58px; margin-top: 5px; text-align: right;")
            CType(ctrl, IAttributeAccessor).SetAttribute("title", "SBP")
            ' MaxLength renders as the maxlength attribute, so the browser stops input at 5
            ' characters. The server receives whatever is posted.
            ctrl.MaxLength = 5
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return validateFloatKeyPress(this,event,0)")
            CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "SBP")
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtDbp() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            txtDbp = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ' DBP inputs are 12% wide and sit 4px after their SBP partner, which is 22% wide and
            ' right aligned. Each pair shares one row.
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 12%; margin-left: 4px;")
            ctrl.MaxLength = 5
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return validateFloatKeyPress(this,event,0)")
            ctrl.ID = "txtDbp"
            CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "DBP")
            CType(ctrl, IAttributeAccessor).SetAttribute("title", "DBP")
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtSiBP() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            txtSiBP = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ' Second SBP field, with the same rules as txtLBP and its own left margin of 53px.
            ctrl.ID = "txtSiBP"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 22%; margin-left: 53px; margin-top: 5px; text-align: right;")
            CType(ctrl, IAttributeAccessor).SetAttribute("title", "SBP")
            ctrl.MaxLength = 5
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return validateFloatKeyPress(this,event,0)")
            CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "SBP")
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtSiDbp() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            txtSiDbp = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ' Partner of txtSiBP, built with the same width, limit and key filter as txtDbp.
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 12%; margin-left: 4px;")
            ctrl.MaxLength = 5
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return validateFloatKeyPress(this,event,0)")
            ctrl.ID = "txtSiDbp"
            CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "DBP")
            CType(ctrl, IAttributeAccessor).SetAttribute("title", "DBP")
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtStBP() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            txtStBP = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ' Third SBP field, laid out with a 40px left margin. It follows the same 5-character,
            ' no-decimal rules.
            ctrl.ID = "txtStBP"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 22%; margin-left: 40px; margin-top: 5px; text-align: right;")
            CType(ctrl, IAttributeAccessor).SetAttribute("title", "SBP")
            ctrl.MaxLength = 5
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return validateFloatKeyPress(this,event,0)")
            CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "SBP")
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtStDbp() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            txtStDbp = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ' Partner of txtStBP, with the same settings as the other DBP inputs.
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 12%; margin-left: 4px;")
            ctrl.MaxLength = 5
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return validateFloatKeyPress(this,event,0)")
            ctrl.ID = "txtStDbp"
            CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "DBP")
            CType(ctrl, IAttributeAccessor).SetAttribute("title", "DBP")
            Return ctrl
        End Function

        ''' <summary>
        ''' HtmlTextArea has no MaxLength property, so the 1000 limit is set as a plain attribute.
        ''' The browser applies it; the posted value is not bounded by this attribute.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtnursenotes() As HtmlTextArea
            Dim ctrl As New HtmlTextArea()
            txtnursenotes = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "txtnursenotes"
            ' resize:none keeps the notes box at the fixed size set by the style.
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 22%; resize: none; margin-top: 6px; margin-left: 33px;")
            CType(ctrl, IAttributeAccessor).SetAttribute("maxlength", "1000")
            Return ctrl
        End Function

        ''' <summary>
        ''' This input is rendered with display:none inside an anchor whose href does nothing. It is
        ''' posted back but never shown.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtavcannulatedby() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            txtavcannulatedby = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txtavcannulatedby"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 40%; margin-left: 7.5%; display: none;")
            ' autocomplete off stops the browser from offering saved entries for this hidden
            ' field.
            CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            Return ctrl
        End Function

        ''' <summary>
        ''' MaxLength 11 equals 8 + 1 + 2, matching the 8 and 2 passed to ValidateDecimal on blur.
        ''' The same limit applies to txtIron.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxthepqty() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            txthepqty = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txthepqty"
            ctrl.MaxLength = 11
            CType(ctrl, IAttributeAccessor).SetAttribute("onblur", "ValidateDecimal(this.id, 8, 2)")
            ' The keypress filter passes 2, which matches the 2 passed to ValidateDecimal on blur.
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return validateFloatKeyPress(this,event,2)")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 22%; margin-left: 15px; margin-top: 5px; text-align: right;")
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtIron() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            txtIron = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txtIron"
            ctrl.MaxLength = 11
            ' Same limits as heparin: MaxLength 11 with ValidateDecimal(this.id, 8, 2).
            CType(ctrl, IAttributeAccessor).SetAttribute("onblur", "ValidateDecimal(this.id, 8, 2)")
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return validateFloatKeyPress(this,event,2)")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 22%; margin-left: 86px; margin-top: 5px; text-align: right;")
            Return ctrl
        End Function

        ''' <summary>
        ''' The visible removal field is paired with hidAVFRemoved. Both are posted back together
        ''' with the rest of the second update panel.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtAVFRemoved() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            txtAVFRemoved = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txtAVFRemoved"
            ' This field has no key filter or MaxLength, so free text is accepted and posted as it
            ' stands.
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 22%; margin-left: 12px; margin-top: 5px; text-align: right;")
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhidAVFRemoved() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            hidAVFRemoved = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ' The hidden partner of txtAVFRemoved. Its value is posted even though the user never
            ' sees it.
            ctrl.ID = "hidAVFRemoved"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtDilysisEndDoctor() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            txtDilysisEndDoctor = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txtDilysisEndDoctor"
            ' The end doctor text box is paired with hidDialysisEndDoctor below, so both the
            ' visible text and the hidden value are posted.
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 22%; margin-left:2px; margin-top: 5px;")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhidDialysisEndDoctor() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            hidDialysisEndDoctor = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ' Hidden partner of txtDilysisEndDoctor.
            ctrl.ID = "hidDialysisEndDoctor"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtPreUrea() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            txtPreUrea = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txtPreUrea"
            ' Pre urea follows the 11 = 8 + 1 + 2 pattern of heparin and iron.
            ctrl.MaxLength = 11
            CType(ctrl, IAttributeAccessor).SetAttribute("onblur", "ValidateDecimal(this.id, 8, 2)")
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return validateFloatKeyPress(this,event,2)")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 22%; margin-left: 96px; margin-top: 5px; text-align: right;")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtPostUrea() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            txtPostUrea = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txtPostUrea"
            ' Post urea uses the same length and decimal limits as pre urea, so the two values
            ' share one format.
            ctrl.MaxLength = 11
            CType(ctrl, IAttributeAccessor).SetAttribute("onblur", "ValidateDecimal(this.id, 8, 2)")
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return validateFloatKeyPress(this,event,2)")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 22%; margin-left: 90.5px; margin-top: 5px; text-align: right;")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtTemp() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            txtTemp = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ' MaxLength 7 = 4 + 1 + 2, the same digits, point and decimals sum as the fields that
            ' pass 8 and 2, here matching ValidateDecimal(this.id, 4, 2).
            ctrl.MaxLength = 7
            CType(ctrl, IAttributeAccessor).SetAttribute("onblur", "ValidateDecimal(this.id, 4, 2)")
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return validateFloatKeyPress(this,event,2)")
            ctrl.ID = "txtTemp"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 22%; text-align: right; margin-left: 77px; margin-top: 5px;")
            ' title renders as the hover tooltip, with the text exactly as written.
            CType(ctrl, IAttributeAccessor).SetAttribute("title", "TempRature")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "textBotomMargine")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControllblTemp() As HtmlGenericControl
            Dim ctrl As HtmlGenericControl = New HtmlGenericControl("label")
            lblTemp = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "lblTemp"
            ' The style attribute is set empty, so unlike lblstTime and lblstby this label is not
            ' hidden.
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtPulse() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            txtPulse = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txtPulse"
            ' Pulse passes 0 to the keypress filter, as the blood pressure fields do, and allows
            ' at most 4 characters.
            ctrl.MaxLength = 4
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return validateFloatKeyPress(this,event,0)")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 22%; margin-left: 115px; text-align: right;")
            CType(ctrl, IAttributeAccessor).SetAttribute("title", "Pulse")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "textBotomMargine")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtRespiration() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            txtRespiration = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txtRespiration"
            ' Respiration has the same limits as pulse: 4 characters and 0 passed to the keypress
            ' filter.
            ctrl.MaxLength = 4
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return validateFloatKeyPress(this,event,0)")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 22%; text-align: right; margin-left: 83px;")
            CType(ctrl, IAttributeAccessor).SetAttribute("title", "Respiration")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "textBotomMargine")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtuftaken() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            txtuftaken = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txtuftaken"
            ' The style contains a CSS comment, which the browser ignores. Left alignment and the
            ' lack of a key filter mark this as a free text field of up to 100 characters.
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 22%; margin-left: 92px; text-align: left; /* margin-top: 5px; */")
            ctrl.MaxLength = 100
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtdialreprocessedby() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            txtdialreprocessedby = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txtdialreprocessedby"
            ' Free text limited to 20 characters by the browser, with no key filter.
            ctrl.MaxLength = 20
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 22%; margin-left: 15px; margin-top: 5px;")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtbleedloss() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            txtbleedloss = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txtbleedloss"
            ' Right aligned like the numeric fields, but with no keypress or blur check, so any
            ' text up to 20 characters is accepted.
            ctrl.MaxLength = 20
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 22%; margin-left: 33px; text-align: right; margin-top: 5px;")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtepo() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            txtepo = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txtepo"
            ctrl.MaxLength = 11
            CType(ctrl, IAttributeAccessor).SetAttribute("onblur", "ValidateDecimal(this.id, 8, 2)")
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return validateFloatKeyPress(this,event,2)")
            ' The commented-out margin inside the style is ignored by the browser. margin-left:
            ' 119px is the one that applies.
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 22%; /* margin-left: 34%; */margin-left: 119px; margin-top: 5px; text-align: right;")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtCathDrBy() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            txtCathDrBy = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txtCathDrBy"
            ' The catheter text box is paired with hidCatheter below, so both are posted back.
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 22%; margin-top: 5px; margin-left: -1px;")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhidCatheter() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            hidCatheter = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ' Hidden partner of txtCathDrBy.
            ctrl.ID = "hidCatheter"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtUrrRatio() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            txtUrrRatio = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txtUrrRatio"
            ' Read-only in the browser but still posted back with the form, unlike the disabled
            ' inputs further down.
            CType(ctrl, IAttributeAccessor).SetAttribute("readonly", "readonly")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 22%; margin-top: 4px; margin-left: 6px; text-align: right;")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtBloodTransfDetails() As HtmlTextArea
            Dim ctrl As HtmlTextArea = New HtmlTextArea()
            txtBloodTransfDetails = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "txtBloodTransfDetails"
            ' The 2000 limit, twice the 1000 on txtnursenotes, is enforced only by the browser.
            CType(ctrl, IAttributeAccessor).SetAttribute("maxlength", "2000")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "height: 70px; width: 68%;")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtUrineOutPutDetails() As HtmlTextArea
            Dim ctrl As HtmlTextArea = New HtmlTextArea()
            txtUrineOutPutDetails = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "txtUrineOutPutDetails"
            ' Same 2000 browser-side limit and size as the blood transfusion box.
            CType(ctrl, IAttributeAccessor).SetAttribute("maxlength", "2000")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "height: 70px; width: 68%;")
            Return ctrl
        End Function

        '''<summary>
        '''__BuildControl__control50 control.
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Function __BuildControl__control50() As Global.System.Web.UI.WebControls.ListItem
            Dim ctrl1 As Global.System.Web.UI.WebControls.ListItem
            ctrl1 = New Global.System.Web.UI.WebControls.ListItem
            ' Value is what the form posts and Text is what the user sees, so picking "None" posts
            ' NON.
            ctrl1.Value = "NON"
            ctrl1.Text = "None"
            Return ctrl1
        End Function

        '''<summary>
        '''__BuildControl__control51 control.
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Function __BuildControl__control51() As Global.System.Web.UI.WebControls.ListItem
            Dim ctrl1 As Global.System.Web.UI.WebControls.ListItem
            ctrl1 = New Global.System.Web.UI.WebControls.ListItem
            ' Picking "Can go home" posts CGH.
            ctrl1.Value = "CGH"
            ctrl1.Text = "Can go home"
            Return ctrl1
        End Function

        '''<summary>
        '''__BuildControl__control52 control.
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Function __BuildControl__control52() As Global.System.Web.UI.WebControls.ListItem
            Dim ctrl1 As Global.System.Web.UI.WebControls.ListItem
            ctrl1 = New Global.System.Web.UI.WebControls.ListItem
            ' Picking "Admission" posts ADN.
            ctrl1.Value = "ADN"
            ctrl1.Text = "Admission"
            Return ctrl1
        End Function

        '''<summary>
        '''__BuildControl__control53 control.
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Function __BuildControl__control53() As Global.System.Web.UI.WebControls.ListItem
            Dim ctrl1 As Global.System.Web.UI.WebControls.ListItem
            ctrl1 = New Global.System.Web.UI.WebControls.ListItem
            ' The posted code is REO; the display text is shown exactly as written.
            ctrl1.Value = "REO"
            ctrl1.Text = "Refer to emergency for observetion"
            Return ctrl1
        End Function

        '''<summary>
        '''__BuildControl__control54 control.
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Function __BuildControl__control54() As Global.System.Web.UI.WebControls.ListItem
            Dim ctrl1 As Global.System.Web.UI.WebControls.ListItem
            ctrl1 = New Global.System.Web.UI.WebControls.ListItem
            ' The last option posts RPN.
            ctrl1.Value = "RPN"
            ctrl1.Text = "Report to physican/nephorologist"
            Return ctrl1
        End Function

        '''<summary>
        '''__BuildControlcmbFinStatus control.
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Function __BuildControlcmbFinStatus() As Global.System.Web.UI.HtmlControls.HtmlSelect
            Dim ctrl1 As Global.System.Web.UI.HtmlControls.HtmlSelect
            ctrl1 = New Global.System.Web.UI.HtmlControls.HtmlSelect
            Me.cmbFinStatus = ctrl1
            ctrl1.TemplateControl = Me
            ctrl1.ID = "cmbFinStatus"
            ' The select is sized in percent of its cell, with a fixed 22px height.
            CType(ctrl1,Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 98%; height: 22px; margin-left: 2px;")
            Dim ctrl2 As Global.System.Web.UI.WebControls.ListItem
            ctrl2 = Me.__BuildControl__control50
            Dim ctrl3 As Global.System.Web.UI.WebControls.ListItem
            Dim ctrl4 As Global.System.Web.UI.WebControls.ListItem
            Dim ctrl5 As Global.System.Web.UI.WebControls.ListItem
            Dim ctrl6 As Global.System.Web.UI.WebControls.ListItem
            Dim parser As Global.System.Web.UI.IParserAccessor = ctrl1
            ' On an HtmlSelect, AddParsedSubObject puts each ListItem into Items in call order.
            ' With no item marked selected, the browser shows NON/None first.
            parser.AddParsedSubObject(ctrl2)
            ctrl3 = Me.__BuildControl__control51
            parser.AddParsedSubObject(ctrl3)
            ctrl4 = Me.__BuildControl__control52
            parser.AddParsedSubObject(ctrl4)
            ctrl5 = Me.__BuildControl__control53
            parser.AddParsedSubObject(ctrl5)
            ctrl6 = Me.__BuildControl__control54
            parser.AddParsedSubObject(ctrl6)
            Return ctrl1
        End Function

        '''<summary>
        '''__BuildControltxtNextDialDate control.
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Function __BuildControltxtNextDialDate() As Global.System.Web.UI.HtmlControls.HtmlInputText
            Dim ctrl1 As Global.System.Web.UI.HtmlControls.HtmlInputText
            ctrl1 = New Global.System.Web.UI.HtmlControls.HtmlInputText
            Me.txtNextDialDate = ctrl1
            ctrl1.TemplateControl = Me
            CType(ctrl1,Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
            ' Browsers do not post disabled inputs, so this date is for display only and any value
            ' script puts in it is not sent back.
            ctrl1.Disabled = true
            CType(ctrl1,Global.System.Web.UI.IAttributeAccessor).SetAttribute("class", "input_txt")
            ctrl1.ID = "txtNextDialDate"
            CType(ctrl1,Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 57px; margin-left: 2px;")
            Return ctrl1
        End Function

        '''<summary>
        '''__BuildControltxtSession control.
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Function __BuildControltxtSession() As Global.System.Web.UI.HtmlControls.HtmlInputText
            Dim ctrl1 As Global.System.Web.UI.HtmlControls.HtmlInputText
            ctrl1 = New Global.System.Web.UI.HtmlControls.HtmlInputText
            Me.txtSession = ctrl1
            ctrl1.TemplateControl = Me
            CType(ctrl1,Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
            ctrl1.ID = "txtSession"
            ' Disabled like txtNextDialDate, so it is not posted. Its sibling hidSession is
            ' posted.
            ctrl1.Disabled = true
            CType(ctrl1,Global.System.Web.UI.IAttributeAccessor).SetAttribute("class", "clstext")
            CType(ctrl1,Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 58px;")
            Return ctrl1
        End Function

        '''<summary>
        '''__BuildControlhidSession control.
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Function __BuildControlhidSession() As Global.System.Web.UI.HtmlControls.HtmlInputHidden
            Dim ctrl1 As Global.System.Web.UI.HtmlControls.HtmlInputHidden
            ctrl1 = New Global.System.Web.UI.HtmlControls.HtmlInputHidden
            Me.hidSession = ctrl1
            ctrl1.TemplateControl = Me
            CType(ctrl1,Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
            ' The value starts empty each time the control is built, so anything it holds after
            ' the page loads has been set after this point.
            ctrl1.Value = ""
            ctrl1.ID = "hidSession"
            Return ctrl1
        End Function

        '''<summary>
        '''__BuildControlbtnNewSchedule control.
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Function __BuildControlbtnNewSchedule() As Global.System.Web.UI.HtmlControls.HtmlInputButton
            Dim ctrl1 As Global.System.Web.UI.HtmlControls.HtmlInputButton
            ctrl1 = New Global.System.Web.UI.HtmlControls.HtmlInputButton
            Me.btnNewSchedule = ctrl1
            ctrl1.TemplateControl = Me
            CType(ctrl1,Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "button")
            CType(ctrl1,Global.System.Web.UI.IAttributeAccessor).SetAttribute("class", "NewButton")
            ctrl1.ID = "btnNewSchedule"
            ' The button is hidden with display:none and typed as a plain button, so it can act
            ' only when script shows or clicks it. Its caption is "Create Schedule".
            CType(ctrl1,Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "display: none;")
            ctrl1.Value = "Create Schedule"
            Return ctrl1
        End Function
    End Class

End Namespace

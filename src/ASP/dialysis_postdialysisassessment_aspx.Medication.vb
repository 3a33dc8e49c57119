Option Explicit On

Imports System.Globalization
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
Partial Public Class dialysis_postdialysisassessment_aspx
    Inherits Global.Dialysis_PostDialysisAssessment

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtDilysisEndDoctor() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        txtDilysisEndDoctor = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtDilysisEndDoctor"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 22%; margin-left:2px; margin-top: 5px;")
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhidDialysisEndDoctor() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        hidDialysisEndDoctor = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidDialysisEndDoctor"
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtPreUrea() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        txtPreUrea = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtPreUrea"
        ctrl.MaxLength = 11
        CType(ctrl, IAttributeAccessor).SetAttribute("onblur", "ValidateDecimal(this.id, 8, 2)")
        CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return validateFloatKeyPress(this,event,2)")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 22%; margin-left: 96px; margin-top: 5px; text-align: right;")
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtPostUrea() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        txtPostUrea = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtPostUrea"
        ctrl.MaxLength = 11
        CType(ctrl, IAttributeAccessor).SetAttribute("onblur", "ValidateDecimal(this.id, 8, 2)")
        CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return validateFloatKeyPress(this,event,2)")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 22%; margin-left: 90.5px; margin-top: 5px; text-align: right;")
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtTemp() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        txtTemp = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.MaxLength = 7
        CType(ctrl, IAttributeAccessor).SetAttribute("onblur", "ValidateDecimal(this.id, 4, 2)")
        CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return validateFloatKeyPress(this,event,2)")
        ctrl.ID = "txtTemp"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 22%; text-align: right; margin-left: 77px; margin-top: 5px;")
        CType(ctrl, IAttributeAccessor).SetAttribute("title", "TempRature")
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "textBotomMargine")
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControllblTemp() As HtmlGenericControl
        Dim result As HtmlGenericControl
        Dim ctrl As HtmlGenericControl = New HtmlGenericControl("label")
        lblTemp = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "lblTemp"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "")
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtPulse() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        txtPulse = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtPulse"
        ctrl.MaxLength = 4
        CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return validateFloatKeyPress(this,event,0)")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 22%; margin-left: 115px; text-align: right;")
        CType(ctrl, IAttributeAccessor).SetAttribute("title", "Pulse")
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "textBotomMargine")
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtRespiration() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        txtRespiration = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtRespiration"
        ctrl.MaxLength = 4
        CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return validateFloatKeyPress(this,event,0)")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 22%; text-align: right; margin-left: 83px;")
        CType(ctrl, IAttributeAccessor).SetAttribute("title", "Respiration")
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "textBotomMargine")
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtuftaken() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        txtuftaken = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtuftaken"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 22%; margin-left: 92px; text-align: left; /* margin-top: 5px; */")
        ctrl.MaxLength = 100
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtdialreprocessedby() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        txtdialreprocessedby = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtdialreprocessedby"
        ctrl.MaxLength = 20
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 22%; margin-left: 15px; margin-top: 5px;")
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtbleedloss() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        txtbleedloss = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtbleedloss"
        ctrl.MaxLength = 20
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 22%; margin-left: 33px; text-align: right; margin-top: 5px;")
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtepo() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        txtepo = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtepo"
        ctrl.MaxLength = 11
        CType(ctrl, IAttributeAccessor).SetAttribute("onblur", "ValidateDecimal(this.id, 8, 2)")
        CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return validateFloatKeyPress(this,event,2)")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 22%; /* margin-left: 34%; */margin-left: 119px; margin-top: 5px; text-align: right;")
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtCathDrBy() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        txtCathDrBy = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtCathDrBy"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 22%; margin-top: 5px; margin-left: -1px;")
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhidCatheter() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        hidCatheter = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidCatheter"
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtUrrRatio() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        txtUrrRatio = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtUrrRatio"
        CType(ctrl, IAttributeAccessor).SetAttribute("readonly", "readonly")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 22%; margin-top: 4px; margin-left: 6px; text-align: right;")
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtBloodTransfDetails() As HtmlTextArea
        Dim result As HtmlTextArea
        Dim ctrl As HtmlTextArea = New HtmlTextArea()
        txtBloodTransfDetails = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "txtBloodTransfDetails"
        CType(ctrl, IAttributeAccessor).SetAttribute("maxlength", "2000")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "height: 70px; width: 68%;")
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtUrineOutPutDetails() As HtmlTextArea
        Dim result As HtmlTextArea
        Dim ctrl As HtmlTextArea = New HtmlTextArea()
        txtUrineOutPutDetails = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "txtUrineOutPutDetails"
        CType(ctrl, IAttributeAccessor).SetAttribute("maxlength", "2000")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "height: 70px; width: 68%;")
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlbtnRpeaterFill() As HtmlInputButton
        Dim result As HtmlInputButton
        Dim ctrl As HtmlInputButton = New HtmlInputButton()
        btnRpeaterFill = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "button")
        ctrl.ID = "btnRpeaterFill"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "display: none")
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control14(ByVal __ctrl As Control)
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(48678, 2059, True))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control19() As DataBoundLiteralControl
        Dim result As DataBoundLiteralControl
        Dim ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
        ctrl.SetStaticString(0, vbCrLf & "                                                            ")
        ctrl.SetStaticString(1, vbCrLf & "                                                        ")
        AddHandler ctrl.DataBinding, AddressOf __DataBind__control19
        result = ctrl
        Return result
    End Function

    Public Sub __DataBind__control19(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        container = CType(target.BindingContainer, RepeaterItem)
        target.SetDataBoundString(0, Convert.ToString(container.ItemIndex + 1, CultureInfo.CurrentCulture))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control18() As HtmlTableCell
        Dim result As HtmlTableCell
        Dim ctrl As HtmlTableCell = New HtmlTableCell("td")
        ctrl.Align = "center"
        ctrl.NoWrap = True
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "TableHead")
        Dim literal As DataBoundLiteralControl = __BuildControl__control19()
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(literal)
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control21() As DataBoundLiteralControl
        Dim result As DataBoundLiteralControl
        Dim ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
        ctrl.SetStaticString(0, vbCrLf & "                                                            ")
        ctrl.SetStaticString(1, vbCrLf & "                                                        ")
        AddHandler ctrl.DataBinding, AddressOf __DataBind__control21
        result = ctrl
        Return result
    End Function

    Public Sub __DataBind__control21(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        container = CType(target.BindingContainer, RepeaterItem)
        target.SetDataBoundString(0, HttpUtility.HtmlEncode(Convert.ToString(container.DataItem("ITC_DESC").ToString(), CultureInfo.CurrentCulture)))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control20() As HtmlTableCell
        Dim result As HtmlTableCell
        Dim ctrl As HtmlTableCell = New HtmlTableCell("td")
        ctrl.Align = "left"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "")
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "TableHead ")
        Dim literal As DataBoundLiteralControl = __BuildControl__control21()
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(literal)
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control23() As DataBoundLiteralControl
        Dim result As DataBoundLiteralControl
        Dim ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
        ctrl.SetStaticString(0, vbCrLf & "                                                            ")
        ctrl.SetStaticString(1, vbCrLf & "                                                        ")
        AddHandler ctrl.DataBinding, AddressOf __DataBind__control23
        result = ctrl
        Return result
    End Function

    Public Sub __DataBind__control23(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        container = CType(target.BindingContainer, RepeaterItem)
        target.SetDataBoundString(0, HttpUtility.HtmlEncode(Convert.ToString(container.DataItem("DMC_REMARKS"), CultureInfo.CurrentCulture)))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control22() As HtmlTableCell
        Dim result As HtmlTableCell
        Dim ctrl As HtmlTableCell = New HtmlTableCell("td")
        ctrl.Align = "left"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "TableHead ")
        Dim literal As DataBoundLiteralControl = __BuildControl__control23()
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(literal)
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control25() As CheckBox
        Dim result As CheckBox
        Dim ctrl As CheckBox = New CheckBox()
        ctrl.ApplyStyleSheetSkin(Me)
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "chkGivenItem")
        ctrl.ID = "ChkGiven"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control25
        result = ctrl
        Return result
    End Function

    Public Sub __DataBinding__control25(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As CheckBox = CType(sender, CheckBox)
        container = CType(target.BindingContainer, RepeaterItem)
        target.Visible = CBool(IIf(container.DataItem("DMC_MEDGIVEN") = "N", "True", "False"))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control26() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtDate"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "txtTime")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "display: none;")
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control27() As HiddenField
        Dim result As HiddenField
        Dim ctrl As HiddenField = New HiddenField()
        ctrl.ID = "hidChkedTrue"
        ctrl.Value = "F"
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control28() As HiddenField
        Dim result As HiddenField
        Dim ctrl As HiddenField = New HiddenField()
        ctrl.ID = "hidSlno"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control28
        result = ctrl
        Return result
    End Function

    Public Sub __DataBinding__control28(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HiddenField = CType(sender, HiddenField)
        container = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(CLng(container.DataItem("DMN_SLNO")), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control29() As Label
        Dim result As Label
        Dim ctrl As Label = New Label()
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "lblGvTime"
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(">"))
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control29
        result = ctrl
        Return result
    End Function

    Public Sub __DataBinding__control29(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As Label = CType(sender, Label)
        container = CType(target.BindingContainer, RepeaterItem)
        target.Text = HttpUtility.HtmlEncode(Convert.ToString(IIf(IsDBNull(container.DataItem("DMD_MEDGIVENTIME")), "", container.DataItem("DMD_MEDGIVENTIME")), CultureInfo.CurrentCulture))
        target.Visible = CBool(IIf(container.DataItem("DMC_MEDGIVEN") = "Y", "True", "False"))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control24() As HtmlTableCell
        Dim result As HtmlTableCell
        Dim ctrl As HtmlTableCell = New HtmlTableCell("td")
        ctrl.Align = "center"
        ctrl.NoWrap = True
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "TableHead ")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "margin-left: 8px;")
        Dim givenCheck As CheckBox
        Dim dateText As HtmlInputText
        Dim checkedHidden, slnoHidden As HiddenField
        Dim timeLabel As Label
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
        givenCheck = __BuildControl__control25()
        parser.AddParsedSubObject(givenCheck)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
        dateText = __BuildControl__control26()
        parser.AddParsedSubObject(dateText)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
        checkedHidden = __BuildControl__control27()
        parser.AddParsedSubObject(checkedHidden)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
        slnoHidden = __BuildControl__control28()
        parser.AddParsedSubObject(slnoHidden)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
        timeLabel = __BuildControl__control29()
        parser.AddParsedSubObject(timeLabel)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control31() As DataBoundLiteralControl
        Dim result As DataBoundLiteralControl
        Dim ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
        ctrl.SetStaticString(0, vbCrLf & "                                                            ")
        ctrl.SetStaticString(1, vbCrLf & "                                                        ")
        AddHandler ctrl.DataBinding, AddressOf __DataBind__control31
        result = ctrl
        Return result
    End Function

    Public Sub __DataBind__control31(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        container = CType(target.BindingContainer, RepeaterItem)
        target.SetDataBoundString(0, HttpUtility.HtmlEncode(Convert.ToString(container.DataItem("User"), CultureInfo.CurrentCulture)))
    End Sub
End Class
End Namespace

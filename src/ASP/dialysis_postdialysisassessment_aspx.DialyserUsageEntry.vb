Option Explicit On


Namespace ASP
Partial Public Class dialysis_postdialysisassessment_aspx
    Inherits Global.Dialysis_PostDialysisAssessment

    Private Function __BuildControl__control60() As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim __parser As Global.System.Web.UI.IParserAccessor

        __ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden

        __parser = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hidDialyserType"
        Return __ctrl
    End Function

    Private Function __BuildControl__control61() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim __parser As Global.System.Web.UI.IParserAccessor

        __ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputText

        __parser = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        __ctrl.ID = "txtDyliserId"
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("class", "Mandatory")
        __ctrl.MaxLength = 50
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("autocomplete", "off")
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 127px; text-align: left")
        Return __ctrl
    End Function

    Private Function __BuildControl__control62() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim __parser As Global.System.Web.UI.IParserAccessor

        __ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputText

        __parser = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        __ctrl.MaxLength = 2
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("class", "Mandatory")
        __ctrl.ID = "txtBloodTubings"
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("onkeypress", "return numOnly(event)")
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("autocomplete", "off")
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 36%; text-align: right;")
        Return __ctrl
    End Function

    Private Function __BuildControl__control63() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim __parser As Global.System.Web.UI.IParserAccessor

        __ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputText

        __parser = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        __ctrl.MaxLength = 5
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("class", "Mandatory")

        __ctrl.ID = "txtFBV"
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("onkeypress", "return numOnly(event)")
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("autocomplete", "off")
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 36%; text-align: right;")
        Return __ctrl
    End Function

    Private Function __BuildControl__control64() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim __parser As Global.System.Web.UI.IParserAccessor

        __ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputText

        __parser = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        __ctrl.MaxLength = 5
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("onblur", "return ValidateDecimal(this.id, 3, 2)")
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("class", "Mandatory")
        __ctrl.ID = "txtVolPercentage"
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("onkeypress", "return numDotOnly(event)")
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("autocomplete", "off")
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("placeholder", "%")
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 36%; text-align: right;")
        Return __ctrl
    End Function

    Private Function __BuildControl__control65() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim __parser As Global.System.Web.UI.IParserAccessor

        __ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputText

        __parser = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")

        __ctrl.MaxLength = 5
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("class", "Mandatory")
        __ctrl.ID = "txtDialyserDate"
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("autocomplete", "off")
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 134px; margin-left: -3px; text-align: left;")
        Return __ctrl
    End Function

    Private Function __BuildControl__control66() As Global.System.Web.UI.WebControls.ImageButton
        Dim __ctrl As Global.System.Web.UI.WebControls.ImageButton
        Dim __parser As Global.System.Web.UI.IParserAccessor

        __ctrl = New Global.System.Web.UI.WebControls.ImageButton

        __parser = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "imgSave"
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("Style", "margin-top: 1px; margin-left: 15%; height: 15px;")
        __ctrl.CssClass = "NewButton"
        __ctrl.ImageUrl = "../img/checkmark.png"
        __ctrl.ToolTip = "Add Row"
        __ctrl.CommandName = "AddRow"
        Return __ctrl
    End Function

    Private Function __BuildControl__control67() As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim __parser As Global.System.Web.UI.IParserAccessor

        __ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden

        __parser = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hidRemoved"
        Return __ctrl
    End Function

    Private Function __BuildControl__control68() As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim __parser As Global.System.Web.UI.IParserAccessor

        __ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden

        __parser = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "HidSaved"
        Return __ctrl
    End Function

    Private Function __BuildControl__control69() As Global.System.Web.UI.WebControls.ImageButton
        Dim __ctrl As Global.System.Web.UI.WebControls.ImageButton
        Dim __parser As Global.System.Web.UI.IParserAccessor

        __ctrl = New Global.System.Web.UI.WebControls.ImageButton

        __parser = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "ImageButton2"
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("Style", "height: 15px;")
        __ctrl.CssClass = "NewButton"
        __ctrl.ImageUrl = "../img/Clear.png"
        __ctrl.ToolTip = "Clear Row"
        __ctrl.CommandName = "ClearTxt"
        Return __ctrl
    End Function

    Private Function __BuildControl__control70() As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim __parser As Global.System.Web.UI.IParserAccessor

        __ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden

        __parser = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hidSlno"
        Return __ctrl
    End Function

    Private Sub __BuildControl__control55(ByVal __ctrl As System.Web.UI.Control)
        Dim __parser As System.Web.UI.IParserAccessor = __ctrl

        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(51704, 3000, True))
        Dim __ctrl56 As System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl56 = Me.__BuildControl__control56()
        __parser.AddParsedSubObject(__ctrl56)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        <td width=""8%"" align=""left"" nowrap="""" class=""TableData2 FS11"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                            "))
        Dim __ctrl57 As System.Web.UI.HtmlControls.HtmlInputText
        __ctrl57 = Me.__BuildControl__control57()
        __parser.AddParsedSubObject(__ctrl57)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                            "))
        Dim __ctrl58 As System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl58 = Me.__BuildControl__control58()
        __parser.AddParsedSubObject(__ctrl58)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        <td width=""8%"" align=""left"" nowrap="""" class=""TableData2 FS11"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                            "))
        Dim __ctrl59 As System.Web.UI.HtmlControls.HtmlInputText
        __ctrl59 = Me.__BuildControl__control59()
        __parser.AddParsedSubObject(__ctrl59)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                            "))
        Dim __ctrl60 As System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl60 = Me.__BuildControl__control60()
        __parser.AddParsedSubObject(__ctrl60)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        <td width=""8%"" align=""left"" nowrap=""nowrap"" class=""TableData2 FS11"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                            "))
        Dim __ctrl61 As System.Web.UI.HtmlControls.HtmlInputText
        __ctrl61 = Me.__BuildControl__control61()
        __parser.AddParsedSubObject(__ctrl61)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        <td width=""8%"" align=""right"" nowrap=""nowrap"" class=""TableData2 FS11"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                            "))
        Dim __ctrl62 As System.Web.UI.HtmlControls.HtmlInputText
        __ctrl62 = Me.__BuildControl__control62()
        __parser.AddParsedSubObject(__ctrl62)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        <td width=""8%"" align=""right"" nowrap=""nowrap"" class=""TableData2 FS11"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                            "))
        Dim __ctrl63 As System.Web.UI.HtmlControls.HtmlInputText
        __ctrl63 = Me.__BuildControl__control63()
        __parser.AddParsedSubObject(__ctrl63)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        <td width=""8%"" align=""right"" nowrap=""nowrap"" class=""TableData2 FS11"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                            "))
        Dim __ctrl64 As System.Web.UI.HtmlControls.HtmlInputText
        __ctrl64 = Me.__BuildControl__control64()
        __parser.AddParsedSubObject(__ctrl64)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(54704, 444, True))
        Dim __ctrl65 As System.Web.UI.HtmlControls.HtmlInputText
        __ctrl65 = Me.__BuildControl__control65()
        __parser.AddParsedSubObject(__ctrl65)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        <td width=""8%"" align=""center"" nowrap=""nowrap"" class=""TableData FS11"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                            "))
        Dim __ctrl66 As System.Web.UI.WebControls.ImageButton
        __ctrl66 = Me.__BuildControl__control66()
        __parser.AddParsedSubObject(__ctrl66)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                            "))
        Dim __ctrl67 As System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl67 = Me.__BuildControl__control67()
        __parser.AddParsedSubObject(__ctrl67)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                            "))
        Dim __ctrl68 As System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl68 = Me.__BuildControl__control68()
        __parser.AddParsedSubObject(__ctrl68)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                            "))
        Dim __ctrl69 As System.Web.UI.WebControls.ImageButton
        __ctrl69 = Me.__BuildControl__control69()
        __parser.AddParsedSubObject(__ctrl69)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                            "))
        Dim __ctrl70 As System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl70 = Me.__BuildControl__control70()
        __parser.AddParsedSubObject(__ctrl70)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                    </tr>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                        "))
    End Sub

    Private Function __BuildControl__control75() As Global.System.Web.UI.DataBoundLiteralControl
        Dim __ctrl As New System.Web.UI.DataBoundLiteralControl(2, 1)
        __ctrl.SetStaticString(0, "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                    ")
        __ctrl.SetStaticString(1, "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                    ")

        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control75

        Return __ctrl
    End Function

    Public Sub __DataBind__control75(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim __ctrl As System.Web.UI.DataBoundLiteralControl = CType(sender, System.Web.UI.DataBoundLiteralControl)
        Dim container As System.Web.UI.WebControls.RepeaterItem = CType(__ctrl.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        __ctrl.SetDataBoundString(0, System.Convert.ToString(container.ItemIndex + 1, System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    Private Function __BuildControl__control76() As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim __parser As Global.System.Web.UI.IParserAccessor

        __ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden

        __parser = __ctrl
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hidSerialNo"

        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control76
        Return __ctrl
    End Function

    Public Sub __DataBinding__control76(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Dim container As System.Web.UI.WebControls.RepeaterItem = CType(__ctrl.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        __ctrl.Value = System.Convert.ToString(IIf(IsDBNull(container.DataItem("DU_SLNO")), "", container.DataItem("DU_SLNO")), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    Private Function __BuildControl__control77() As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim __parser As Global.System.Web.UI.IParserAccessor

        __ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden

        __parser = __ctrl
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hidSlno"

        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control77
        Return __ctrl
    End Function

    Public Sub __DataBinding__control77(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Dim container As System.Web.UI.WebControls.RepeaterItem = CType(__ctrl.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        __ctrl.Value = System.Convert.ToString(container.DataItem("Slno"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    Private Function __BuildControl__control74() As Global.System.Web.UI.HtmlControls.HtmlTableCell
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlTableCell
        Dim __parser As Global.System.Web.UI.IParserAccessor

        __ctrl = New Global.System.Web.UI.HtmlControls.HtmlTableCell("td")

        __parser = __ctrl
        __ctrl.Align = "left"
        __ctrl.NoWrap = True
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("class", "TableHead")
        Dim __ctrl75 As System.Web.UI.DataBoundLiteralControl
        __ctrl75 = Me.__BuildControl__control75()
        __parser.AddParsedSubObject(__ctrl75)
        Dim __ctrl76 As System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl76 = Me.__BuildControl__control76()
        __parser.AddParsedSubObject(__ctrl76)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                    "))
        Dim __ctrl77 As System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl77 = Me.__BuildControl__control77()
        __parser.AddParsedSubObject(__ctrl77)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))
        Return __ctrl
    End Function

    Private Function __BuildControl__control79() As Global.System.Web.UI.DataBoundLiteralControl
        Dim __ctrl As New System.Web.UI.DataBoundLiteralControl(2, 1)
        __ctrl.SetStaticString(0, "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                    ")
        __ctrl.SetStaticString(1, "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                    ")

        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control79

        Return __ctrl
    End Function

    Public Sub __DataBind__control79(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim __ctrl As System.Web.UI.DataBoundLiteralControl = CType(sender, System.Web.UI.DataBoundLiteralControl)
        Dim container As System.Web.UI.WebControls.RepeaterItem = CType(__ctrl.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        __ctrl.SetDataBoundString(0, System.Convert.ToString(container.DataItem("DBC_DESC"), System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    Private Function __BuildControl__control80() As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim __parser As Global.System.Web.UI.IParserAccessor

        __ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden

        __parser = __ctrl
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hidDialyserBrandName"

        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control80
        Return __ctrl
    End Function

    Public Sub __DataBinding__control80(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Dim container As System.Web.UI.WebControls.RepeaterItem = CType(__ctrl.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        __ctrl.Value = System.Convert.ToString(container.DataItem("DBC_DESC"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    Private Function __BuildControl__control81() As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim __parser As Global.System.Web.UI.IParserAccessor

        __ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden

        __parser = __ctrl
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hidDialyserBrandCode"

        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control81
        Return __ctrl
    End Function

    Public Sub __DataBinding__control81(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Dim container As System.Web.UI.WebControls.RepeaterItem = CType(__ctrl.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        __ctrl.Value = System.Convert.ToString(container.DataItem("DB_CODE"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    Private Function __BuildControl__control78() As Global.System.Web.UI.HtmlControls.HtmlTableCell
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlTableCell
        Dim __parser As Global.System.Web.UI.IParserAccessor

        __ctrl = New Global.System.Web.UI.HtmlControls.HtmlTableCell("td")

        __parser = __ctrl
        __ctrl.Align = "left"
        __ctrl.NoWrap = True
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("class", "TableHead")
        Dim __ctrl79 As System.Web.UI.DataBoundLiteralControl
        __ctrl79 = Me.__BuildControl__control79()
        __parser.AddParsedSubObject(__ctrl79)
        Dim __ctrl80 As System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl80 = Me.__BuildControl__control80()
        __parser.AddParsedSubObject(__ctrl80)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                    "))
        Dim __ctrl81 As System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl81 = Me.__BuildControl__control81()
        __parser.AddParsedSubObject(__ctrl81)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))
        Return __ctrl
    End Function

    Private Function __BuildControl__control83() As Global.System.Web.UI.DataBoundLiteralControl
        Dim __ctrl As New System.Web.UI.DataBoundLiteralControl(2, 1)
        __ctrl.SetStaticString(0, "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                    ")
        __ctrl.SetStaticString(1, "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                    ")

        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control83

        Return __ctrl
    End Function

    Public Sub __DataBind__control83(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim __ctrl As System.Web.UI.DataBoundLiteralControl = CType(sender, System.Web.UI.DataBoundLiteralControl)
        Dim container As System.Web.UI.WebControls.RepeaterItem = CType(__ctrl.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        __ctrl.SetDataBoundString(0, System.Convert.ToString(container.DataItem("DTC_DESC"), System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    Private Function __BuildControl__control84() As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim __parser As Global.System.Web.UI.IParserAccessor

        __ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden

        __parser = __ctrl
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hidDialyser"

        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control84
        Return __ctrl
    End Function

    Public Sub __DataBinding__control84(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Dim container As System.Web.UI.WebControls.RepeaterItem = CType(__ctrl.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        __ctrl.Value = System.Convert.ToString(container.DataItem("DTC_DESC"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    Private Function __BuildControl__control85() As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim __parser As Global.System.Web.UI.IParserAccessor

        __ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden

        __parser = __ctrl
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hidDialyserCode"

        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control85
        Return __ctrl
    End Function

    Public Sub __DataBinding__control85(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Dim container As System.Web.UI.WebControls.RepeaterItem = CType(__ctrl.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        __ctrl.Value = System.Convert.ToString(container.DataItem("DT_CODE"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    Private Function __BuildControl__control82() As Global.System.Web.UI.HtmlControls.HtmlTableCell
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlTableCell
        Dim __parser As Global.System.Web.UI.IParserAccessor

        __ctrl = New Global.System.Web.UI.HtmlControls.HtmlTableCell("td")

        __parser = __ctrl
        __ctrl.Align = "left"
        __ctrl.NoWrap = True
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("class", "TableHead")
        Dim __ctrl83 As System.Web.UI.DataBoundLiteralControl
        __ctrl83 = Me.__BuildControl__control83()
        __parser.AddParsedSubObject(__ctrl83)
        Dim __ctrl84 As System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl84 = Me.__BuildControl__control84()
        __parser.AddParsedSubObject(__ctrl84)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                    "))
        Dim __ctrl85 As System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl85 = Me.__BuildControl__control85()
        __parser.AddParsedSubObject(__ctrl85)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))
        Return __ctrl
    End Function

    Private Function __BuildControl__control87() As Global.System.Web.UI.DataBoundLiteralControl
        Dim __ctrl As New System.Web.UI.DataBoundLiteralControl(2, 1)
        __ctrl.SetStaticString(0, "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                    ")
        __ctrl.SetStaticString(1, "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                    ")

        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control87

        Return __ctrl
    End Function

    Public Sub __DataBind__control87(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim __ctrl As System.Web.UI.DataBoundLiteralControl = CType(sender, System.Web.UI.DataBoundLiteralControl)
        Dim container As System.Web.UI.WebControls.RepeaterItem = CType(__ctrl.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        __ctrl.SetDataBoundString(0, System.Convert.ToString(container.DataItem("DUC_DIALYSERID"), System.Globalization.CultureInfo.CurrentCulture))
    End Sub


End Class
End Namespace

Option Explicit On


Namespace ASP
Partial Public Class dialysis_postdialysisassessment_aspx
    Inherits Global.Dialysis_PostDialysisAssessment

    '''<summary>
    '''__BuildControl__control56 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control56() As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl1 As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl1 = New Global.System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl1.TemplateControl = Me
        ' Attributes set through IAttributeAccessor go straight into the control's attribute
        ' collection and are written on the rendered input tag exactly as given.
        CType(ctrl1,Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ' The ID is how code finds this field inside its container with FindControl. It starts
        ' with no value and is filled later by server code or page script. Like every hidden
        ' input, it posts its value back with the form.
        ctrl1.ID = "hidDUSlno"
        Return ctrl1
    End Function

    '''<summary>
    '''__BuildControl__control57 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control57() As Global.System.Web.UI.HtmlControls.HtmlInputText
        ' This is the visible brand text box. The hidden hidDialyserBrand built next goes into the
        ' same table cell, so the cell carries a visible value and a hidden companion.
        Dim ctrl1 As Global.System.Web.UI.HtmlControls.HtmlInputText
        ctrl1 = New Global.System.Web.UI.HtmlControls.HtmlInputText
        ctrl1.TemplateControl = Me
        CType(ctrl1,Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        ctrl1.ID = "txtDialyserBrand"
        ' "Mandatory" is only a CSS class here. Nothing in the server code checks whether the
        ' field is empty.
        CType(ctrl1,Global.System.Web.UI.IAttributeAccessor).SetAttribute("class", "Mandatory")
        ' autocomplete="off" stops the browser from offering earlier entries for this box.
        CType(ctrl1,Global.System.Web.UI.IAttributeAccessor).SetAttribute("autocomplete", "off")
        CType(ctrl1,Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 127px; margin-top: 2px; text-align: left")
        Return ctrl1
    End Function

    '''<summary>
    '''__BuildControl__control58 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control58() As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        ' This hidden companion of txtDialyserBrand is placed in the same cell right after it and
        ' starts empty.
        Dim ctrl1 As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl1 = New Global.System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl1.TemplateControl = Me
        CType(ctrl1,Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl1.ID = "hidDialyserBrand"
        Return ctrl1
    End Function

    '''<summary>
    '''__BuildControl__control59 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control59() As Global.System.Web.UI.HtmlControls.HtmlInputText
        ' The type text box follows the same pattern as the brand box: a mandatory-styled visible
        ' input followed by a hidden companion in one cell.
        Dim ctrl1 As Global.System.Web.UI.HtmlControls.HtmlInputText
        ctrl1 = New Global.System.Web.UI.HtmlControls.HtmlInputText
        ctrl1.TemplateControl = Me
        CType(ctrl1,Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        ctrl1.ID = "txtDialyserType"
        CType(ctrl1,Global.System.Web.UI.IAttributeAccessor).SetAttribute("class", "Mandatory")
        CType(ctrl1,Global.System.Web.UI.IAttributeAccessor).SetAttribute("autocomplete", "off")
        CType(ctrl1,Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 127px; margin-top: 2px; text-align: left")
        Return ctrl1
    End Function

    ''' <summary>
    ''' This hidden companion of txtDialyserType starts empty and sits in the same cell as the text
    ''' box.
    ''' </summary>
    Private Function __BuildControl__control60() As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl.TemplateControl = Me
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hidDialyserType"
        Return __ctrl
    End Function

    ''' <summary>
    ''' The dialyser ID box is the only text box in this row that gets neither a key filter nor a
    ''' blur check.
    ''' </summary>
    Private Function __BuildControl__control61() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText
        __ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputText

        __ctrl.TemplateControl = Me
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        __ctrl.ID = "txtDyliserId"
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("class", "Mandatory")
        ' MaxLength renders as the maxlength attribute. The browser stops input at 50 characters,
        ' but the server does not enforce that limit here.
        __ctrl.MaxLength = 50
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("autocomplete", "off")
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 127px; text-align: left")
        Return __ctrl
    End Function

    ''' <summary>
    ''' The blood-tubing count box allows at most two characters, so the longest entry is something
    ''' like "12".
    ''' </summary>
    Private Function __BuildControl__control62() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText
        __ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputText

        __ctrl.TemplateControl = Me
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        __ctrl.MaxLength = 2
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("class", "Mandatory")
        __ctrl.ID = "txtBloodTubings"
        ' When an onkeypress handler returns false, the browser discards the key. The result of
        ' numOnly therefore decides which keys reach the box.
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("onkeypress", "return numOnly(event)")
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("autocomplete", "off")
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 36%; text-align: right;")
        Return __ctrl
    End Function

    ''' <summary>
    ''' The FBV box uses the same numeric key filter as the blood-tubing box but allows up to five
    ''' characters.
    ''' </summary>
    Private Function __BuildControl__control63() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText
        __ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputText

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

    ''' <summary>
    ''' The volume-percentage box filters keys through numDotOnly as they are typed and runs
    ''' ValidateDecimal with its own id when focus leaves it. The placeholder "%" shows only while
    ''' the box is empty.
    ''' </summary>
    Private Function __BuildControl__control64() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText
        __ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputText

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

    ''' <summary>
    ''' The date box is left-aligned, unlike the right-aligned numeric boxes before it, and gets a
    ''' negative left margin of 3px.
    ''' </summary>
    Private Function __BuildControl__control65() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText
        __ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputText

        __ctrl.TemplateControl = Me
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")

        __ctrl.MaxLength = 5
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("class", "Mandatory")
        __ctrl.ID = "txtDialyserDate"
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("autocomplete", "off")
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 134px; margin-left: -3px; text-align: left;")
        Return __ctrl
    End Function

    ''' <summary>
    ''' Clicking this image button posts the form back and raises a Command event with CommandName
    ''' "AddRow". The event bubbles up through the containing controls to whichever handler reads
    ''' that name.
    ''' </summary>
    Private Function __BuildControl__control66() As Global.System.Web.UI.WebControls.ImageButton
        Dim __ctrl As Global.System.Web.UI.WebControls.ImageButton
        __ctrl = New Global.System.Web.UI.WebControls.ImageButton

        __ctrl.TemplateControl = Me
        ' ApplyStyleSheetSkin runs before the ID, style and CSS class are assigned, so those
        ' explicit values override anything the theme skin supplies.
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "imgSave"
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("Style", "margin-top: 1px; margin-left: 15%; height: 15px;")
        __ctrl.CssClass = "NewButton"
        ' "../" is resolved relative to the page's own folder, not the application root.
        __ctrl.ImageUrl = "../img/checkmark.png"
        __ctrl.ToolTip = "Add Row"
        __ctrl.CommandName = "AddRow"
        Return __ctrl
    End Function

    ''' <summary>
    ''' This empty hidden field carries the same ID as the per-row hidRemoved field in the data
    ''' rows. It is found within this container, not theirs.
    ''' </summary>
    Private Function __BuildControl__control67() As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl.TemplateControl = Me
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hidRemoved"
        Return __ctrl
    End Function

    ''' <summary>
    ''' HidSaved begins with a capital H; lookups by ID must match that exact spelling.
    ''' </summary>
    Private Function __BuildControl__control68() As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl.TemplateControl = Me
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "HidSaved"
        Return __ctrl
    End Function

    ''' <summary>
    ''' The clear button sends CommandName "ClearTxt" through the same command-bubbling path as the
    ''' save button.
    ''' </summary>
    Private Function __BuildControl__control69() As Global.System.Web.UI.WebControls.ImageButton
        Dim __ctrl As Global.System.Web.UI.WebControls.ImageButton
        __ctrl = New Global.System.Web.UI.WebControls.ImageButton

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

    ''' <summary>
    ''' hidSlno is the last control in the row's final cell and starts empty.
    ''' </summary>
    Private Function __BuildControl__control70() As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl.TemplateControl = Me
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hidSlno"
        Return __ctrl
    End Function

    ''' <summary>
    ''' Fills the container passed in with one entry row. Static markup chunks and controls are
    ''' interleaved in document order. Each AddParsedSubObject appends a child, and children render
    ''' in the order they were added. Moving a call therefore moves its input into a different table
    ''' cell.
    ''' </summary>
    Private Sub __BuildControl__control55(ByVal __ctrl As System.Web.UI.Control)
        Dim __parser As System.Web.UI.IParserAccessor = __ctrl

        ' The opening markup comes from the page's stored resource block instead of a string
        ' literal. The first two arguments give the block's offset and length, and True marks it
        ' as ASCII-only.
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(51704, 3000, True))
        Dim __ctrl56 As System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl56 = Me.__BuildControl__control56()
        __parser.AddParsedSubObject(__ctrl56)
        ' This literal closes the current cell and opens the next left-aligned, non-wrapping cell,
        ' whose width is 8%.
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                        </td>" & vbCrLf & "                                                        <td width=""8%"" align=""left"" nowrap="""" class=""TableData2 FS11"">" & vbCrLf & "                                                            "))
        Dim __ctrl57 As System.Web.UI.HtmlControls.HtmlInputText
        __ctrl57 = Me.__BuildControl__control57()
        __parser.AddParsedSubObject(__ctrl57)
        ' This literal is only whitespace, placed between the visible text box and its hidden
        ' companion inside the same cell.
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                            "))
        Dim __ctrl58 As System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl58 = Me.__BuildControl__control58()
        __parser.AddParsedSubObject(__ctrl58)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                        </td>" & vbCrLf & "                                                        <td width=""8%"" align=""left"" nowrap="""" class=""TableData2 FS11"">" & vbCrLf & "                                                            "))
        Dim __ctrl59 As System.Web.UI.HtmlControls.HtmlInputText
        __ctrl59 = Me.__BuildControl__control59()
        __parser.AddParsedSubObject(__ctrl59)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                            "))
        Dim __ctrl60 As System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl60 = Me.__BuildControl__control60()
        __parser.AddParsedSubObject(__ctrl60)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                        </td>" & vbCrLf & "                                                        <td width=""8%"" align=""left"" nowrap=""nowrap"" class=""TableData2 FS11"">" & vbCrLf & "                                                            "))
        Dim __ctrl61 As System.Web.UI.HtmlControls.HtmlInputText
        __ctrl61 = Me.__BuildControl__control61()
        __parser.AddParsedSubObject(__ctrl61)
        ' From here on, the cells for blood tubings, FBV and volume percentage are right-aligned
        ' to suit their numeric input.
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                        </td>" & vbCrLf & "                                                        <td width=""8%"" align=""right"" nowrap=""nowrap"" class=""TableData2 FS11"">" & vbCrLf & "                                                            "))
        Dim __ctrl62 As System.Web.UI.HtmlControls.HtmlInputText
        __ctrl62 = Me.__BuildControl__control62()
        __parser.AddParsedSubObject(__ctrl62)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                        </td>" & vbCrLf & "                                                        <td width=""8%"" align=""right"" nowrap=""nowrap"" class=""TableData2 FS11"">" & vbCrLf & "                                                            "))
        Dim __ctrl63 As System.Web.UI.HtmlControls.HtmlInputText
        __ctrl63 = Me.__BuildControl__control63()
        __parser.AddParsedSubObject(__ctrl63)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                        </td>" & vbCrLf & "                                                        <td width=""8%"" align=""right"" nowrap=""nowrap"" class=""TableData2 FS11"">" & vbCrLf & "                                                            "))
        Dim __ctrl64 As System.Web.UI.HtmlControls.HtmlInputText
        __ctrl64 = Me.__BuildControl__control64()
        __parser.AddParsedSubObject(__ctrl64)
        ' A second stored markup block, found by offset and length, separates the
        ' volume-percentage box from the date box.
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(54704, 444, True))
        Dim __ctrl65 As System.Web.UI.HtmlControls.HtmlInputText
        __ctrl65 = Me.__BuildControl__control65()
        __parser.AddParsedSubObject(__ctrl65)
        ' The last cell is centered and holds the two buttons and the remaining hidden fields.
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                        </td>" & vbCrLf & "                                                        <td width=""8%"" align=""center"" nowrap=""nowrap"" class=""TableData FS11"">" & vbCrLf & "                                                            "))
        Dim __ctrl66 As System.Web.UI.WebControls.ImageButton
        __ctrl66 = Me.__BuildControl__control66()
        __parser.AddParsedSubObject(__ctrl66)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                            "))
        Dim __ctrl67 As System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl67 = Me.__BuildControl__control67()
        __parser.AddParsedSubObject(__ctrl67)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                            "))
        Dim __ctrl68 As System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl68 = Me.__BuildControl__control68()
        __parser.AddParsedSubObject(__ctrl68)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                            "))
        Dim __ctrl69 As System.Web.UI.WebControls.ImageButton
        __ctrl69 = Me.__BuildControl__control69()
        __parser.AddParsedSubObject(__ctrl69)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                            "))
        Dim __ctrl70 As System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl70 = Me.__BuildControl__control70()
        __parser.AddParsedSubObject(__ctrl70)
        ' The final literal closes the last cell and the table row. The container therefore ends
        ' the row that the opening block began.
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                        </td>" & vbCrLf & "                                                    </tr>" & vbCrLf & "                                        "))
    End Sub

End Class
End Namespace

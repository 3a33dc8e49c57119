Option Explicit On

Imports System.Globalization
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
Partial Public Class dialysis_postdialysisassessment_aspx
    Inherits Global.Dialysis_PostDialysisAssessment

    ''' <summary>
    ''' Creates the hidden button and stores it in the btnRpeaterFill field, so page code can reach
    ''' the same instance that is placed in the update panel's content.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlbtnRpeaterFill() As HtmlInputButton
        Dim ctrl As HtmlInputButton = New HtmlInputButton()
        btnRpeaterFill = ctrl
        ctrl.TemplateControl = Me
        ' The "button" type keeps the element from submitting the form by itself. No server click
        ' handler is attached here, so any postback it causes has to come from other code.
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "button")
        ctrl.ID = "btnRpeaterFill"
        ' The button is rendered inline but hidden with display: none, so it exists in the page
        ' without being seen.
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "display: none")
        Return ctrl
    End Function

    ''' <summary>
    ''' Fills the repeater's header template with one resource-based literal. The header holds no
    ''' server controls and no binding handlers, so it renders the same markup whatever the data.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control14(ByVal __ctrl As Control)
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(48678, 2059, True))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control19() As DataBoundLiteralControl
        ' Two static strings and one data-bound slot render in the order static 0, bound value,
        ' static 1. The value set in __DataBind__control19 therefore sits between the two
        ' whitespace runs.
        Dim ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
        ctrl.SetStaticString(0, vbCrLf & "                                                            ")
        ctrl.SetStaticString(1, vbCrLf & "                                                        ")
        AddHandler ctrl.DataBinding, AddressOf __DataBind__control19
        Return ctrl
    End Function

    ''' <summary>
    ''' Runs during DataBind for each repeater item and writes the one-based row number into the
    ''' cell.
    ''' </summary>
    Public Sub __DataBind__control19(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        ' BindingContainer is the RepeaterItem because the literal is built inside the item
        ' template. The cast would fail if this literal were moved outside a repeater item.
        container = CType(target.BindingContainer, RepeaterItem)
        ' ItemIndex is zero-based, so adding 1 turns it into a display number. For example, the
        ' third item has ItemIndex 2 and shows "3". The number comes from the item's position in
        ' the bound data, not from any column.
        target.SetDataBoundString(0, Convert.ToString(container.ItemIndex + 1, CultureInfo.CurrentCulture))
    End Sub

    ''' <summary>
    ''' Builds the first cell of each item row, which is centered, does not wrap, and holds the row
    ''' number.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control18() As HtmlTableCell
        Dim ctrl As HtmlTableCell = New HtmlTableCell("td")
        ctrl.Align = "center"
        ctrl.NoWrap = True
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "TableHead")
        Dim literal As DataBoundLiteralControl = __BuildControl__control19()
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(literal)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control21() As DataBoundLiteralControl
        Dim ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
        ctrl.SetStaticString(0, vbCrLf & "                                                            ")
        ctrl.SetStaticString(1, vbCrLf & "                                                        ")
        AddHandler ctrl.DataBinding, AddressOf __DataBind__control21
        Return ctrl
    End Function

    ''' <summary>
    ''' Writes the ITC_DESC column of the current data item into the description cell.
    ''' </summary>
    Public Sub __DataBind__control21(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        container = CType(target.BindingContainer, RepeaterItem)
        ' HtmlEncode turns markup characters in the description into text before they reach the
        ' page. The value is converted to a string first and then formatted with the current
        ' culture.
        target.SetDataBoundString(0, HttpUtility.HtmlEncode(Convert.ToString(container.DataItem("ITC_DESC").ToString(), CultureInfo.CurrentCulture)))
    End Sub

    ''' <summary>
    ''' Builds the left-aligned description cell. It sets an empty style attribute and a class that
    ''' has a trailing space.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control20() As HtmlTableCell
        Dim ctrl As HtmlTableCell = New HtmlTableCell("td")
        ctrl.Align = "left"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "")
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "TableHead ")
        Dim literal As DataBoundLiteralControl = __BuildControl__control21()
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(literal)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control23() As DataBoundLiteralControl
        Dim ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
        ctrl.SetStaticString(0, vbCrLf & "                                                            ")
        ctrl.SetStaticString(1, vbCrLf & "                                                        ")
        AddHandler ctrl.DataBinding, AddressOf __DataBind__control23
        Return ctrl
    End Function

    ''' <summary>
    ''' Writes the DMC_REMARKS column into the remarks cell, HTML-encoded in the same way as the
    ''' description.
    ''' </summary>
    Public Sub __DataBind__control23(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        container = CType(target.BindingContainer, RepeaterItem)
        target.SetDataBoundString(0, HttpUtility.HtmlEncode(Convert.ToString(container.DataItem("DMC_REMARKS"), CultureInfo.CurrentCulture)))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control22() As HtmlTableCell
        Dim ctrl As HtmlTableCell = New HtmlTableCell("td")
        ctrl.Align = "left"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "TableHead ")
        Dim literal As DataBoundLiteralControl = __BuildControl__control23()
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(literal)
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the per-row "given" checkbox. Its ID is the same in every row, and the RepeaterItem
    ''' naming container makes each rendered client ID unique.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control25() As CheckBox
        Dim ctrl As CheckBox = New CheckBox()
        ' Applies the theme skin first, so the attributes and ID set afterwards are added on top
        ' of the skin.
        ctrl.ApplyStyleSheetSkin(Me)
        ' The footer's HtmlInputCheckBox shares the chkGivenItem class, so a class-based client
        ' selector matches the row checkboxes and the footer one.
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "chkGivenItem")
        ctrl.ID = "ChkGiven"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control25
        Return ctrl
    End Function

    ''' <summary>
    ''' Shows the checkbox only for rows not yet marked given. This is the opposite of the time
    ''' label's rule in __DataBinding__control29.
    ''' </summary>
    Public Sub __DataBinding__control25(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As CheckBox = CType(sender, CheckBox)
        container = CType(target.BindingContainer, RepeaterItem)
        ' IIf returns the string "True" or "False", and CBool converts it to the Boolean. For
        ' example, DMC_MEDGIVEN "N" gives "True", so the checkbox is visible. "Y" or any other
        ' value hides it.
        target.Visible = CBool(IIf(container.DataItem("DMC_MEDGIVEN") = "N", "True", "False"))
    End Sub

    ''' <summary>
    ''' Builds a per-row text input with class txtTime that is hidden by inline style. It has no
    ''' binding handler, so it starts empty in every row.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control26() As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtDate"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "txtTime")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "display: none;")
        Return ctrl
    End Function

    ''' <summary>
    ''' Per-row hidden field that starts as "F" each time an item is instantiated. On postback the
    ''' posted form value is loaded into it instead.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control27() As HiddenField
        Dim ctrl As HiddenField = New HiddenField()
        ctrl.ID = "hidChkedTrue"
        ctrl.Value = "F"
        Return ctrl
    End Function

    ''' <summary>
    ''' Per-row hidden field that carries the row's DMN_SLNO, so a postback can tell which data row
    ''' each item came from.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control28() As HiddenField
        Dim ctrl As HiddenField = New HiddenField()
        ctrl.ID = "hidSlno"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control28
        Return ctrl
    End Function

    Public Sub __DataBinding__control28(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HiddenField = CType(sender, HiddenField)
        container = CType(target.BindingContainer, RepeaterItem)
        ' DMN_SLNO must be convertible by CLng. The resulting whole number is formatted with the
        ' current culture and stored as the field's value.
        target.Value = Convert.ToString(CLng(container.DataItem("DMN_SLNO")), CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Builds the label that shows when the medication was given. Its only parsed content is a
    ''' "&gt;" literal, and its Text is assigned during binding.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control29() As Label
        Dim ctrl As Label = New Label()
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "lblGvTime"
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(">"))
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control29
        Return ctrl
    End Function

    ''' <summary>
    ''' Fills the given-time label and decides whether it is visible, using two columns of the
    ''' current data item.
    ''' </summary>
    Public Sub __DataBinding__control29(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As Label = CType(sender, Label)
        container = CType(target.BindingContainer, RepeaterItem)
        ' A DBNull time becomes an empty string before conversion and encoding, so rows without a
        ' recorded time show a blank label. IIf evaluates both branches, which is harmless here
        ' because neither branch has side effects.
        target.Text = HttpUtility.HtmlEncode(Convert.ToString(IIf(IsDBNull(container.DataItem("DMD_MEDGIVENTIME")), "", container.DataItem("DMD_MEDGIVENTIME")), CultureInfo.CurrentCulture))
        ' Visible only when DMC_MEDGIVEN is exactly "Y". Because the checkbox needs "N", each row
        ' shows at most one of the two controls, and a row with any other value shows neither.
        target.Visible = CBool(IIf(container.DataItem("DMC_MEDGIVEN") = "Y", "True", "False"))
    End Sub

    ''' <summary>
    ''' Builds the "given" cell. It holds, in order, the checkbox, the hidden date input, the two
    ''' hidden fields and the time label, each separated by whitespace literals.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control24() As HtmlTableCell
        Dim ctrl As HtmlTableCell = New HtmlTableCell("td")
        ctrl.Align = "center"
        ctrl.NoWrap = True
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "TableHead ")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "margin-left: 8px;")
        ' These locals only hold each child between its build call and its insertion. The
        ' insertion order below is the order the children render in.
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
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control31() As DataBoundLiteralControl
        Dim ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
        ctrl.SetStaticString(0, vbCrLf & "                                                            ")
        ctrl.SetStaticString(1, vbCrLf & "                                                        ")
        AddHandler ctrl.DataBinding, AddressOf __DataBind__control31
        Return ctrl
    End Function

    ''' <summary>
    ''' Writes the User column of the current data item into its cell, HTML-encoded.
    ''' </summary>
    Public Sub __DataBind__control31(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        container = CType(target.BindingContainer, RepeaterItem)
        target.SetDataBoundString(0, HttpUtility.HtmlEncode(Convert.ToString(container.DataItem("User"), CultureInfo.CurrentCulture)))
    End Sub

    '''<summary>
    '''__BuildControl__control30 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control30() As Global.System.Web.UI.HtmlControls.HtmlTableCell
        ' Builds the left-aligned, non-wrapping cell that shows the user value bound in
        ' __DataBind__control31.
        Dim ctrl1 As Global.System.Web.UI.HtmlControls.HtmlTableCell
        ctrl1 = New Global.System.Web.UI.HtmlControls.HtmlTableCell("td")
        ctrl1.Align = "left"
        ctrl1.NoWrap = true
        CType(ctrl1,Global.System.Web.UI.IAttributeAccessor).SetAttribute("class", "TableHead ")
        Dim ctrl2 As Global.System.Web.UI.DataBoundLiteralControl
        ctrl2 = Me.__BuildControl__control31
        Dim parser As Global.System.Web.UI.IParserAccessor = ctrl1
        parser.AddParsedSubObject(ctrl2)
        Return ctrl1
    End Function

    '''<summary>
    '''__BuildControl__control33 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control33() As Global.System.Web.UI.WebControls.ImageButton
        ' Builds the per-row delete image button. Its command name is read when the click raises
        ' the repeater's ItemCommand event.
        Dim ctrl1 As Global.System.Web.UI.WebControls.ImageButton
        ctrl1 = New Global.System.Web.UI.WebControls.ImageButton
        ctrl1.ApplyStyleSheetSkin(Me)
        ctrl1.ID = "DietListingimgDelete"
        CType(ctrl1,Global.System.Web.UI.IAttributeAccessor).SetAttribute("title", "Clear")
        CType(ctrl1,Global.System.Web.UI.IAttributeAccessor).SetAttribute("Style", "padding: 0px; cursor: pointer;")
        ctrl1.CssClass = "NewButton close"
        ctrl1.ImageUrl = "../Img/Clear.png"
        ctrl1.ToolTip = "Delete Row"
        ' The repeater bubbles this button's click as an ItemCommand. A handler can tell it apart
        ' from the footer's "AddRow" button by this CommandName.
        ctrl1.CommandName = "Deleterow"
        AddHandler ctrl1.DataBinding, AddressOf Me.__DataBinding__control33
        Return ctrl1
    End Function

    ''' <summary>
    ''' Tags the delete button with the row's serial number, so the click identifies which data row
    ''' to remove.
    ''' </summary>
    Public Sub __DataBinding__control33(ByVal sender As Object, ByVal e As Global.System.EventArgs)
        Dim target As Global.System.Web.UI.WebControls.ImageButton
        target = CType(sender,Global.System.Web.UI.WebControls.ImageButton)
        Dim Container As Global.System.Web.UI.WebControls.RepeaterItem
        Container = CType(target.BindingContainer,Global.System.Web.UI.WebControls.RepeaterItem)
        ' The data-slno attribute exposes the same serial number to client script that
        ' CommandArgument gives to the server.
        CType(target,Global.System.Web.UI.IAttributeAccessor).SetAttribute("data-slno", Global.System.Convert.ToString(Container.DataItem("DMN_SLNO"),Global.System.Globalization.CultureInfo.CurrentCulture))
        ' CommandArgument is set only during DataBind. It reaches the ItemCommand handler on
        ' postback only if the repeater's control state is kept between requests.
        target.CommandArgument = Global.System.Convert.ToString(Container.DataItem("DMN_SLNO"),Global.System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control32 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control32() As Global.System.Web.UI.HtmlControls.HtmlTableCell
        ' Builds the cell that wraps the delete button, with a whitespace literal on each side.
        Dim ctrl1 As Global.System.Web.UI.HtmlControls.HtmlTableCell
        ctrl1 = New Global.System.Web.UI.HtmlControls.HtmlTableCell("td")
        ctrl1.Align = "left"
        ctrl1.NoWrap = true
        CType(ctrl1,Global.System.Web.UI.IAttributeAccessor).SetAttribute("class", "TableHead ")
        Dim ctrl2 As Global.System.Web.UI.WebControls.ImageButton
        Dim parser As Global.System.Web.UI.IParserAccessor = ctrl1
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                                            "))
        ctrl2 = Me.__BuildControl__control33
        parser.AddParsedSubObject(ctrl2)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                                        "))
        Return ctrl1
    End Function

    '''<summary>
    '''__BuildControl__control35 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control35() As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        ' Builds a per-row hidden input that repeats the medication description, so the name is
        ' posted back with the form even though the visible cell is plain text.
        Dim ctrl1 As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl1 = New Global.System.Web.UI.HtmlControls.HtmlInputHidden
        CType(ctrl1,Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl1.ID = "hdnMediName"
        AddHandler ctrl1.DataBinding, AddressOf Me.__DataBinding__control35
        Return ctrl1
    End Function

    Public Sub __DataBinding__control35(ByVal sender As Object, ByVal e As Global.System.EventArgs)
        Dim target As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        target = CType(sender,Global.System.Web.UI.HtmlControls.HtmlInputHidden)
        Dim Container As Global.System.Web.UI.WebControls.RepeaterItem
        Container = CType(target.BindingContainer,Global.System.Web.UI.WebControls.RepeaterItem)
        ' Stores ITC_DESC converted with the current culture. Unlike the visible cell, no
        ' HtmlEncode is applied before assigning the value.
        target.Value = Global.System.Convert.ToString(Container.DataItem("ITC_DESC"),Global.System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control34 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control34() As Global.System.Web.UI.HtmlControls.HtmlTableCell
        ' Builds the last cell of the row. It has no alignment or class and contains only the
        ' hidden description input.
        Dim ctrl1 As Global.System.Web.UI.HtmlControls.HtmlTableCell
        ctrl1 = New Global.System.Web.UI.HtmlControls.HtmlTableCell("td")
        Dim ctrl2 As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim parser As Global.System.Web.UI.IParserAccessor = ctrl1
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                                            "))
        ctrl2 = Me.__BuildControl__control35
        parser.AddParsedSubObject(ctrl2)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                                        "))
        Return ctrl1
    End Function

    ''' <summary>
    ''' Adds the seven cells in column order: number, description, remarks, given, user, delete,
    ''' hidden name. Reordering these calls reorders the rendered columns.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control17(ByVal __ctrl As Global.System.Web.UI.HtmlControls.HtmlTableCellCollection)
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlTableCell
        ctrl = Me.__BuildControl__control18
        __ctrl.Add(ctrl)
        Dim ctrl1 As Global.System.Web.UI.HtmlControls.HtmlTableCell
        ctrl1 = Me.__BuildControl__control20
        __ctrl.Add(ctrl1)
        Dim ctrl2 As Global.System.Web.UI.HtmlControls.HtmlTableCell
        ctrl2 = Me.__BuildControl__control22
        __ctrl.Add(ctrl2)
        Dim ctrl3 As Global.System.Web.UI.HtmlControls.HtmlTableCell
        ctrl3 = Me.__BuildControl__control24
        __ctrl.Add(ctrl3)
        Dim ctrl4 As Global.System.Web.UI.HtmlControls.HtmlTableCell
        ctrl4 = Me.__BuildControl__control30
        __ctrl.Add(ctrl4)
        Dim ctrl5 As Global.System.Web.UI.HtmlControls.HtmlTableCell
        ctrl5 = Me.__BuildControl__control32
        __ctrl.Add(ctrl5)
        Dim ctrl6 As Global.System.Web.UI.HtmlControls.HtmlTableCell
        ctrl6 = Me.__BuildControl__control34
        __ctrl.Add(ctrl6)
    End Sub

    '''<summary>
    '''__BuildControl__control16 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control16() As Global.System.Web.UI.HtmlControls.HtmlTableRow
        ' Builds the single table row of each repeater item. Every item reuses the ID "trvital",
        ' which stays unique per item because of the RepeaterItem naming container.
        Dim ctrl1 As Global.System.Web.UI.HtmlControls.HtmlTableRow
        ctrl1 = New Global.System.Web.UI.HtmlControls.HtmlTableRow
        ctrl1.TemplateControl = Me
        ctrl1.ID = "trvital"
        ' HtmlTableRow accepts only HtmlTableCell children, so the cells go straight into its
        ' Cells collection instead of through AddParsedSubObject.
        Me.__BuildControl__control17(ctrl1.Cells)
        Return ctrl1
    End Function

    ''' <summary>
    ''' Item template body. CompiledTemplateBuilder calls it once per data item, so each row gets
    ''' freshly built controls and binding handlers.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control15(ByVal __ctrl As Global.System.Web.UI.Control)
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlTableRow
        Dim parser As Global.System.Web.UI.IParserAccessor = __ctrl
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                                    "))
        ctrl = Me.__BuildControl__control16
        parser.AddParsedSubObject(ctrl)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                                "))
    End Sub

    '''<summary>
    '''__BuildControl__control37 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control37() As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        ' Footer hidden input whose initial value is empty each time the footer is instantiated. A
        ' posted value replaces it on postback.
        Dim ctrl1 As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl1 = New Global.System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl1.TemplateControl = Me
        CType(ctrl1,Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl1.ID = "hidFootItemSlno"
        ctrl1.Value = ""
        Return ctrl1
    End Function

    '''<summary>
    '''__BuildControl__control38 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control38() As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl1 As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl1 = New Global.System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl1.TemplateControl = Me
        CType(ctrl1,Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl1.ID = "hidFooterSerialNo"
        ' This footer field starts as the literal "NIL" rather than empty.
        ctrl1.Value = "NIL"
        Return ctrl1
    End Function

    '''<summary>
    '''__BuildControl__control39 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control39() As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl1 As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl1 = New Global.System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl1.TemplateControl = Me
        CType(ctrl1,Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl1.ID = "hidFooterItemCancel"
        ' This footer field starts as "I".
        ctrl1.Value = "I"
        Return ctrl1
    End Function

    '''<summary>
    '''__BuildControl__control40 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control40() As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl1 As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl1 = New Global.System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl1.TemplateControl = Me
        CType(ctrl1,Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl1.ID = "hidFooterDietOrder"
        ctrl1.Value = ""
        Return ctrl1
    End Function

    '''<summary>
    '''__BuildControl__control41 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control41() As Global.System.Web.UI.HtmlControls.HtmlInputText
        ' Footer text input for entering a medication description, set to 75% of its cell's width.
        Dim ctrl1 As Global.System.Web.UI.HtmlControls.HtmlInputText
        ctrl1 = New Global.System.Web.UI.HtmlControls.HtmlInputText
        ctrl1.TemplateControl = Me
        CType(ctrl1,Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        ctrl1.ID = "txtMedDesc"
        CType(ctrl1,Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 75%")
        Return ctrl1
    End Function

    '''<summary>
    '''__BuildControl__control42 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control42() As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        ' Hidden companion to the footer description input. It starts with no value attribute.
        Dim ctrl1 As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl1 = New Global.System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl1.TemplateControl = Me
        CType(ctrl1,Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl1.ID = "hidFooterMedDesc"
        Return ctrl1
    End Function

    '''<summary>
    '''__BuildControl__control43 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control43() As Global.System.Web.UI.WebControls.Label
        ' Footer label with no initial text, paired with the hidden hidFooterMedCode input.
        Dim ctrl1 As Global.System.Web.UI.WebControls.Label
        ctrl1 = New Global.System.Web.UI.WebControls.Label
        ctrl1.TemplateControl = Me
        ctrl1.ApplyStyleSheetSkin(Me)
        ctrl1.ID = "lblMedCode"
        Return ctrl1
    End Function

    '''<summary>
    '''__BuildControl__control44 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control44() As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl1 As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl1 = New Global.System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl1.TemplateControl = Me
        CType(ctrl1,Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl1.ID = "hidFooterMedCode"
        Return ctrl1
    End Function

    '''<summary>
    '''__BuildControl__control45 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control45() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl1 As Global.System.Web.UI.HtmlControls.HtmlInputText
        ctrl1 = New Global.System.Web.UI.HtmlControls.HtmlInputText
        ctrl1.TemplateControl = Me
        CType(ctrl1,Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        ctrl1.ID = "txtRemarks"
        CType(ctrl1,Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 80%")
        Return ctrl1
    End Function

    '''<summary>
    '''__BuildControl__control46 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control46() As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl1 As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl1 = New Global.System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl1.TemplateControl = Me
        CType(ctrl1,Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl1.ID = "hidfooterRemarks"
        Return ctrl1
    End Function

    '''<summary>
    '''__BuildControl__control47 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control47() As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        ' The footer uses a plain HTML checkbox rather than the CheckBox web control used in the
        ' rows. It has no binding handler, so it is not shown or hidden by data.
        Dim ctrl1 As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        ctrl1 = New Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        ctrl1.TemplateControl = Me
        CType(ctrl1,Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "checkbox")
        CType(ctrl1,Global.System.Web.UI.IAttributeAccessor).SetAttribute("class", "chkGivenItem")
        CType(ctrl1,Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "margin-left: 8px;")
        ctrl1.ID = "ChkGivenFooter"
        Return ctrl1
    End Function

    '''<summary>
    '''__BuildControl__control48 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control48() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl1 As Global.System.Web.UI.HtmlControls.HtmlInputText
        ctrl1 = New Global.System.Web.UI.HtmlControls.HtmlInputText
        ctrl1.TemplateControl = Me
        CType(ctrl1,Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        CType(ctrl1,Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "display: none; margin-left: 8px; margin-bottom: 3px")
        ' The row template also uses the ID "txtDate". The footer is its own RepeaterItem naming
        ' container, so the two IDs do not collide.
        ctrl1.ID = "txtDate"
        Return ctrl1
    End Function

    '''<summary>
    '''__BuildControl__control49 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control49() As Global.System.Web.UI.WebControls.ImageButton
        ' Builds the footer's add button. It has no CommandArgument, so an ItemCommand handler
        ' recognises it only by the CommandName "AddRow".
        Dim ctrl1 As Global.System.Web.UI.WebControls.ImageButton
        ctrl1 = New Global.System.Web.UI.WebControls.ImageButton
        ctrl1.TemplateControl = Me
        ctrl1.ApplyStyleSheetSkin(Me)
        ctrl1.ImageUrl = "../img/checkmark.png"
        CType(ctrl1,Global.System.Web.UI.IAttributeAccessor).SetAttribute("Style", "padding: 0px; margin-top: 0px; margin-left: -25px;")
        ctrl1.CommandName = "AddRow"
        ctrl1.CssClass = "NewButton"
        ctrl1.ID = "DietListingImagebtnAdd"
        ctrl1.ToolTip = "Add Item"
        Return ctrl1
    End Function

    ''' <summary>
    ''' Footer template. It mixes resource-based literals, raw &lt;/td&gt;&lt;td&gt; text and server
    ''' controls, so the cell boundaries come from the literal strings, not from HtmlTableCell
    ''' objects.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control36(ByVal __ctrl As Global.System.Web.UI.Control)
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl1 As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl2 As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl3 As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl4 As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl5 As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl6 As Global.System.Web.UI.WebControls.Label
        Dim ctrl7 As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl8 As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl9 As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl10 As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim ctrl11 As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl12 As Global.System.Web.UI.WebControls.ImageButton
        Dim parser As Global.System.Web.UI.IParserAccessor = __ctrl
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(50737, 314, true))
        ctrl = Me.__BuildControl__control37
        parser.AddParsedSubObject(ctrl)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                                                "))
        ctrl1 = Me.__BuildControl__control38
        parser.AddParsedSubObject(ctrl1)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                                                "))
        ctrl2 = Me.__BuildControl__control39
        parser.AddParsedSubObject(ctrl2)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                                                "))
        ctrl3 = Me.__BuildControl__control40
        parser.AddParsedSubObject(ctrl3)
        ' This literal closes one cell and opens the next, so the four hidden inputs above share a
        ' cell and the description controls start a new one.
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                                            </td>" & vbCrLf & "                                                            <td>" & vbCrLf & "                                                                "))
        ctrl4 = Me.__BuildControl__control41
        parser.AddParsedSubObject(ctrl4)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                                                "))
        ctrl5 = Me.__BuildControl__control42
        parser.AddParsedSubObject(ctrl5)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                                                "))
        ctrl6 = Me.__BuildControl__control43
        parser.AddParsedSubObject(ctrl6)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                                                "))
        ctrl7 = Me.__BuildControl__control44
        parser.AddParsedSubObject(ctrl7)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                                            </td>" & vbCrLf & "                                                            <td>" & vbCrLf & "                                                                "))
        ctrl8 = Me.__BuildControl__control45
        parser.AddParsedSubObject(ctrl8)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                                                "))
        ctrl9 = Me.__BuildControl__control46
        parser.AddParsedSubObject(ctrl9)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                                            </td>" & vbCrLf & "                                                            <td>" & vbCrLf & "                                                                "))
        ctrl10 = Me.__BuildControl__control47
        parser.AddParsedSubObject(ctrl10)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                                                "))
        ctrl11 = Me.__BuildControl__control48
        parser.AddParsedSubObject(ctrl11)
        ' Static markup taken from the page's resources goes between the footer date input and the
        ' add button.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(51051, 352, true))
        ctrl12 = Me.__BuildControl__control49
        parser.AddParsedSubObject(ctrl12)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(51403, 301, true))
    End Sub

    '''<summary>
    '''__BuildControlRepMedication control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlRepMedication() As Global.System.Web.UI.WebControls.Repeater
        ' Creates the medication repeater and stores it in the RepMedication field, so page code
        ' binds and reads the same instance that is in the control tree.
        Dim ctrl1 As Global.System.Web.UI.WebControls.Repeater
        ctrl1 = New Global.System.Web.UI.WebControls.Repeater
        Me.RepMedication = ctrl1
        ctrl1.TemplateControl = Me
        ' Each CompiledTemplateBuilder runs its method each time the template is instantiated. The
        ' header runs once, the item template once per data item, and the footer once.
        ctrl1.HeaderTemplate = New Global.System.Web.UI.CompiledTemplateBuilder(AddressOf Me.__BuildControl__control14)
        ctrl1.ItemTemplate = New Global.System.Web.UI.CompiledTemplateBuilder(AddressOf Me.__BuildControl__control15)
        ' The footer is instantiated even when the data source is empty, so the add controls are
        ' available with no rows bound.
        ctrl1.FooterTemplate = New Global.System.Web.UI.CompiledTemplateBuilder(AddressOf Me.__BuildControl__control36)
        ctrl1.ID = "RepMedication"
        Return ctrl1
    End Function

    ''' <summary>
    ''' Content of the update panel: the hidden button followed by the repeater. Both sit inside the
    ''' panel's content template.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control13(ByVal __ctrl As Global.System.Web.UI.Control)
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputButton
        Dim ctrl1 As Global.System.Web.UI.WebControls.Repeater
        Dim parser As Global.System.Web.UI.IParserAccessor = __ctrl
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            "))
        ctrl = Me.__BuildControlbtnRpeaterFill
        parser.AddParsedSubObject(ctrl)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            "))
        ctrl1 = Me.__BuildControlRepMedication
        parser.AddParsedSubObject(ctrl1)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                        "))
    End Sub

    '''<summary>
    '''__BuildControlupdRepeater control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlupdRepeater() As Global.System.Web.UI.UpdatePanel
        ' Creates the UpdatePanel and stores it in the updRepeater field. An asynchronous postback
        ' started inside it refreshes only this region, including the repeater.
        Dim ctrl1 As Global.System.Web.UI.UpdatePanel
        ctrl1 = New Global.System.Web.UI.UpdatePanel
        Me.updRepeater = ctrl1
        ctrl1.TemplateControl = Me
        ' The content is built through a template method, so the button and repeater are created
        ' when the panel instantiates its content template rather than here.
        ctrl1.ContentTemplate = New Global.System.Web.UI.CompiledTemplateBuilder(AddressOf Me.__BuildControl__control13)
        ctrl1.ID = "updRepeater"
        ' The style is applied only if the panel accepts attributes through IAttributeAccessor. It
        ' lets the panel scroll horizontally and sets a fixed relative height.
        If TypeOf ctrl1 Is Global.System.Web.UI.IAttributeAccessor Then CType(ctrl1,Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "overflow-x: auto; height: 20%;")
        Return ctrl1
    End Function
End Class
End Namespace

Namespace ASP
Partial Public Class dialysis_postdialysisassessment_aspx
    Inherits Global.Dialysis_PostDialysisAssessment

    Private Function __BuildControl__control75() As Global.System.Web.UI.DataBoundLiteralControl
        ' The control holds two static strings and one bound slot. It renders static 0, then bound
        ' 0, then static 1, so the value appears between two runs of line break and indent.
        Dim __ctrl As New System.Web.UI.DataBoundLiteralControl(2, 1)
        __ctrl.SetStaticString(0, vbCrLf & "                                                    ")
        __ctrl.SetStaticString(1, vbCrLf & "                                                    ")

        ' Each repeated row builds its own literal and attaches its own handler, so every row is
        ' bound separately with its own RepeaterItem.
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control75

        Return __ctrl
    End Function

    ''' <summary>
    ''' The row number comes from the item's position, not from any data column. ItemIndex is
    ''' zero-based, so the first row shows "1" and the row with ItemIndex 4 shows "5". Numbering
    ''' restarts at 1 on every bind.
    ''' </summary>
    Public Sub __DataBind__control75(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim __ctrl As System.Web.UI.DataBoundLiteralControl = CType(sender, System.Web.UI.DataBoundLiteralControl)
        ' The cast assumes this literal sits directly inside a RepeaterItem. Any other binding
        ' container makes it throw InvalidCastException.
        Dim container As System.Web.UI.WebControls.RepeaterItem = CType(__ctrl.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        ' SetDataBoundString fills slot 0, the only bound slot created with the literal. Any other
        ' index is outside its range.
        __ctrl.SetDataBoundString(0, System.Convert.ToString(container.ItemIndex + 1, System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    ''' <summary>
    ''' This hidden input holds the row's DU_SLNO value. Its value is set only when the row is data
    ''' bound.
    ''' </summary>
    Private Function __BuildControl__control76() As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden

        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hidSerialNo"

        ' The handler runs when DataBind reaches this row, and the value then posts back with the
        ' form. A postback that does not rebind keeps whatever value the browser sent.
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control76
        Return __ctrl
    End Function

    Public Sub __DataBinding__control76(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Dim container As System.Web.UI.WebControls.RepeaterItem = CType(__ctrl.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        ' A DBNull DU_SLNO becomes "", while a value of 37 becomes "37". IIf evaluates both
        ' branches, so DataItem is read twice. The late-bound lookup needs the bound row to expose
        ' a column with this name, or the call fails at run time.
        __ctrl.Value = System.Convert.ToString(IIf(IsDBNull(container.DataItem("DU_SLNO")), "", container.DataItem("DU_SLNO")), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' This second hidden input in the first cell holds Slno. The edit and delete buttons take
    ''' their CommandArgument from the same column, so the field and the buttons name the row by the
    ''' same value.
    ''' </summary>
    Private Function __BuildControl__control77() As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden

        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ' hidSlno is repeated in every row. Each RepeaterItem is its own naming container, so
        ' FindControl("hidSlno") on an item returns that row's field, and the rendered client IDs
        ' differ from row to row.
        __ctrl.ID = "hidSlno"

        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control77
        Return __ctrl
    End Function

    Public Sub __DataBinding__control77(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Dim container As System.Web.UI.WebControls.RepeaterItem = CType(__ctrl.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        ' Convert.ToString on an object returns an empty string for Nothing or DBNull, so this
        ' field still gets "" when Slno is empty.
        __ctrl.Value = System.Convert.ToString(container.DataItem("Slno"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Builds the first data cell: the row number as visible text, followed by two hidden inputs
    ''' inside the same td.
    ''' </summary>
    Private Function __BuildControl__control74() As Global.System.Web.UI.HtmlControls.HtmlTableCell
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlTableCell
        Dim __parser As Global.System.Web.UI.IParserAccessor

        ' HtmlTableCell("td") renders a td tag. Align and NoWrap become its align and nowrap
        ' attributes.
        __ctrl = New Global.System.Web.UI.HtmlControls.HtmlTableCell("td")

        ' AddParsedSubObject appends each child to the cell's Controls collection. The order of
        ' the calls below is the order in which they render.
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
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                    "))
        Dim __ctrl77 As System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl77 = Me.__BuildControl__control77()
        __parser.AddParsedSubObject(__ctrl77)
        ' The trailing literal only supplies the line break and indent before the closing td.
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                "))
        Return __ctrl
    End Function

    ''' <summary>
    ''' This literal holds the visible brand text for the second cell and uses the same two-static,
    ''' one-bound layout as the row number.
    ''' </summary>
    Private Function __BuildControl__control79() As Global.System.Web.UI.DataBoundLiteralControl
        Dim __ctrl As New System.Web.UI.DataBoundLiteralControl(2, 1)
        __ctrl.SetStaticString(0, vbCrLf & "                                                    ")
        __ctrl.SetStaticString(1, vbCrLf & "                                                    ")

        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control79

        Return __ctrl
    End Function

    Public Sub __DataBind__control79(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim __ctrl As System.Web.UI.DataBoundLiteralControl = CType(sender, System.Web.UI.DataBoundLiteralControl)
        Dim container As System.Web.UI.WebControls.RepeaterItem = CType(__ctrl.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        ' A row with no DBC_DESC renders an empty cell instead of failing, because
        ' Convert.ToString turns Nothing or DBNull into "".
        __ctrl.SetDataBoundString(0, System.Convert.ToString(container.DataItem("DBC_DESC"), System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    ''' <summary>
    ''' hidDialyserBrandName repeats the displayed DBC_DESC text in an input that posts back with
    ''' the form, which the literal text does not.
    ''' </summary>
    Private Function __BuildControl__control80() As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden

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

    ''' <summary>
    ''' hidDialyserBrandCode sits beside the description and holds DB_CODE. The cell therefore
    ''' carries both the text shown and a code column.
    ''' </summary>
    Private Function __BuildControl__control81() As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden

        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hidDialyserBrandCode"

        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control81
        Return __ctrl
    End Function

    Public Sub __DataBinding__control81(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Dim container As System.Web.UI.WebControls.RepeaterItem = CType(__ctrl.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        ' If DB_CODE is null, the field becomes "" rather than staying unset.
        __ctrl.Value = System.Convert.ToString(container.DataItem("DB_CODE"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Builds the second cell: the brand description literal, then the hidden name and code inputs,
    ''' separated by a whitespace literal.
    ''' </summary>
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
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                    "))
        Dim __ctrl81 As System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl81 = Me.__BuildControl__control81()
        __parser.AddParsedSubObject(__ctrl81)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                "))
        Return __ctrl
    End Function

    ''' <summary>
    ''' This literal holds the visible text of the third cell, filled from DTC_DESC.
    ''' </summary>
    Private Function __BuildControl__control83() As Global.System.Web.UI.DataBoundLiteralControl
        Dim __ctrl As New System.Web.UI.DataBoundLiteralControl(2, 1)
        __ctrl.SetStaticString(0, vbCrLf & "                                                    ")
        __ctrl.SetStaticString(1, vbCrLf & "                                                    ")

        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control83

        Return __ctrl
    End Function

    Public Sub __DataBind__control83(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim __ctrl As System.Web.UI.DataBoundLiteralControl = CType(sender, System.Web.UI.DataBoundLiteralControl)
        Dim container As System.Web.UI.WebControls.RepeaterItem = CType(__ctrl.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        __ctrl.SetDataBoundString(0, System.Convert.ToString(container.DataItem("DTC_DESC"), System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    ''' <summary>
    ''' hidDialyser stores the same DTC_DESC text that this cell displays, so it can be read back on
    ''' postback.
    ''' </summary>
    Private Function __BuildControl__control84() As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden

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

    ''' <summary>
    ''' hidDialyserCode holds DT_CODE next to the description, in the same way the brand cell pairs
    ''' DBC_DESC with DB_CODE.
    ''' </summary>
    Private Function __BuildControl__control85() As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden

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

    ''' <summary>
    ''' Builds the third cell, which has the same shape as the second: description literal, hidden
    ''' copy of the description, and hidden code, left-aligned without wrapping.
    ''' </summary>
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
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                    "))
        Dim __ctrl85 As System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl85 = Me.__BuildControl__control85()
        __parser.AddParsedSubObject(__ctrl85)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                "))
        Return __ctrl
    End Function

    ''' <summary>
    ''' This literal holds the fourth cell's visible text, filled from DUC_DIALYSERID.
    ''' </summary>
    Private Function __BuildControl__control87() As Global.System.Web.UI.DataBoundLiteralControl
        Dim __ctrl As New System.Web.UI.DataBoundLiteralControl(2, 1)
        __ctrl.SetStaticString(0, vbCrLf & "                                                    ")
        __ctrl.SetStaticString(1, vbCrLf & "                                                    ")

        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control87

        Return __ctrl
    End Function

    Public Sub __DataBind__control87(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim __ctrl As System.Web.UI.DataBoundLiteralControl = CType(sender, System.Web.UI.DataBoundLiteralControl)
        Dim container As System.Web.UI.WebControls.RepeaterItem = CType(__ctrl.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        __ctrl.SetDataBoundString(0, System.Convert.ToString(container.DataItem("DUC_DIALYSERID"), System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    '''<summary>
    '''__BuildControl__control88 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control88() As System.Web.UI.HtmlControls.HtmlInputHidden

        ' hidDilyserID is spelled as shown, and code that looks this field up must use that exact
        ' ID. It holds the same DUC_DIALYSERID the literal shows.
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden

        ' Setting Attributes("type") writes to the same attribute collection that
        ' IAttributeAccessor.SetAttribute uses in the methods above, so both forms produce the
        ' same tag.
        __ctrl.Attributes("type") = "hidden"
        __ctrl.ID = "hidDilyserID"

        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control88

        Return __ctrl
    End Function
    Public Sub __DataBinding__control88(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden

        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        target.Value = Convert.ToString(Container.DataItem("DUC_DIALYSERID"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control86 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control86() As System.Web.UI.HtmlControls.HtmlTableCell

        ' Builds the fourth cell, which has a single hidden input. The closing whitespace literal
        ' therefore follows that input directly.
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableCell

        __ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")

        __ctrl.Align = "left"
        __ctrl.NoWrap = True
        __ctrl.Attributes("class") = "TableHead"

        Dim __parser As System.Web.UI.IParserAccessor

        __parser = __ctrl

        ' Calling the builder without parentheses still runs it and returns a new literal for this
        ' row.
        Dim __ctrl1 As System.Web.UI.DataBoundLiteralControl = __BuildControl__control87
        __parser.AddParsedSubObject(__ctrl1)

        Dim __ctrl2 As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control88
        __parser.AddParsedSubObject(__ctrl2)

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & _
                    "                                                "))

        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control90 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control90() As System.Web.UI.DataBoundLiteralControl

        ' This literal shows DUN_BLOODTUBINGS in the fifth cell.
        Dim __ctrl As System.Web.UI.DataBoundLiteralControl

        __ctrl = New System.Web.UI.DataBoundLiteralControl(2, 1)

        __ctrl.SetStaticString(0, vbCrLf & _
                    "                                                    ")
        __ctrl.SetStaticString(1, vbCrLf & _
                    "                                                    ")

        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control90

        Return __ctrl
    End Function
    Public Sub __DataBind__control90(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.DataBoundLiteralControl

        target = CType(sender, System.Web.UI.DataBoundLiteralControl)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        ' The value is formatted with CurrentCulture. A whole number such as 2 renders as "2" in
        ' any culture.
        target.SetDataBoundString(0, Convert.ToString(Container.DataItem("DUN_BLOODTUBINGS"), System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    '''<summary>
    '''__BuildControl__control91 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control91() As System.Web.UI.HtmlControls.HtmlInputHidden

        ' hidBloodTubings carries DUN_BLOODTUBINGS so the value posts back with the row.
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl.Attributes("type") = "hidden"
        __ctrl.ID = "hidBloodTubings"

        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control91

        Return __ctrl
    End Function
    Public Sub __DataBinding__control91(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden

        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        target.Value = Convert.ToString(Container.DataItem("DUN_BLOODTUBINGS"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control89 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control89() As System.Web.UI.HtmlControls.HtmlTableCell

        ' Builds the fifth cell, right-aligned like the blood-tubing box in the entry row.
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableCell

        __ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")

        __ctrl.Align = "right"
        __ctrl.NoWrap = True
        __ctrl.Attributes("class") = "TableHead"

        Dim __parser As System.Web.UI.IParserAccessor

        __parser = __ctrl

        Dim __ctrl1 As System.Web.UI.DataBoundLiteralControl = __BuildControl__control90
        __parser.AddParsedSubObject(__ctrl1)

        Dim __ctrl2 As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control91
        __parser.AddParsedSubObject(__ctrl2)

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & _
                    "                                                "))

        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control93 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control93() As System.Web.UI.DataBoundLiteralControl

        ' This literal shows DUN_FBV in the sixth cell.
        Dim __ctrl As System.Web.UI.DataBoundLiteralControl

        __ctrl = New System.Web.UI.DataBoundLiteralControl(2, 1)

        __ctrl.SetStaticString(0, vbCrLf & _
                    "                                                    ")
        __ctrl.SetStaticString(1, vbCrLf & _
                    "                                                    ")

        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control93

        Return __ctrl
    End Function
    Public Sub __DataBind__control93(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.DataBoundLiteralControl

        target = CType(sender, System.Web.UI.DataBoundLiteralControl)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        target.SetDataBoundString(0, Convert.ToString(Container.DataItem("DUN_FBV"), System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    '''<summary>
    '''__BuildControl__control94 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control94() As System.Web.UI.HtmlControls.HtmlInputHidden

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl.Attributes("type") = "hidden"
        __ctrl.ID = "hidFBV"

        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control94

        Return __ctrl
    End Function
    Public Sub __DataBinding__control94(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden

        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        ' A stored value such as 250 becomes "250". A null column gives an empty field.
        target.Value = Convert.ToString(Container.DataItem("DUN_FBV"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control92 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control92() As System.Web.UI.HtmlControls.HtmlTableCell

        ' Builds the sixth cell, right-aligned: the FBV text and its hidden copy.
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableCell

        __ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")

        __ctrl.Align = "right"
        __ctrl.NoWrap = True
        __ctrl.Attributes("class") = "TableHead"

        Dim __parser As System.Web.UI.IParserAccessor

        __parser = __ctrl

        Dim __ctrl1 As System.Web.UI.DataBoundLiteralControl = __BuildControl__control93
        __parser.AddParsedSubObject(__ctrl1)

        Dim __ctrl2 As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control94
        __parser.AddParsedSubObject(__ctrl2)

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & _
                    "                                                "))

        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control96 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control96() As System.Web.UI.DataBoundLiteralControl

        ' This literal shows DUN_VOLPERCENTAGE in the seventh cell.
        Dim __ctrl As System.Web.UI.DataBoundLiteralControl

        __ctrl = New System.Web.UI.DataBoundLiteralControl(2, 1)

        __ctrl.SetStaticString(0, vbCrLf & _
                    "                                                    ")
        __ctrl.SetStaticString(1, vbCrLf & _
                    "                                                    ")

        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control96

        Return __ctrl
    End Function
    Public Sub __DataBind__control96(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.DataBoundLiteralControl

        target = CType(sender, System.Web.UI.DataBoundLiteralControl)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        ' CurrentCulture decides the decimal separator. A stored 12.5 renders as "12.5" under an
        ' English culture but as "12,5" under a culture that uses a comma.
        target.SetDataBoundString(0, Convert.ToString(Container.DataItem("DUN_VOLPERCENTAGE"), System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    '''<summary>
    '''__BuildControl__control97 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control97() As System.Web.UI.HtmlControls.HtmlInputHidden

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl.Attributes("type") = "hidden"
        __ctrl.ID = "hidVolumePercent"

        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control97

        Return __ctrl
    End Function
    ''' <summary>
    ''' hidVolumePercent receives the same culture-formatted string as the visible text. The posted
    ''' value therefore also depends on the server's current culture when the row was bound.
    ''' </summary>
    Public Sub __DataBinding__control97(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden

        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        target.Value = Convert.ToString(Container.DataItem("DUN_VOLPERCENTAGE"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control95 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control95() As System.Web.UI.HtmlControls.HtmlTableCell

        ' Builds the seventh cell, right-aligned: the volume-percentage text and its hidden copy.
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableCell

        __ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")

        __ctrl.Align = "right"
        __ctrl.NoWrap = True
        __ctrl.Attributes("class") = "TableHead"

        Dim __parser As System.Web.UI.IParserAccessor

        __parser = __ctrl

        Dim __ctrl1 As System.Web.UI.DataBoundLiteralControl = __BuildControl__control96
        __parser.AddParsedSubObject(__ctrl1)

        Dim __ctrl2 As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control97
        __parser.AddParsedSubObject(__ctrl2)

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & _
                    "                                                "))

        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control99 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control99() As System.Web.UI.DataBoundLiteralControl

        ' This literal shows USC_NAME in the eighth cell.
        Dim __ctrl As System.Web.UI.DataBoundLiteralControl

        __ctrl = New System.Web.UI.DataBoundLiteralControl(2, 1)

        __ctrl.SetStaticString(0, vbCrLf & _
                    "                                                    ")
        __ctrl.SetStaticString(1, vbCrLf & _
                    "                                                    ")

        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control99

        Return __ctrl
    End Function
    Public Sub __DataBind__control99(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.DataBoundLiteralControl

        target = CType(sender, System.Web.UI.DataBoundLiteralControl)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        target.SetDataBoundString(0, Convert.ToString(Container.DataItem("USC_NAME"), System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    '''<summary>
    '''__BuildControl__control100 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control100() As System.Web.UI.HtmlControls.HtmlInputHidden

        ' hidUsName holds the same USC_NAME text that the cell displays.
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl.Attributes("type") = "hidden"
        __ctrl.ID = "hidUsName"

        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control100

        Return __ctrl
    End Function
    Public Sub __DataBinding__control100(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden

        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        target.Value = Convert.ToString(Container.DataItem("USC_NAME"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control101 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control101() As System.Web.UI.HtmlControls.HtmlInputHidden

        ' hidUsCode holds US_CODE alongside that name.
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl.Attributes("type") = "hidden"
        __ctrl.ID = "hidUsCode"

        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control101

        Return __ctrl
    End Function
    Public Sub __DataBinding__control101(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden

        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        target.Value = Convert.ToString(Container.DataItem("US_CODE"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control98 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control98() As System.Web.UI.HtmlControls.HtmlTableCell

        ' Builds the eighth cell, centered: the name text, then hidUsName and hidUsCode separated
        ' by whitespace. It is one of four cells that carry two hidden inputs, together with the
        ' first three.
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableCell

        __ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")

        __ctrl.Align = "center"
        __ctrl.NoWrap = True
        __ctrl.Attributes("class") = "TableHead"

        Dim __parser As System.Web.UI.IParserAccessor

        __parser = __ctrl

        Dim __ctrl1 As System.Web.UI.DataBoundLiteralControl = __BuildControl__control99
        __parser.AddParsedSubObject(__ctrl1)

        Dim __ctrl2 As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control100
        __parser.AddParsedSubObject(__ctrl2)

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & _
                    "                                                    "))

        Dim __ctrl3 As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control101
        __parser.AddParsedSubObject(__ctrl3)

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & _
                    "                                                "))

        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control103 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control103() As System.Web.UI.DataBoundLiteralControl

        ' This literal shows DUD_DATE in the ninth cell.
        Dim __ctrl As System.Web.UI.DataBoundLiteralControl

        __ctrl = New System.Web.UI.DataBoundLiteralControl(2, 1)

        __ctrl.SetStaticString(0, vbCrLf & _
                    "                                                    ")
        __ctrl.SetStaticString(1, vbCrLf & _
                    "                                                    ")

        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control103

        Return __ctrl
    End Function
    ''' <summary>
    ''' Formats DUD_DATE as day/month/year with a 12-hour clock. InvariantCulture makes "/" and ":"
    ''' print literally and tt print "AM" or "PM". A time of 14:05:09 shows as "02:05:09 PM", and
    ''' 00:30:00 shows as "12:30:00 AM".
    ''' </summary>
    Public Sub __DataBind__control103(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.DataBoundLiteralControl

        target = CType(sender, System.Web.UI.DataBoundLiteralControl)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        ' CType to Date requires the column to hold a date, and a DBNull value raises
        ' InvalidCastException here. The outer Convert.ToString receives a string that is already
        ' formatted and returns it unchanged.
        target.SetDataBoundString(0, Convert.ToString(CType(Container.DataItem("DUD_DATE"), Date).ToString("dd/MM/yyyy hh:mm:ss tt", _
                            System.Globalization.CultureInfo.InvariantCulture), _
                System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    '''<summary>
    '''__BuildControl__control104 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control104() As System.Web.UI.HtmlControls.HtmlInputHidden

        ' hidDate receives the same formatted text. Code that reads it back must parse the
        ' "dd/MM/yyyy hh:mm:ss tt" pattern with the invariant culture, not a culture default.
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl.Attributes("type") = "hidden"
        __ctrl.ID = "hidDate"

        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control104

        Return __ctrl
    End Function
    Public Sub __DataBinding__control104(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden

        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        ' Uses the same conversion as the visible date, so the displayed text and the posted text
        ' always match for a bound row.
        target.Value = Convert.ToString(CType(Container.DataItem("DUD_DATE"), Date).ToString("dd/MM/yyyy hh:mm:ss tt", _
                            System.Globalization.CultureInfo.InvariantCulture), _
                System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control102 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control102() As System.Web.UI.HtmlControls.HtmlTableCell

        ' Builds the ninth cell, centered: the formatted date and its hidden copy.
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableCell

        __ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")

        __ctrl.Align = "center"
        __ctrl.NoWrap = True
        __ctrl.Attributes("class") = "TableHead"

        Dim __parser As System.Web.UI.IParserAccessor

        __parser = __ctrl

        Dim __ctrl1 As System.Web.UI.DataBoundLiteralControl = __BuildControl__control103
        __parser.AddParsedSubObject(__ctrl1)

        Dim __ctrl2 As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control104
        __parser.AddParsedSubObject(__ctrl2)

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & _
                    "                                                "))

        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control106 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control106() As System.Web.UI.HtmlControls.HtmlInputHidden

        ' hidRemoved in each data row takes that row's Removed column. The entry row has a field
        ' with the same ID but no bound value.
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl.Attributes("type") = "hidden"
        __ctrl.ID = "hidRemoved"

        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control106

        Return __ctrl
    End Function
    Public Sub __DataBinding__control106(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden

        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        ' A Removed value of Nothing or DBNull gives an empty string.
        target.Value = Convert.ToString(Container.DataItem("Removed"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control107 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control107() As System.Web.UI.HtmlControls.HtmlInputHidden

        ' HidSaved mirrors the row's Saved column and uses the same capital-H spelling as the
        ' entry row.
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl.Attributes("type") = "hidden"
        __ctrl.ID = "HidSaved"

        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control107

        Return __ctrl
    End Function
    Public Sub __DataBinding__control107(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden

        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        target.Value = Convert.ToString(Container.DataItem("Saved"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control108 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control108() As System.Web.UI.WebControls.ImageButton

        ' Clicking imgEdit posts back with CommandName "EditRow". ImageButton bubbles the command
        ' to its RepeaterItem, which raises the Repeater's ItemCommand with both CommandName and
        ' CommandArgument.
        Dim __ctrl As System.Web.UI.WebControls.ImageButton

        __ctrl = New System.Web.UI.WebControls.ImageButton

        ' ApplyStyleSheetSkin runs first, so the ID, style, CSS class, image and tooltip set after
        ' it override any skin values.
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "imgEdit"

        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("Style", "padding: 0px; margin-left: 15%; height: 22px; margin-top: 0px;")

        __ctrl.CssClass = "NewButton"

        ' "~" is resolved against the application root when the button renders, so this path works
        ' from a page in any folder.
        __ctrl.ImageUrl = "~/img/Edit.png"

        __ctrl.ToolTip = "Edit Row"

        __ctrl.CommandName = "EditRow"

        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control108

        Return __ctrl
    End Function
    ''' <summary>
    ''' Sets CommandArgument to the row's Slno, so a row with Slno 3 sends "3" with its EditRow
    ''' command. CommandArgument is kept in view state and is still present when the click posts
    ''' back without rebinding.
    ''' </summary>
    Public Sub __DataBinding__control108(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.WebControls.ImageButton

        target = CType(sender, System.Web.UI.WebControls.ImageButton)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        target.CommandArgument = Convert.ToString(Container.DataItem("Slno"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control109 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control109() As System.Web.UI.WebControls.ImageButton

        ' ImageButton1 sends "DeleteRow" with the same Slno argument as imgEdit, so both buttons
        ' in a row name the same row.
        Dim __ctrl As System.Web.UI.WebControls.ImageButton

        __ctrl = New System.Web.UI.WebControls.ImageButton

        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "ImageButton1"

        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("Style", "padding: 0px; height: 22px;")

        __ctrl.CssClass = "NewButton"

        __ctrl.ImageUrl = "~/img/cross_close.png"

        __ctrl.ToolTip = "Delete Row"

        __ctrl.CommandName = "DeleteRow"

        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control109

        Return __ctrl
    End Function
    Public Sub __DataBinding__control109(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.WebControls.ImageButton

        target = CType(sender, System.Web.UI.WebControls.ImageButton)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        ' An empty Slno gives an empty CommandArgument, which a command handler would then receive
        ' as "".
        target.CommandArgument = Convert.ToString(Container.DataItem("Slno"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control105 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control105() As System.Web.UI.HtmlControls.HtmlTableCell

        ' Builds the last cell, centered: the hidden Removed and Saved flags followed by the edit
        ' and delete buttons. Whitespace literals separate the children and precede the first one.
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableCell

        __ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")

        __ctrl.Align = "center"
        __ctrl.NoWrap = True
        __ctrl.Attributes("class") = "TableHead"

        Dim __parser As System.Web.UI.IParserAccessor

        __parser = __ctrl

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & _
                    "                                                    "))

        Dim __ctrl1 As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control106
        __parser.AddParsedSubObject(__ctrl1)

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & _
                    "                                                    "))

        Dim __ctrl2 As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control107
        __parser.AddParsedSubObject(__ctrl2)

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & _
                    "                                                    "))

        ' The edit button is added before the delete button, so it renders to the left of it.
        Dim __ctrl3 As System.Web.UI.WebControls.ImageButton = __BuildControl__control108
        __parser.AddParsedSubObject(__ctrl3)

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & _
                    "                                                    "))

        Dim __ctrl4 As System.Web.UI.WebControls.ImageButton = __BuildControl__control109
        __parser.AddParsedSubObject(__ctrl4)

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & _
                    "                                                "))

        Return __ctrl
    End Function
End Class
End Namespace

Option Explicit On

Imports System.Globalization
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
Partial Public Class dialysis_postdialysisassessment_aspx
    Inherits Global.Dialysis_PostDialysisAssessment

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control73(ByVal __ctrl As HtmlTableCellCollection)
        Dim cell1 As HtmlTableCell = __BuildControl__control74()
        __ctrl.Add(cell1)
        Dim cell2 As HtmlTableCell = __BuildControl__control78()
        __ctrl.Add(cell2)
        Dim cell3 As HtmlTableCell = __BuildControl__control82()
        __ctrl.Add(cell3)
        Dim cell4 As HtmlTableCell = __BuildControl__control86()
        __ctrl.Add(cell4)
        Dim cell5 As HtmlTableCell = __BuildControl__control89()
        __ctrl.Add(cell5)
        Dim cell6 As HtmlTableCell = __BuildControl__control92()
        __ctrl.Add(cell6)
        Dim cell7 As HtmlTableCell = __BuildControl__control95()
        __ctrl.Add(cell7)
        Dim cell8 As HtmlTableCell = __BuildControl__control98()
        __ctrl.Add(cell8)
        Dim cell9 As HtmlTableCell = __BuildControl__control102()
        __ctrl.Add(cell9)
        Dim cell10 As HtmlTableCell = __BuildControl__control105()
        __ctrl.Add(cell10)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control72() As HtmlTableRow
        Dim ctrl As New HtmlTableRow()
        ctrl.TemplateControl = Me
        ctrl.ID = "trvital"
        __BuildControl__control73(ctrl.Cells)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control71(ByVal __ctrl As Control)
        Dim row As HtmlTableRow
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        row = __BuildControl__control72()
        parser.AddParsedSubObject(row)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control110(ByVal __ctrl As Control)
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </tbody> </table>" & vbCrLf & "                                        "))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlRptDialyserUtilizationEntry() As Repeater
        Dim ctrl As New Repeater()
        RptDialyserUtilizationEntry = ctrl
        ctrl.TemplateControl = Me
        ctrl.HeaderTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control55))
        ctrl.ItemTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control71))
        ctrl.FooterTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control110))
        ctrl.ID = "RptDialyserUtilizationEntry"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnMode() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        hdnMode = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnMode"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control111(ByVal __ctrl As Control)
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(55148, 2638, True))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control116() As DataBoundLiteralControl
        Dim ctrl As New DataBoundLiteralControl(2, 1)
        ctrl.SetStaticString(0, vbCrLf & "                                                    ")
        ctrl.SetStaticString(1, vbCrLf & "                                                ")
        AddHandler ctrl.DataBinding, AddressOf __DataBind__control116
        Return ctrl
    End Function

    Public Sub __DataBind__control116(ByVal sender As Object, ByVal e As EventArgs)
        Dim Container As RepeaterItem
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Container = CType(target.BindingContainer, RepeaterItem)
        target.SetDataBoundString(0, Convert.ToString(Container.ItemIndex + 1, CultureInfo.CurrentCulture))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control115() As HtmlTableCell
        Dim ctrl As New HtmlTableCell("td")
        ctrl.Align = "center"
        ctrl.NoWrap = True
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "TableHead")
        Dim literal As DataBoundLiteralControl = __BuildControl__control116()
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(literal)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control118() As DataBoundLiteralControl
        Dim ctrl As New DataBoundLiteralControl(2, 1)
        ctrl.SetStaticString(0, vbCrLf & "                                                    ")
        ctrl.SetStaticString(1, vbCrLf & "                                                ")
        AddHandler ctrl.DataBinding, AddressOf __DataBind__control118
        Return ctrl
    End Function

    Public Sub __DataBind__control118(ByVal sender As Object, ByVal e As EventArgs)
        Dim Container As RepeaterItem
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Container = CType(target.BindingContainer, RepeaterItem)
        target.SetDataBoundString(0, Convert.ToString(Container.DataItem("DBC_DESC"), CultureInfo.CurrentCulture))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control117() As HtmlTableCell
        Dim ctrl As New HtmlTableCell("td")
        ctrl.Align = "center"
        ctrl.NoWrap = True
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "TableHead")
        Dim literal As DataBoundLiteralControl = __BuildControl__control118()
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(literal)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control120() As DataBoundLiteralControl
        Dim ctrl As New DataBoundLiteralControl(2, 1)
        ctrl.SetStaticString(0, vbCrLf & "                                                    ")
        ctrl.SetStaticString(1, vbCrLf & "                                                ")
        AddHandler ctrl.DataBinding, AddressOf __DataBind__control120
        Return ctrl
    End Function

    Public Sub __DataBind__control120(ByVal sender As Object, ByVal e As EventArgs)
        Dim Container As RepeaterItem
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Container = CType(target.BindingContainer, RepeaterItem)
        target.SetDataBoundString(0, Convert.ToString(Container.DataItem("DTC_DESC"), CultureInfo.CurrentCulture))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control119() As HtmlTableCell
        Dim ctrl As New HtmlTableCell("td")
        ctrl.Align = "center"
        ctrl.NoWrap = True
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "TableHead")
        Dim literal As DataBoundLiteralControl = __BuildControl__control120()
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(literal)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control122() As DataBoundLiteralControl
        Dim ctrl As New DataBoundLiteralControl(2, 1)
        ctrl.SetStaticString(0, vbCrLf & "                                                    ")
        ctrl.SetStaticString(1, vbCrLf & "                                                ")
        AddHandler ctrl.DataBinding, AddressOf __DataBind__control122
        Return ctrl
    End Function

    Public Sub __DataBind__control122(ByVal sender As Object, ByVal e As EventArgs)
        Dim Container As RepeaterItem
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Container = CType(target.BindingContainer, RepeaterItem)
        target.SetDataBoundString(0, Convert.ToString(Container.DataItem("DUC_DIALYSERID"), CultureInfo.CurrentCulture))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control121() As HtmlTableCell
        Dim ctrl As New HtmlTableCell("td")
        ctrl.Align = "center"
        ctrl.NoWrap = True
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "TableHead")
        Dim literal As DataBoundLiteralControl = __BuildControl__control122()
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(literal)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control124() As DataBoundLiteralControl
        Dim ctrl As New DataBoundLiteralControl(2, 1)
        ctrl.SetStaticString(0, vbCrLf & "                                                    ")
        ctrl.SetStaticString(1, vbCrLf & "                                                ")
        AddHandler ctrl.DataBinding, AddressOf __DataBind__control124
        Return ctrl
    End Function

    Public Sub __DataBind__control124(ByVal sender As Object, ByVal e As EventArgs)
        Dim Container As RepeaterItem
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Container = CType(target.BindingContainer, RepeaterItem)
        target.SetDataBoundString(0, Convert.ToString(Container.DataItem("DUN_BLOODTUBINGS"), CultureInfo.CurrentCulture))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control123() As HtmlTableCell
        Dim ctrl As New HtmlTableCell("td")
        ctrl.Align = "center"
        ctrl.NoWrap = True
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "TableHead")
        Dim literal As DataBoundLiteralControl = __BuildControl__control124()
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(literal)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control126() As DataBoundLiteralControl
        Dim ctrl As New DataBoundLiteralControl(2, 1)
        ctrl.SetStaticString(0, vbCrLf & "                                                    ")
        ctrl.SetStaticString(1, vbCrLf & "                                                ")
        AddHandler ctrl.DataBinding, AddressOf __DataBind__control126
        Return ctrl
    End Function

    Public Sub __DataBind__control126(ByVal sender As Object, ByVal e As EventArgs)
        Dim Container As RepeaterItem
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Container = CType(target.BindingContainer, RepeaterItem)
        target.SetDataBoundString(0, Convert.ToString(Container.DataItem("DUN_FBV"), CultureInfo.CurrentCulture))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control125() As HtmlTableCell
        Dim ctrl As New HtmlTableCell("td")
        ctrl.Align = "center"
        ctrl.NoWrap = True
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "TableHead")
        Dim literal As DataBoundLiteralControl = __BuildControl__control126()
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(literal)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control128() As DataBoundLiteralControl
        Dim ctrl As New DataBoundLiteralControl(2, 1)
        ctrl.SetStaticString(0, vbCrLf & "                                                    ")
        ctrl.SetStaticString(1, vbCrLf & "                                                ")
        AddHandler ctrl.DataBinding, AddressOf __DataBind__control128
        Return ctrl
    End Function

    Public Sub __DataBind__control128(ByVal sender As Object, ByVal e As EventArgs)
        Dim Container As RepeaterItem
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Container = CType(target.BindingContainer, RepeaterItem)
        target.SetDataBoundString(0, Convert.ToString(Container.DataItem("DUN_VOLPERCENTAGE"), CultureInfo.CurrentCulture))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control127() As HtmlTableCell
        Dim ctrl As New HtmlTableCell("td")
        ctrl.Align = "center"
        ctrl.NoWrap = True
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "TableHead")
        Dim literal As DataBoundLiteralControl = __BuildControl__control128()
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(literal)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control130() As DataBoundLiteralControl
        Dim ctrl As New DataBoundLiteralControl(2, 1)
        ctrl.SetStaticString(0, vbCrLf & "                                                    ")
        ctrl.SetStaticString(1, vbCrLf & "                                                ")
        AddHandler ctrl.DataBinding, AddressOf __DataBind__control130
        Return ctrl
    End Function

    Public Sub __DataBind__control130(ByVal sender As Object, ByVal e As EventArgs)
        Dim Container As RepeaterItem
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Container = CType(target.BindingContainer, RepeaterItem)
        target.SetDataBoundString(0, Convert.ToString(CDate(Container.DataItem("DUD_DATE")).ToString("dd/MM/yyyy hh:mm:ss tt", CultureInfo.InvariantCulture), CultureInfo.CurrentCulture))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control129() As HtmlTableCell
        Dim ctrl As New HtmlTableCell("td")
        ctrl.Align = "center"
        ctrl.NoWrap = True
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "TableHead")
        Dim literal As DataBoundLiteralControl = __BuildControl__control130()
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(literal)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control132() As DataBoundLiteralControl
        Dim ctrl As New DataBoundLiteralControl(2, 1)
        ctrl.SetStaticString(0, vbCrLf & "                                                    ")
        ctrl.SetStaticString(1, vbCrLf & "                                                ")
        AddHandler ctrl.DataBinding, AddressOf __DataBind__control132
        Return ctrl
    End Function

    Public Sub __DataBind__control132(ByVal sender As Object, ByVal e As EventArgs)
        Dim Container As RepeaterItem
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Container = CType(target.BindingContainer, RepeaterItem)
        target.SetDataBoundString(0, Convert.ToString(Container.DataItem("USC_NAME"), CultureInfo.CurrentCulture))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control131() As HtmlTableCell
        Dim ctrl As New HtmlTableCell("td")
        ctrl.Align = "center"
        ctrl.NoWrap = True
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "TableHead")
        Dim literal As DataBoundLiteralControl = __BuildControl__control132()
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(literal)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control114(ByVal __ctrl As HtmlTableCellCollection)
        Dim cell1 As HtmlTableCell = __BuildControl__control115()
        __ctrl.Add(cell1)
        Dim cell2 As HtmlTableCell = __BuildControl__control117()
        __ctrl.Add(cell2)
        Dim cell3 As HtmlTableCell = __BuildControl__control119()
        __ctrl.Add(cell3)
        Dim cell4 As HtmlTableCell = __BuildControl__control121()
        __ctrl.Add(cell4)
        Dim cell5 As HtmlTableCell = __BuildControl__control123()
        __ctrl.Add(cell5)
        Dim cell6 As HtmlTableCell = __BuildControl__control125()
        __ctrl.Add(cell6)
        Dim cell7 As HtmlTableCell = __BuildControl__control127()
        __ctrl.Add(cell7)
        Dim cell8 As HtmlTableCell = __BuildControl__control129()
        __ctrl.Add(cell8)
        Dim cell9 As HtmlTableCell = __BuildControl__control131()
        __ctrl.Add(cell9)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control113() As HtmlTableRow
        Dim ctrl As New HtmlTableRow()
        ctrl.TemplateControl = Me
        ctrl.ID = "trvital"
        __BuildControl__control114(ctrl.Cells)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control112(ByVal __ctrl As Control)
        Dim row As HtmlTableRow
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        row = __BuildControl__control113()
        parser.AddParsedSubObject(row)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control133(ByVal __ctrl As Control)
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </tbody> </table>" & vbCrLf & "                                        "))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlRptDialyserPreviousDetails() As Repeater
        Dim ctrl As New Repeater()
        RptDialyserPreviousDetails = ctrl
        ctrl.TemplateControl = Me
        ctrl.HeaderTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control111))
        ctrl.ItemTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control112))
        ctrl.FooterTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control133))
        ctrl.ID = "RptDialyserPreviousDetails"
        Return ctrl
    End Function
End Class
End Namespace

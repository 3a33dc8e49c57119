Option Strict On
Option Explicit On

Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
    Partial Public Class dialysis_postdialysisassessment_aspx
        Inherits Global.Dialysis_PostDialysisAssessment

        Private Shared __stringResource As Object
        Private Shared __fileDependencies As Object

        <DebuggerNonUserCode()>
        Private Function __BuildControlbtnSavePassment() As HtmlInputButton
            Dim ctrl As New HtmlInputButton()
            btnSavePassment = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "button")
            CType(ctrl, IAttributeAccessor).SetAttribute("title", "Save")
            ctrl.ID = "btnSavePassment"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "margin-right: 36px; width: 135px; height: 30px; margin-left: 0; left: 5px;")
            ctrl.Value = "Save [Alt+S]"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhidMode() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            hidMode = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidMode"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control134(ByVal __ctrl As Control)
            Dim saveButton As HtmlInputButton
            Dim modeField As HtmlInputHidden
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            saveButton = __BuildControlbtnSavePassment()
            parser.AddParsedSubObject(saveButton)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            modeField = __BuildControlhidMode()
            parser.AddParsedSubObject(modeField)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control136() As AsyncPostBackTrigger
            Dim ctrl As New AsyncPostBackTrigger()
            ctrl.ControlID = "RptDialyserPreviousDetails"
            ctrl.EventName = "DataBinding"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control135(ByVal __ctrl As UpdatePanelTriggerCollection)
            Dim trigger As AsyncPostBackTrigger = __BuildControl__control136()
            __ctrl.Add(trigger)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlupdatepanel9() As UpdatePanel
            Dim ctrl As New UpdatePanel()
            updatepanel9 = ctrl
            ctrl.TemplateControl = Me
            ctrl.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control134))
            ctrl.ID = "updatepanel9"
            If TypeOf ctrl Is IAttributeAccessor Then CType(ctrl, IAttributeAccessor).SetAttribute("style", "float: right; margin-left: -25px;")
            __BuildControl__control135(ctrl.Triggers)
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlbtnPrev() As HtmlButton
            Dim ctrl As New HtmlButton()
            btnPrev = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "btnPrev"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
            CType(ctrl, IAttributeAccessor).SetAttribute("title", "Go to Previous")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 140px; height: 30px;")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    Go to Previous [Alt+Z]"))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlbtnSkip() As HtmlButton
            Dim button As New HtmlButton()
            btnSkip = button
            button.TemplateControl = Me
            button.ID = "btnSkip"
            CType(button, IAttributeAccessor).SetAttribute("class", "NewButton")
            CType(button, IAttributeAccessor).SetAttribute("title", "Skip to Next")
            CType(button, IAttributeAccessor).SetAttribute("style", "width: 135px; height: 30px; margin-right: 31px;")
            Dim parser As IParserAccessor = button
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    Skip to Next [Alt+X]"))
            Return button
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control12(ByVal __ctrl As Control)
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(57786, 1194, True))
            Dim hidDvslnoControl As HtmlInputHidden = __BuildControlhidDvslno()
            parser.AddParsedSubObject(hidDvslnoControl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Dim hidPreWeightControl As HtmlInputHidden = __BuildControlhidPreWeight()
            parser.AddParsedSubObject(hidPreWeightControl)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(58980, 732, True))
            Dim txtWeightControl As HtmlInputText = __BuildControltxtWeight()
            parser.AddParsedSubObject(txtWeightControl)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(59712, 471, True))
            Dim txtWeightLossControl As HtmlInputText = __BuildControltxtWeightLoss()
            parser.AddParsedSubObject(txtWeightLossControl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            Dim btWeightCalcControl As HtmlInputButton = __BuildControlbtWeightCalc()
            parser.AddParsedSubObject(btWeightCalcControl)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(60183, 468, True))
            Dim txtLBPControl As HtmlInputText = __BuildControltxtLBP()
            parser.AddParsedSubObject(txtLBPControl)
            Dim txtDbpControl As HtmlInputText = __BuildControltxtDbp()
            parser.AddParsedSubObject(txtDbpControl)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(60651, 452, True))
            Dim txtSiBPControl As HtmlInputText = __BuildControltxtSiBP()
            parser.AddParsedSubObject(txtSiBPControl)
            Dim txtSiDbpControl As HtmlInputText = __BuildControltxtSiDbp()
            parser.AddParsedSubObject(txtSiDbpControl)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(61103, 453, True))
            Dim txtStBPControl As HtmlInputText = __BuildControltxtStBP()
            parser.AddParsedSubObject(txtStBPControl)
            Dim txtStDbpControl As HtmlInputText = __BuildControltxtStDbp()
            parser.AddParsedSubObject(txtStDbpControl)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(61556, 587, True))
            Dim txtnursenotesControl As HtmlTextArea = __BuildControltxtnursenotes()
            parser.AddParsedSubObject(txtnursenotesControl)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(62143, 407, True))
            Dim txtavcannulatedbyControl As HtmlInputText = __BuildControltxtavcannulatedby()
            parser.AddParsedSubObject(txtavcannulatedbyControl)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(62550, 384, True))
            Dim txthepqtyControl As HtmlInputText = __BuildControltxthepqty()
            parser.AddParsedSubObject(txthepqtyControl)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(62934, 432, True))
            Dim txtIronControl As HtmlInputText = __BuildControltxtIron()
            parser.AddParsedSubObject(txtIronControl)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(63366, 442, True))
            Dim txtAVFRemovedControl As HtmlInputText = __BuildControltxtAVFRemoved()
            parser.AddParsedSubObject(txtAVFRemovedControl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            Dim hidAVFRemovedControl As HtmlInputHidden = __BuildControlhidAVFRemoved()
            parser.AddParsedSubObject(hidAVFRemovedControl)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(63808, 385, True))
            Dim txtDilysisEndDoctorControl As HtmlInputText = __BuildControltxtDilysisEndDoctor()
            parser.AddParsedSubObject(txtDilysisEndDoctorControl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            Dim hidDialysisEndDoctorControl As HtmlInputHidden = __BuildControlhidDialysisEndDoctor()
            parser.AddParsedSubObject(hidDialysisEndDoctorControl)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(64193, 718, True))
            Dim txtPreUreaControl As HtmlInputText = __BuildControltxtPreUrea()
            parser.AddParsedSubObject(txtPreUreaControl)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(64911, 332, True))
            Dim txtPostUreaControl As HtmlInputText = __BuildControltxtPostUrea()
            parser.AddParsedSubObject(txtPostUreaControl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        mg/dL" & vbCrLf & "                                    </div>" & vbCrLf & "                                    <div>" & vbCrLf & "                                        Temperature" & vbCrLf & "                                        "))
            Dim txtTempControl As HtmlInputText = __BuildControltxtTemp()
            parser.AddParsedSubObject(txtTempControl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        " & vbCrLf & "                                        "))
            Dim lblTempControl As HtmlGenericControl = __BuildControllblTemp()
            parser.AddParsedSubObject(lblTempControl)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(65243, 277, True))
            Dim txtPulseControl As HtmlInputText = __BuildControltxtPulse()
            parser.AddParsedSubObject(txtPulseControl)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(65520, 403, True))
            Dim txtRespirationControl As HtmlInputText = __BuildControltxtRespiration()
            parser.AddParsedSubObject(txtRespirationControl)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(65923, 438, True))
            Dim txtuftakenControl As HtmlInputText = __BuildControltxtuftaken()
            parser.AddParsedSubObject(txtuftakenControl)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(66361, 295, True))
            Dim txtdialreprocessedbyControl As HtmlInputText = __BuildControltxtdialreprocessedby()
            parser.AddParsedSubObject(txtdialreprocessedbyControl)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(66656, 294, True))
            Dim txtbleedlossControl As HtmlInputText = __BuildControltxtbleedloss()
            parser.AddParsedSubObject(txtbleedlossControl)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(66950, 275, True))
            Dim txtepoControl As HtmlInputText = __BuildControltxtepo()
            parser.AddParsedSubObject(txtepoControl)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(67225, 297, True))
            Dim txtCathDrByControl As HtmlInputText = __BuildControltxtCathDrBy()
            parser.AddParsedSubObject(txtCathDrByControl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            Dim hidCatheterControl As HtmlInputHidden = __BuildControlhidCatheter()
            parser.AddParsedSubObject(hidCatheterControl)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(67522, 297, True))
            Dim txtUrrRatioControl As HtmlInputText = __BuildControltxtUrrRatio()
            parser.AddParsedSubObject(txtUrrRatioControl)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(67819, 497, True))
            Dim txtBloodTransfDetailsControl As HtmlTextArea = __BuildControltxtBloodTransfDetails()
            parser.AddParsedSubObject(txtBloodTransfDetailsControl)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(68316, 285, True))
            Dim txtUrineOutPutDetailsControl As HtmlTextArea = __BuildControltxtUrineOutPutDetails()
            parser.AddParsedSubObject(txtUrineOutPutDetailsControl)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(68601, 685, True))
            Dim updRepeaterControl As UpdatePanel = __BuildControlupdRepeater()
            parser.AddParsedSubObject(updRepeaterControl)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(69286, 678, True))
            Dim cmbFinStatusControl As HtmlSelect = __BuildControlcmbFinStatus()
            parser.AddParsedSubObject(cmbFinStatusControl)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(69964, 462, True))
            Dim txtNextDialDateControl As HtmlInputText = __BuildControltxtNextDialDate()
            parser.AddParsedSubObject(txtNextDialDateControl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        <label>" & vbCrLf & "                                            Session</label>" & vbCrLf & "                                        "))
            Dim txtSessionControl As HtmlInputText = __BuildControltxtSession()
            parser.AddParsedSubObject(txtSessionControl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            Dim hidSessionControl As HtmlInputHidden = __BuildControlhidSession()
            parser.AddParsedSubObject(hidSessionControl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            Dim btnNewScheduleControl As HtmlInputButton = __BuildControlbtnNewSchedule()
            parser.AddParsedSubObject(btnNewScheduleControl)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(70426, 595, True))
            Dim rptDialyserUtilizationEntryControl As Repeater = __BuildControlRptDialyserUtilizationEntry()
            parser.AddParsedSubObject(rptDialyserUtilizationEntryControl)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(71021, 391, True))
            Dim hdnModeControl As HtmlInputHidden = __BuildControlhdnMode()
            parser.AddParsedSubObject(hdnModeControl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Dim rptDialyserPreviousDetailsControl As Repeater = __BuildControlRptDialyserPreviousDetails()
            parser.AddParsedSubObject(rptDialyserPreviousDetailsControl)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(71412, 383, True))
            Dim updatepanel9Control As UpdatePanel = __BuildControlupdatepanel9()
            parser.AddParsedSubObject(updatepanel9Control)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
            Dim btnPrevControl As HtmlButton = __BuildControlbtnPrev()
            parser.AddParsedSubObject(btnPrevControl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
            Dim btnSkipControl As HtmlButton = __BuildControlbtnSkip()
            parser.AddParsedSubObject(btnSkipControl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            </div>" & vbCrLf & "                        </div>" & vbCrLf & "                    </div>" & vbCrLf & "                    </div>" & vbCrLf & "                "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlupdatepanel2() As UpdatePanel
            Dim panel As New UpdatePanel()
            updatepanel2 = panel
            panel.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control12))
            panel.ID = "updatepanel2"
            Return panel
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlform1() As HtmlForm
            Dim form As New HtmlForm()
            form1 = form
            form.ID = "form1"
            Dim parser As IParserAccessor = form
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
            Dim scriptManagerControl As ScriptManager = __BuildControlScriptManager1()
            parser.AddParsedSubObject(scriptManagerControl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
            Dim hidMedSlnoControl As HtmlInputHidden = __BuildControlhidMedSlno()
            parser.AddParsedSubObject(hidMedSlnoControl)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(71795, 485, True))
            Dim updateProgressControl As UpdateProgress = __BuildControlupdateProgress1()
            parser.AddParsedSubObject(updateProgressControl)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(72280, 311, True))
            Dim upd1Control As UpdatePanel = __BuildControlupd1()
            parser.AddParsedSubObject(upd1Control)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            </div>" & vbCrLf & "            <div class=""cssNoContent"" id=""infodiv"" style=""margin-top: 59px; position: absolute; display: none"">" & vbCrLf & "                Dialysis Not Yet Started !" & vbCrLf & "            </div>" & vbCrLf & "            <br />" & vbCrLf & "            "))
            Dim updatepanel2Control As UpdatePanel = __BuildControlupdatepanel2()
            parser.AddParsedSubObject(updatepanel2Control)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
            Return form
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControlTree(ByVal __ctrl As dialysis_postdialysisassessment_aspx)
            InitializeCulture()
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "<!DOCTYPE html PUBLIC ""-//W3C//DTD XHTML 1.0 Transitional//EN"" ""http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd"">" & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf))
            Dim headControl As HtmlHead = __BuildControl__control2()
            parser.AddParsedSubObject(headControl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "<body>" & vbCrLf & "    "))
            Dim formControl As HtmlForm = __BuildControlform1()
            parser.AddParsedSubObject(formControl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf))
        End Sub

        <DebuggerNonUserCode()>
        Protected Overrides Sub FrameworkInitialize()
            MyBase.FrameworkInitialize()
            Me.SetStringResourcePointer(__stringResource, 0)
            __BuildControlTree(Me)
            AddWrappedFileDependencies(__fileDependencies)
            Request.ValidateInput()
        End Sub

        <DebuggerNonUserCode()>
        Public Overrides Function GetTypeHashCode() As Integer
            Return -2038446386
        End Function

        <DebuggerNonUserCode()>
        Public Overrides Sub ProcessRequest(ByVal context As HttpContext)
            MyBase.ProcessRequest(context)
        End Sub
    End Class
End Namespace

Namespace __ASP
    Friend Class FastObjectFactory_app_web_postdialysisassessment_aspx_a39a2e13

        Private Sub New()
        End Sub

        Public Shared Function Create_ASP_dialysis_postdialysisassessment_aspx() As Object
            Return New Global.ASP.dialysis_postdialysisassessment_aspx()
        End Function
    End Class
End Namespace
